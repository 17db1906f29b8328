''' <summary>
''' Exercises the dialog that files a new study document under a topic. Each test builds a new
''' database, seeds topics, subtopics, projects or tasks with AddRows, and answers the dialog from a
''' WhenShown callback registered before the click that opens it. The callbacks fill controls
''' directly, run ValidateChildren, and use PickAsUser where a pick has to refill a dependent list.
''' The assertions then read the StudyDocs row, the clsAppInit state and the topic folder on disk.
''' The last test shows the dialog modelessly, so that refused clicks can be checked while it stays
''' open, and answers each message box with AnswerMsgBox.
''' </summary>
Public Class DefineNewDocTests
    <Fact>
    Public Sub NewDocumentIsFiledUnderItsTopic()
        ' The returned folder is the database's temp folder, used at 132 to find the Docs
        ' subfolder.
        Dim strFolder As String = NewDatabase()
        Dim frmMain As New frmEditDoc
        AddRows("[StudyTopics]", "[TopicId],[TopicTitle],[MemberId]", "5,'My Faith',1")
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
        ' Document id 1 is expected as the first id given in a new database. DocFilename joins the
        ' topic title and the file name.
        Assert.Equal(1, clsAppInit.EditDocId)
        Assert.Equal("My Faith\Grace.rtf", clsAppInit.DocFilename)
        Assert.Equal(DialogResult.OK, CType(clsAppInit.LastFormProcessResult, DialogResult))
        Assert.True(Directory.Exists(Path.Combine(strFolder, "Docs", "My Faith")))
        Assert.Equal("My Faith\Grace.rtf", frmEditDoc.StudyDocName)
        ' A topic title shorter than "MBIM" takes a document too.
        AddRows("[StudyTopics]", "[TopicId],[TopicTitle],[MemberId]", "6,'Joy',1")
        WhenShown(Of frmDefineNewDoc)(Sub(frm)
                                          ' This name already ends in ".rtf". The lookup by
                                          ' "Hope.rtf" at 142 shows the extension is not added
                                          ' twice.
                                          frm.tbDocName.Text = "Hope.rtf"
                                          frm.cbTopics.SelectedIndex = frm.cbTopics.FindStringExact("Joy")
                                          frm.butOk.PerformClick()
                                      End Sub)
        frmMain.butNewDoc.PerformClick()
        Assert.Equal(6, modFuncts.dbLookupLng("[StudyDocs]", "[TopicId]", "[DocName] = 'Hope.rtf'"))
        frmMain.Close()
    End Sub

    ''' <summary>
    ''' A topic and a project picked as a user picks them refill the subtopic and task lists; the
    ''' subtopic and task they then show are saved.
    ''' </summary>
    <Fact>
    Public Sub RefilledSubtopicAndTaskShownAreSaved()
        NewDatabase()
        AddRows("[StudyTopics]", "[TopicId],[TopicTitle],[MemberId]", "5,'My Salvation',1")
        ' "Grace Alone" comes before "Works" by title and by id 2 against 3, so either ordering
        ' shows it first after the refill.
        AddRows("[StudySubtopics]", "[TopicId],[SubtopicId],[SubtopicTitle]", "5,3,'Works'", "5,2,'Grace Alone'")
        AddRows("[StudyProjs]", "[ProjId],[ProjName],[MemberId]", "4,'Study Romans',1")
        ' The same holds for the tasks: "Read chapter 3" comes first by name and by id 2 against
        ' 3.
        AddRows("[StudyTasks]", "[ProjId],[TaskId],[TaskName],[MemberId]", "4,3,'Write notes',1", "4,2,'Read chapter 3',1")
        Dim frmMain As New frmEditDoc
        frmMain.Show()
        WhenShown(Of frmDefineNewDoc)(Sub(frm)
                                          frm.tbDocName.Text = "Hope"
                                          frm.ValidateChildren()
                                          PickAsUser(frm.cbTopics, "My Salvation")
                                          PickAsUser(frm.cbProjects, "Study Romans")
                                          Assert.Equal("Grace Alone", frm.cbSubtopics.Text)
                                          Assert.Equal("Read chapter 3", frm.cbTasks.Text)
                                          frm.butOk.PerformClick()
                                      End Sub)
        frmMain.butNewDoc.PerformClick()
        frmMain.Close()
        Dim drDoc As DataRow = modFuncts.DBGetRow("[StudyDocs]", "[DocName] = 'Hope.rtf'")
        ' Subtopic 2, project 4 and task 2 are the ids of the entries the combos showed when Ok
        ' was clicked.
        Assert.Equal(2, CInt(drDoc("SubtopicId")))
        Assert.Equal(4, CInt(drDoc("ProjId")))
        Assert.Equal(2, CInt(drDoc("TaskId")))
    End Sub

    ''' <summary>
    ''' An empty name, the NONE topic and no topic are refused: the dialog stays open and adds no row.
    ''' </summary>
    <Fact>
    Public Sub EmptyNameAndNoneTopicAreRefused()
        NewDatabase()
        Dim frmDoc As New frmDefineNewDoc
        ' The dialog is opened on its own, without a main window, after an id of 0 and an empty
        ' name are set through the class name.
        frmDefineNewDoc.StudyDocId = 0
        frmDefineNewDoc.StudyDocName = ""
        ' Show rather than ShowDialog lets each click return, so Visible can be read while the
        ' dialog stays open.
        frmDoc.Show()
        ' One answer is queued per click, because each refused Ok is expected to show one box.
        ' Their texts land in Messages in click order, as checked at 201 to 203.
        AnswerMsgBox("OK")
        frmDoc.butOk.PerformClick()
        Application.DoEvents()
        frmDoc.tbDocName.Text = "Grace.rtf"
        AnswerMsgBox("OK")
        frmDoc.butOk.PerformClick()
        Application.DoEvents()
        Assert.True(frmDoc.Visible)
        ' A name alone is not enough: the default topic NONE refuses the second Ok too.
        Assert.Equal("NONE", frmDoc.cbTopics.Text)
        ' No topic, as Add Topic leaves the combo.
        frmDoc.cbTopics.Text = ""
        AnswerMsgBox("OK")
        frmDoc.butOk.PerformClick()
        Application.DoEvents()
        Assert.True(frmDoc.Visible)
        Assert.Contains("Must specify a document name.", Messages(0))
        Assert.Contains("Must select different Topic to assign document.", Messages(1))
        Assert.Contains("Must select different Topic to assign document.", Messages(2))
        ' A result of -1 from dbLookupLng means no row matched, so none of the three clicks added
        ' a document.
        Assert.Equal(-1, modFuncts.dbLookupLng("[StudyDocs]", "[DocId]", "[DocName] = 'Grace.rtf'"))
        frmDoc.Close()
    End Sub
End Class
