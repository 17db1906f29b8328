Public Class DefineNewDocTests
    <Fact>
    Public Sub NewDocumentIsFiledUnderItsTopic()
        Dim strFolder As String = NewDatabase()
        Dim frmMain As New frmEditDoc
        modFuncts.dbInsertRecord("[StudyTopics]", "[TopicId],[TopicTitle],[MemberId]", "5,'My Faith',1")
        frmMain.Show()
        WhenShown(Of frmDefineNewDoc)(Sub(frm)
                                          frm.tbDocName.Text = "Grace"
                                          frm.ValidateChildren()
                                          frm.cbTopics.SelectedIndex = frm.cbTopics.FindStringExact("My Faith")
                                          frm.butOk.PerformClick()
                                      End Sub)
        frmMain.butNewDoc.PerformClick()
        Dim drDoc As DataRow = modFuncts.DBGetRow("[StudyDocs]", "[DocId] = 1")
        Assert.Equal("Grace.rtf", drDoc("DocName"))
        Assert.Equal(5, CInt(drDoc("TopicId")))
        Assert.Equal(1, CInt(drDoc("MemberId")))
        Assert.Equal(1, clsAppInit.EditDocId)
        Assert.Equal("My Faith\Grace.rtf", clsAppInit.DocFilename)
        Assert.True(Directory.Exists(Path.Combine(strFolder, "Docs", "My Faith")))
        Assert.Equal("My Faith\Grace.rtf", frmEditDoc.StudyDocName)
        frmMain.Close()
    End Sub
End Class
