Imports System.ComponentModel

Public Class frmDefineBkmk
    Dim taBkmks As New myBibleStudyDataDataSetTableAdapters.StudyBkmksTableAdapter
    Dim drBkmks As DataRow

    'Keep record of all bookmarks in bookmark file.
    ' (e.g. all autoTOC and MBIM bkmks.)
    '-------------------------------------------------

    ' Properties and methods in support of this form.
    '----------------------------------------
    Private Shared lngDocId As Long = 0
    ''' <summary>
    ''' The Shared properties must be set by the caller before the form is shown. They keep their
    ''' values between instances.
    ''' </summary>
    Shared Property StudyDocId() As Long
        Get
            Return lngDocId
        End Get
        Set(value As Long)
            lngDocId = value
        End Set
    End Property

    Private Shared intBkmkId As Integer = 0
    Shared Property StudyBkmkId() As Integer
        Get
            Return intBkmkId
        End Get
        Set(value As Integer)
            intBkmkId = value
        End Set
    End Property

    Private Shared strBkmkName As String = ""
    Shared Property StudyBkmkName() As String
        Get
            Return strBkmkName
        End Get
        Set(value As String)
            strBkmkName = value
        End Set
    End Property

    Private Shared strFormCaption As String = ""
    Shared Property DefineBkmkFormCaption() As String
        Get
            Return strFormCaption
        End Get
        Set(value As String)
            strFormCaption = value
        End Set
    End Property

    Private Sub frmDefineBkmk_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The connection string must be set before each Fill.
        Me.StudySubtopicsTableAdapter.Connection.ConnectionString = clsAppInit.SqlConnectionString
        Me.StudySubtopicsTableAdapter.Fill(Me.MyBibleStudyDataDataSet.StudySubtopics)
        Me.StudySubtopicsBindingSource.Sort = "SubtopicTitle"

        Me.StudyTopicsTableAdapter.Connection.ConnectionString = clsAppInit.SqlConnectionString
        Me.StudyTopicsTableAdapter.FillSortByName(Me.MyBibleStudyDataDataSet.StudyTopics)

        ' These binding source filters decide which topics the combobox offers.
        If clsAppInit.MemberRights = 1 Then
            ' For MBIM-level access rights add back the MBIM topics.
            If frmEditDoc.StudyDocName.StartsWith("MBIM") Then
                Me.StudyTopicsBindingSource.Filter = "[TopicTitle] LIKE 'MBIM%' OR [TopicTitle] = 'NONE'"
            End If
        Else
            ' For lesser access rights, give access to owned topics only.
            StudyTopicsBindingSource.Filter = "[MemberId] = " & clsAppInit.MemberId.ToString
        End If

        SetPreferences(Me)

        Me.Refresh()
        Me.taBkmks.Connection.ConnectionString = clsAppInit.SqlConnectionString
        Me.taBkmks.Fill(Me.MyBibleStudyDataDataSet.StudyBkmks)
        ' Try to get the row associated with the key.
        Dim strKey As String = "DocId = " & lngDocId & " AND BkmkId = " & intBkmkId
        ' The row is looked up by the Shared DocId and BkmkId.
        drBkmks = DBGetRow("[StudyBkmks]", strKey)
        ' If not found, then report database error, and quit.
        If drBkmks Is Nothing Then
            MsgBox("Database corruption, bookmark not found." & vbCr & "Delete Bookmark, and recreate.")
            clsAppInit.LastFormProcessResult = -1
            clsAppInit.ViewDocBkmkId = 0
            Me.Close()
        End If
        ' Otherwise, show Bkmk form values.
        Me.Text = strFormCaption

    End Sub

    Private Function SetComboboxes() As Integer
        Try
            If drBkmks Is Nothing Then
                ' FindString picks the first item whose text starts with the given string, or -1
                ' when none does.
                cbTopics.SelectedIndex = cbTopics.FindString("NONE")
                cbSubTopics.SelectedIndex = cbSubTopics.FindString("NONE")
                Return -1
            End If
            If drBkmks("TopicId") Is Nothing Or drBkmks("TopicId") = 0 Then
                cbTopics.SelectedIndex = cbTopics.FindString("NONE")
                cbSubTopics.SelectedIndex = cbSubTopics.FindString("NONE")
            Else
                Dim strTopicTitle As String = dbLookup("[StudyTopics]", "[TopicTitle]", "[TopicId] = " & drBkmks("TopicId"))
                If strTopicTitle = "" Then
                    strTopicTitle = "NONE"
                End If
                cbTopics.SelectedIndex = cbTopics.FindString(strTopicTitle)
                ' The filter uses the topic's SelectedValue, so it must come after the topic is
                ' selected.
                StudySubtopicsBindingSource.Filter = "TopicId = " & cbTopics.SelectedValue.ToString
                cbSubTopics.Refresh()
                If drBkmks("SubtopicId") Is Nothing Then
                    cbSubTopics.SelectedIndex = cbSubTopics.FindString("NONE")
                ElseIf drBkmks("SubtopicId") = 0 Then
                    cbSubTopics.SelectedIndex = cbSubTopics.FindString("NONE")
                Else
                    Dim strKey As String = "TopicId = " & cbTopics.SelectedValue.ToString & " AND SubtopicId = " & drBkmks("SubtopicId").ToString()
                    cbSubTopics.SelectedIndex = cbSubTopics.FindString(dbLookup("[StudySubtopics]", "[SubtopicTitle]", strKey))
                End If
            End If
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try
        Return -1
    End Function

    Private Sub butOk_Click(sender As Object, e As EventArgs) Handles butOk.Click
        Dim lngSubTopicId As Long
        Dim lngTopicId As Long
        Dim strSeparator As String = Chr(176)
        ' Must make these checks to prevent failure.
        ' Depending on code for loading the separate listboxes, both
        Dim recs As Integer

        ' A topic or subtopic id of 0 means none. This also covers an empty list or no selection,
        ' where SelectedValue would have no value.
        If cbTopics.Items.Count = 0 Then
            lngTopicId = 0
        Else
            If cbTopics.SelectedIndex = -1 Then
                lngTopicId = 0
            Else
                lngTopicId = cbTopics.SelectedValue
            End If
        End If
        If cbSubTopics.Items.Count = 0 Then
            lngSubTopicId = 0
        Else
            If cbSubTopics.SelectedIndex = -1 Then
                lngSubTopicId = 0
            Else
                lngSubTopicId = cbSubTopics.SelectedValue
            End If
        End If


        Dim strValues As String = ""
        Dim strFields As String = ""
        Dim strKey As String = ""

        ' Now do the editing of the bookmark values.
        '-------------------------------------------
        Try

            ' Values are joined by Chr(176) and must stay in the same order as strFields. Single
            ' quotes are doubled so they stay inside the SQL string literal. For example, name
            ' [God's Word], description Intro, topic 3, no subtopic gives '[God''s
            ' Word]'°'Intro'°3°0.
            strValues = "'" & tbBkmkName.Text.Replace("'", "''") & "'" & strSeparator & _
                                "'" & tbBkmkDescr.Text.Replace("'", "''") & "'" & strSeparator & _
                                lngTopicId.ToString & strSeparator & lngSubTopicId.ToString()
            strFields = "[BkmkName],[BkmkDescr],[TopicId],[SubtopicId]"

            ' tbBkmkId is read-only and holds intBkmkId, so the key matches the row loaded in
            ' Load.
            strKey = "[DocId] = " & lngDocId.ToString & " AND [BkmkId] = " & tbBkmkId.Text

            recs = dbUpdateRecord("[StudyBkmks]", strFields, strValues, strKey)
            ' On failure the form stays open, as on an error below.
            If recs <= 0 Then
                MsgBox("Update of Bookmarks table failed.", vbExclamation, "Database Error")
                Exit Sub
            End If

            ' Now check to see if the bookmark name has changed.
            If strBkmkName <> tbBkmkName.Text Then
                ' If changed, the reacquire the new set of links, and
                ' adjust anchor names accordingly.
                strKey = "[AnchorDocId] = " & lngDocId.ToString & _
                    " AND [AnchorBkmkId] = " & tbBkmkId.Text
                ' yields an updated set of links.
                ' Now find all anchors corresponding to this bookmark,
                '  and update their names to match the current bkmk name.
                recs = dbUpdateRecord("[StudyDocLinks]", "[AnchorBkmkName]", _
                    "'" & tbBkmkName.Text.Replace("'", "''") & "'", strKey)
                ' Only -1 counts as failure here. Zero rows is not reported, since a bookmark with
                ' no links updates nothing.
                If recs = -1 Then
                    MsgBox("Update of links table failed.", vbExclamation, _
                           "Database Error")
                End If
            End If
            ' strBkmkName is Shared and outlives this form. It is updated here so the next compare
            ' sees the saved name. Cancel clears it to "".
            strBkmkName = tbBkmkName.Text


        Catch ex As Exception
            MsgBox("Error on save:" & vbCr & ex.Message & vbCr & _
                   "Can CANCEL save or edit data.")
            Exit Sub
        End Try
        ' The caller reads LastFormProcessResult: 1 saved, 0 cancelled, -1 bookmark not found.
        clsAppInit.ViewDocBkmkId = tbBkmkId.Text
        clsAppInit.LastFormProcessResult = 1
        Me.Close()
    End Sub

    Private Sub frmDefineBkmk_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' Load closed the form when the row was not found.
        If drBkmks Is Nothing Then Exit Sub
        ' Show the new bookmark values.
        tbBkmkId.Text = intBkmkId
        tbBkmkId.ReadOnly = True
        ' A blank stored name falls back to the name passed in through StudyBkmkName.
        If drBkmks("BkmkName").ToString.Length = 0 Then
            tbBkmkName.Text = strBkmkName
        Else
            tbBkmkName.Text = drBkmks("BkmkName")
        End If
        ' Need to initialize the focus with the Edit Doc form,
        ' and then set focus to descr field.
        ' (Probably will NOT WORK until after a "Leave" event.)
        tbBkmkDescr.Focus()
        tbBkmkDescr.Text = drBkmks("BkmkDescr")
        ' Set selection to undo the fact that focus is set to
        ' this control.
        tbBkmkDescr.Select(0, 0)
        ' The comboboxes are set in Shown, after Load has filled both tables and applied the topic
        ' filter.
        SetComboboxes()
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user choice, not when SelectedIndex is set in code.
    ''' That is why SetComboboxes sets the subtopic filter itself.
    ''' </summary>
    Private Sub cbTopics_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbTopics.SelectionChangeCommitted
        ' When topics cb changed, reset the filter on the subtopics cb
        ' accordingly.

        StudySubtopicsBindingSource.Filter = "TopicId = " & cbTopics.SelectedValue.ToString
        cbSubTopics.SelectedIndex = StudySubtopicsBindingSource.Position
        cbSubTopics.Refresh()

    End Sub

    Private Sub tbBkmkId_TextChanged(sender As Object, e As System.EventArgs) Handles tbBkmkId.TextChanged

    End Sub

    Private Sub butCancel_Click(sender As Object, e As System.EventArgs) Handles butCancel.Click
        clsAppInit.LastFormProcessResult = 0
        clsAppInit.ViewDocBkmkId = 0
        strBkmkName = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking Ok normally validates the focused control first, so the name is already bracketed
    ''' when butOk_Click compares it. "Gen 1" becomes "[Gen 1]", and an empty name becomes "[]".
    ''' </summary>
    Private Sub tbBkmkName_Validating(sender As Object, e As CancelEventArgs) Handles tbBkmkName.Validating
        ' Check for brackets. Enforce brackets on bkmk names.
        If tbBkmkName.Text.Length = 0 OrElse tbBkmkName.Text.First() <> "[" Then
            tbBkmkName.Text = "[" & tbBkmkName.Text
        End If
        If tbBkmkName.Text.Last() <> "]" Then
            tbBkmkName.Text = tbBkmkName.Text & "]"
        End If
    End Sub
End Class
