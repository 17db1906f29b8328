''' <summary>
''' The topics the member may use (every member's with MemberRights 1) and the subtopics of the
''' selected one. A topic or subtopic is added from the title typed in tbTitle.
''' </summary>
Public Class frmEditTopics

    Private Sub frmEditTopics_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.StudyTopicsTableAdapter.Connection.ConnectionString = clsAppInit.SqlConnectionString
        Me.StudySubtopicsTableAdapter.Connection.ConnectionString = clsAppInit.SqlConnectionString
        ' Only MemberRights 1 sees every member's topics; subtopics follow the selected topic.
        If clsAppInit.MemberRights <> 1 Then
            Me.StudyTopicsBindingSource.Filter = "[MemberId] = " & clsAppInit.MemberId.ToString
        End If
        SetPreferences(Me)
        FillTopics(0)
    End Sub

    ''' <summary>
    ''' Refills the topics and subtopics and selects the topic of that id.
    ''' </summary>
    Private Sub FillTopics(ByVal lngTopicId As Int64)
        Me.StudySubtopicsTableAdapter.Fill(Me.MyBibleStudyDataDataSet.StudySubtopics)
        Me.StudyTopicsTableAdapter.FillSortByName(Me.MyBibleStudyDataDataSet.StudyTopics)
        Me.StudyTopicsBindingSource.Position = Me.StudyTopicsBindingSource.Find("TopicId", lngTopicId)
        ' Called directly so that the subtopic filter matches the selected topic after each
        ' refill; Find gives -1 when no listed topic has the id.
        StudyTopicsBindingSource_CurrentChanged(Me, EventArgs.Empty)
    End Sub

    Private Sub StudyTopicsBindingSource_CurrentChanged(sender As Object, e As System.EventArgs) Handles StudyTopicsBindingSource.CurrentChanged
        ' With no current topic, the subtopic filter keeps its last value.
        If Me.StudyTopicsBindingSource.Current IsNot Nothing Then
            Me.StudySubtopicsBindingSource.Filter = "[TopicId] = " & Me.StudyTopicsBindingSource.Current("TopicId").ToString
        End If
    End Sub

    ''' <summary>
    ''' The title typed, or "" after telling the user that one is needed.
    ''' </summary>
    Private Function GetTitle() As String
        ' A title of only spaces counts as missing: "  " shows the message and returns "", which
        ' the callers test for.
        If tbTitle.Text.Trim.Length = 0 Then
            MsgBox("Must specify a title.")
            tbTitle.Focus()
        End If
        Return tbTitle.Text.Trim
    End Function

    Private Sub butAddTopic_Click(sender As System.Object, e As System.EventArgs) Handles butAddTopic.Click
        Dim strTitle As String = GetTitle()
        Dim lngTopicId As Int64
        ' Checked before dbNextTableId, so a missing title uses up no id from the counter.
        If strTitle = "" Then
            Exit Sub
        End If
        lngTopicId = dbNextTableId("[TopicId]")
        ' 0 means the AppTableIds counter could not be updated; the user has already been told.
        If lngTopicId = 0 Then
            Exit Sub
        End If
        ' Values are TopicId, title and the member as owner.
        Me.MyBibleStudyDataDataSet.StudyTopics.Rows.Add(lngTopicId, strTitle, clsAppInit.MemberId)
        Me.StudyTopicsTableAdapter.Update(Me.MyBibleStudyDataDataSet)
        tbTitle.Text = ""
        FillTopics(lngTopicId)
    End Sub

    Private Sub butAddSubtopic_Click(sender As System.Object, e As System.EventArgs) Handles butAddSubtopic.Click
        Dim strTitle As String = GetTitle()
        Dim lngTopicId As Int64
        Dim lngSubtopicId As Int64
        ' GetTitle has already run, so a blank title is reported even when no topic is selected.
        If Me.StudyTopicsBindingSource.Current Is Nothing OrElse strTitle = "" Then
            Exit Sub
        End If
        lngTopicId = Me.StudyTopicsBindingSource.Current("TopicId")
        lngSubtopicId = dbNextTableId("[SubtopicId]")
        If lngSubtopicId = 0 Then
            Exit Sub
        End If
        ' Subtopic rows hold the topic id, their own id and the title, with no owner.
        Me.MyBibleStudyDataDataSet.StudySubtopics.Rows.Add(lngTopicId, lngSubtopicId, strTitle)
        Me.StudySubtopicsTableAdapter.Update(Me.MyBibleStudyDataDataSet)
        tbTitle.Text = ""
        ' Selecting the parent topic again keeps the new subtopic inside the subtopic filter.
        FillTopics(lngTopicId)
    End Sub

    Private Sub butClose_Click(sender As System.Object, e As System.EventArgs) Handles butClose.Click
        Me.Close()
    End Sub
End Class
