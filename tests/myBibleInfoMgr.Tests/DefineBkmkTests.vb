''' <summary>
''' Define Bookmark from the main window, on bookmark 1 of "Grace.rtf" under "My Faith"; a link is
''' anchored at it.
''' </summary>
Public Class DefineBkmkTests
    ''' <summary>
    ''' Each test gets a new main window, because xUnit builds a new instance of the class, and so
    ''' runs this constructor, for every test. Each test closes the window at its end.
    ''' </summary>
    Private ReadOnly frmMain As New frmEditDoc

    ''' <summary>
    ''' Each test starts from a new database holding one bookmark and one link. The name stored on
    ''' the bookmark and on the link's anchor is the same, so a rename can be checked on both.
    ''' </summary>
    Public Sub New()
        NewDatabase()
        AddRows("[StudyTopics]", "[TopicId],[TopicTitle],[MemberId]", "5,'My Faith',1")
        AddRows("[StudySubtopics]", "[TopicId],[SubtopicId],[SubtopicTitle]", "5,1,'Grace'", "5,2,'Works'")
        AddRows("[StudyDocs]", "[DocId],[DocName],[TopicId],[MemberId]", "1,'Grace.rtf',5,1")
        ' The bookmark row points at subtopic 2, which is why the dialog is first expected to show
        ' "Works".
        AddRows("[StudyBkmks]", "[PKeyId],[DocId],[BkmkId],[BkmkName],[BkmkDescr],[TopicId],[SubtopicId]", "1,1,1,'[Saved]','Eph 2',5,2")
        ' The anchor of link 1 is bookmark 1 of document 1, and AnchorBkmkName holds a copy of the
        ' bookmark's name. The first test expects this copy to follow a rename.
        AddRows("[StudyDocLinks]", "[PKeyId],[LinkDocId],[AnchorDocId],[JoinId],[AnchorBkmkId],[AnchorBkmkName],[LinkBkmkId]", "1,2,1,1,1,'[Saved]',1")
        frmMain.Show()
    End Sub

    ''' <summary>
    ''' Ok saves the bracketed name, description, topic and subtopic, and renames the anchor of
    ''' its links.
    ''' </summary>
    <Fact>
    Public Sub OkSavesTheBookmarkAndRenamesItsLinks()
        ' The answer is registered before the click at 34 and runs later from a timer tick. That
        ' way a dialog opened by that click is answered while the click has not yet returned.
        WhenShown(Of frmDefineBkmk)(Sub(frmBkmk)
                                        Assert.Equal("Define Bookmark [Saved]", frmBkmk.Text)
                                        Assert.Equal("Works", frmBkmk.cbSubTopics.Text)
                                        frmBkmk.tbBkmkName.Text = "Saved by grace"
                                        frmBkmk.tbBkmkDescr.Text = "Eph 2:8"
                                        ' SelectedIndex is set in code, so no
                                        ' SelectionChangeCommitted is raised. The expected saved
                                        ' subtopic id is 1, the id of "Grace".
                                        frmBkmk.cbSubTopics.SelectedIndex = frmBkmk.cbSubTopics.FindStringExact("Grace")
                                        ' ValidateChildren runs the Validating and Validated
                                        ' handlers of the edited controls, as leaving them would,
                                        ' before Ok reads their values.
                                        frmBkmk.ValidateChildren()
                                        frmBkmk.butOk.PerformClick()
                                    End Sub)
        frmMain.butDefineBkmk.PerformClick()
        Dim drBkmk As DataRow = modFuncts.DBGetRow("[StudyBkmks]", "[PKeyId] = 1")
        Assert.Equal("[Saved by grace]", drBkmk("BkmkName"))
        Assert.Equal("Eph 2:8", drBkmk("BkmkDescr"))
        Assert.Equal(5, CInt(drBkmk("TopicId")))
        Assert.Equal(1, CInt(drBkmk("SubtopicId")))
        Assert.Equal("[Saved by grace]", modFuncts.dbLookup("[StudyDocLinks]", "[AnchorBkmkName]", "[PKeyId] = 1"))
        ' After Ok the process result is expected to be 1. The Cancel test below expects 0.
        Assert.Equal(1, clsAppInit.LastFormProcessResult)
        ' The main window's current bookmark is expected to carry the new name without reopening
        ' the window.
        Assert.Equal("[Saved by grace]", frmMain.StudyBkmksBindingSource.Current("BkmkName"))
        frmMain.Close()
    End Sub

    ''' <summary>
    ''' A topic picked as a user picks it refilters the subtopics; Ok saves the subtopic then shown.
    ''' </summary>
    <Fact>
    Public Sub NewTopicSavesTheSubtopicShown()
        ' Topic 6 is added here so that a pick can move the bookmark to another topic.
        AddRows("[StudyTopics]", "[TopicId],[TopicTitle],[MemberId]", "6,'Prophecy',1")
        ' The subtopics are inserted in reverse. "Daniel" comes before "Revelation" by title and
        ' by id, so insertion order alone would not put it first.
        AddRows("[StudySubtopics]", "[TopicId],[SubtopicId],[SubtopicTitle]", "6,2,'Revelation'", "6,1,'Daniel'")
        ' Subtopic 1 is "Grace" of topic 5, so the dialog opens on a subtopic that the topic pick
        ' has to replace.
        modFuncts.dbUpdateRecord("[StudyBkmks]", "[SubtopicId]", "1", "[PKeyId] = 1")
        WhenShown(Of frmDefineBkmk)(Sub(frmBkmk)
                                        ' Only this user-style pick is expected to refill the
                                        ' subtopic list for topic 6.
                                        PickAsUser(frmBkmk.cbTopics, "Prophecy")
                                        Assert.Equal("Daniel", frmBkmk.cbSubTopics.Text)
                                        frmBkmk.butOk.PerformClick()
                                    End Sub)
        frmMain.butDefineBkmk.PerformClick()
        Dim drBkmk As DataRow = modFuncts.DBGetRow("[StudyBkmks]", "[PKeyId] = 1")
        Assert.Equal(6, CInt(drBkmk("TopicId")))
        ' Subtopic 1 of topic 6 is "Daniel", the subtopic shown when Ok was clicked.
        Assert.Equal(1, CInt(drBkmk("SubtopicId")))
        frmMain.Close()
    End Sub

    ''' <summary>
    ''' Cancel after a typed name change leaves the stored name as it was and reports 0.
    ''' </summary>
    <Fact>
    Public Sub CancelSavesNothing()
        WhenShown(Of frmDefineBkmk)(Sub(frmBkmk)
                                        frmBkmk.tbBkmkName.Text = "[Changed]"
                                        frmBkmk.butCancel.PerformClick()
                                    End Sub)
        frmMain.butDefineBkmk.PerformClick()
        Assert.Equal(0, clsAppInit.LastFormProcessResult)
        Assert.Equal("[Saved]", modFuncts.dbLookup("[StudyBkmks]", "[BkmkName]", "[PKeyId] = 1"))
        frmMain.Close()
    End Sub

    ''' <summary>
    ''' A document whose "Topic\DocName" is shorter than "MBIM" opens its bookmark too.
    ''' </summary>
    <Fact>
    Public Sub ShortDocumentNameOpensTheBookmark()
        ' The constructor's window is closed first, so that the new window below loads the renamed
        ' topic and document.
        frmMain.Close()
        ' "A" and "B" give "A\B", which is three characters and so one shorter than the four of
        ' "MBIM".
        modFuncts.dbUpdateRecord("[StudyTopics]", "[TopicTitle]", "'A'", "[TopicId] = 5")
        modFuncts.dbUpdateRecord("[StudyDocs]", "[DocName]", "'B'", "[DocId] = 1")
        Dim frmShort As New frmEditDoc
        frmShort.Show()
        Assert.Equal("A\B", frmEditDoc.StudyDocName)
        WhenShown(Of frmDefineBkmk)(Sub(frmBkmk)
                                        ' The stored name in the dialog shows that the bookmark
                                        ' row was found for the short path.
                                        Assert.Equal("[Saved]", frmBkmk.tbBkmkName.Text)
                                        frmBkmk.butCancel.PerformClick()
                                    End Sub)
        frmShort.butDefineBkmk.PerformClick()
        frmShort.Close()
    End Sub

    ''' <summary>
    ''' A bookmark with no row is reported with -1.
    ''' </summary>
    <Fact>
    Public Sub MissingBookmarkReportsMinusOne()
        ' With its row deleted, the bookmark the main window points at can no longer be found.
        modFuncts.DbDeleteRecords("[StudyBkmks]", "[PKeyId] = 1")
        ' The answer to the message box is queued before the click that is expected to raise it.
        ' Its text is kept in Messages(0).
        AnswerMsgBox("OK")
        frmMain.butDefineBkmk.PerformClick()
        Assert.Equal(-1, clsAppInit.LastFormProcessResult)
        Assert.Contains("Database corruption, bookmark not found.", Messages(0))
        frmMain.Close()
    End Sub
End Class
