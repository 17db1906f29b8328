Public Class StartTests
    ''' <summary>
    ''' On a missing database file the start makes it from the schema, reads app.config and signs
    ''' in the first member; a named member is signed in on the kept file; an unknown name is told.
    ''' </summary>
    <Fact>
    Public Sub StartMakesTheDatabaseAndSignsInTheMember()
        Dim strFolder As String = Path.Combine(Path.GetTempPath(), "mbim" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(strFolder)
        AppDomain.CurrentDomain.SetData("DataDirectory", strFolder)
        Assert.True(modMain.AppInit(""))
        Assert.True(File.Exists(Path.Combine(strFolder, "myBibleStudyData.sdf")))
        Assert.Equal(1, clsAppInit.MemberId)
        Assert.Equal("Member", clsAppInit.UserName)
        Assert.Equal(1, clsAppInit.MemberRights)
        Assert.Equal(strFolder & "\Docs\", clsAppInit.DocFolder)
        Assert.Equal(1, clsAppInit.AppVersionLevel)
        AddRows("[Members]", "[MemberId],[UserName],[AccessLevel]", "2,'Ruth',2")
        Assert.True(modMain.AppInit("Ruth"))
        Assert.Equal(2, clsAppInit.MemberId)
        Assert.Equal(2, clsAppInit.MemberRights)
        AnswerMsgBox("OK")
        Assert.False(modMain.AppInit("Nobody"))
    End Sub

    ''' <summary>
    ''' Links to Bookmark: the opened link selects its document and bookmark in the main window.
    ''' </summary>
    <Fact>
    Public Sub OpenedLinkSelectsItsDocumentAndBookmark()
        NewDatabase()
        AddRows("[StudyTopics]", "[TopicId],[TopicTitle],[MemberId]", "5,'My Faith',1")
        AddRows("[StudyDocs]", "[DocId],[DocName],[TopicId],[MemberId]", "1,'Grace.rtf',5,1", "2,'Hope.rtf',5,1")
        AddRows("[StudyBkmks]", "[PKeyId],[DocId],[BkmkId],[BkmkName]", "1,1,1,'[Saved]'", "2,2,2,'[Other]'", "3,2,3,'[Anchor]'")
        AddRows("[StudyDocLinks]", "[PKeyId],[LinkDocId],[AnchorDocId],[JoinId],[AnchorBkmkId],[AnchorBkmkName],[LinkBkmkId]", "1,1,2,1,3,'[Anchor]',1")
        Dim frmMain As New frmEditDoc
        frmMain.Show()
        frmMain.StudyDocsBindingSource.Position = frmMain.StudyDocsBindingSource.Find("DocId", 1)
        Assert.Equal("My Faith\Grace.rtf", frmEditDoc.StudyDocName)
        WhenShown(Of frmSelectLink)(Sub(frmLinks) frmLinks.butOk.PerformClick())
        frmMain.butLinks.PerformClick()
        Assert.Equal(2, CInt(frmMain.StudyDocsBindingSource.Current("DocId")))
        Assert.Equal(3, CInt(frmMain.StudyBkmksBindingSource.Current("BkmkId")))
        Assert.Equal("My Faith\Hope.rtf", frmEditDoc.StudyDocName)
        frmMain.Close()
    End Sub
End Class
