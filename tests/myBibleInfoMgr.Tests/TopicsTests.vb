''' <summary>
''' Tests that drive the topic editing form against a freshly built database: each test clicks the
''' form's buttons, then checks the stored rows through lookups and the form's binding sources
''' before closing the form.
''' </summary>
Public Class TopicsTests
    <Fact>
    Public Sub AddedSubtopicGoesUnderTheSelectedTopicWithTheNextId()
        NewDatabase()
        AddRows("[StudyTopics]", "[TopicId],[TopicTitle],[MemberId]", "5,'My Faith',1")
        ' With the stored subtopic counter set to 4, the added subtopic's expected id is 5, as the
        ' lookup below checks.
        modFuncts.dbUpdateRecord("[AppTableIds]", "[SubtopicId]", "4", "[PKeyId] = 1")
        Dim frmTopics As New frmEditTopics
        frmTopics.Show()
        ' Find returns the index of the row whose TopicId is 5, and setting Position to it makes
        ' that row the topic the subtopic is added under.
        frmTopics.StudyTopicsBindingSource.Position = frmTopics.StudyTopicsBindingSource.Find("TopicId", 5)
        frmTopics.tbTitle.Text = "Grace"
        frmTopics.butAddSubtopic.PerformClick()
        Assert.Equal("Grace", modFuncts.dbLookup("[StudySubtopics]", "[SubtopicTitle]", "[TopicId] = 5 AND [SubtopicId] = 5"))
        Assert.Equal(1, frmTopics.StudySubtopicsBindingSource.Count)
        frmTopics.Close()
    End Sub

    ''' <summary>
    ''' A blank title adds no topic; a title adds one owned by the member, with the next id.
    ''' </summary>
    <Fact>
    Public Sub TopicIsAddedOnlyWithATitle()
        NewDatabase()
        Dim frmTopics As New frmEditTopics
        frmTopics.Show()
        frmTopics.tbTitle.Text = "  "
        ' The answer is set before the click so the message box raised by the whitespace-only
        ' title can be answered.
        AnswerMsgBox("OK")
        frmTopics.butAddTopic.PerformClick()
        Assert.Contains("Must specify a title.", Messages(0))
        ' The new database already holds two topics, so a count of 2 shows that no topic was
        ' added.
        Assert.Equal(2, modFuncts.dbGetDataTable("SELECT * FROM [StudyTopics]").Rows.Count)
        frmTopics.tbTitle.Text = "My Faith"
        frmTopics.butAddTopic.PerformClick()
        Dim drTopic As DataRow = modFuncts.DBGetRow("[StudyTopics]", "[TopicTitle] = 'My Faith'")
        Assert.Equal(2, CInt(drTopic("TopicId")))
        Assert.Equal(1, CInt(drTopic("MemberId")))
        Assert.Equal("My Faith", frmTopics.StudyTopicsBindingSource.Current("TopicTitle"))
        frmTopics.Close()
    End Sub
End Class
