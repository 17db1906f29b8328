Imports System.Data.SqlServerCe

Public Class frmTaskFormView

    ''' <summary>
    ''' Shared, so the caller sets StudyProjId and StudyTaskId before showing the form and every
    ''' instance sees the same pair.
    ''' </summary>
    Private Shared lngProjId As Long
    Private Shared lngTaskId As Long

    Public Shared Property StudyProjId() As Long
        Get
            Return lngProjId
        End Get
        Set(ByVal value As Long)
            lngProjId = value
        End Set
    End Property

    Public Shared Property StudyTaskId() As Long
        Get
            Return lngTaskId
        End Get
        Set(ByVal value As Long)
            lngTaskId = value
        End Set
    End Property

    ''' <summary>
    ''' Row read straight from the database rather than from the filtered binding source; its
    ''' TaskNotes feeds the rich text box.
    ''' </summary>
    Private drTask As DataRow

    ''' <summary>
    ''' Validate and EndEdit push the focused control's pending value into the row first; without
    ''' them the last edit is not saved.
    ''' </summary>
    Private Sub StudyTasksBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StudyTasksBindingNavigatorSaveItem.Click
        Me.Validate()
        Me.StudyTasksBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.MyBibleStudyDataDataSet)

    End Sub

    Private Sub frmTaskFormView_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmTaskFormView_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        'Get the Data set
        Me.StudyTasksTableAdapter.Connection.ConnectionString = clsAppInit.SqlConnectionString
        ' Loads every task of the project; the binding-source filter then narrows the view to the
        ' one task.
        Me.StudyTasksTableAdapter.FillByProjId(Me.MyBibleStudyDataDataSet.StudyTasks, lngProjId)

        'Filter Data Set to only 1 record now
        Me.StudyTasksBindingSource.Filter = "TaskId = " & lngTaskId.ToString

        'set selected preferences for my controls - in this case just the font and forecolor
        modFuncts.SetPreferences(Me)

        'Get Data Row - Isn't filtered out
        drTask = modFuncts.DBGetRow("StudyTasks", "[ProjId] = " & lngProjId.ToString & " AND [TaskId] = " & lngTaskId.ToString)

        'In extended version - I use a rich text box to manage notes
        If clsAppInit.AppVersionLevel > 0 Then
            'use a rich text box to allow for formatting in TaskNotes field
            Me.rtbTaskNotes.Visible = True
            Me.TaskNotesTextbox.Visible = False
            Me.tsTaskNotes.Visible = True

            'Set rich text box value
            'NOTES Field in Sql Server CE is an nText field and contains unicode (rtf) formatting data
            Me.rtbTaskNotes.Rtf = drTask("TaskNotes").ToString
        End If

        'Refresh display
        Me.Refresh()

        'Don't allow the user to edit the task Id
        Me.TaskIdTextBox.ReadOnly = True

        'Turn off binding navigator
        Me.StudyTasksBindingNavigator.Hide()

        If clsAppInit.AppVersionLevel > 0 Then
            Me.rtbTaskNotes.Visible = True
            Me.rtbTaskNotes.Enabled = True
            'Need to do a lookup on Db to get equivalent rtf format
            Me.rtbTaskNotes.Rtf = modFuncts.dbLookup("[StudyTasks]", "[TaskNotes]", "[ProjId] = " & lngProjId.ToString & " AND [TaskId] = " & lngTaskId.ToString)
            Me.TaskNotesTextbox.Visible = False
            Me.TaskNotesTextbox.Enabled = False
        End If

    End Sub

    Private Sub butOk_Click(sender As System.Object, e As System.EventArgs) Handles butOk.Click
        Me.Validate()
        Me.StudyTasksBindingSource.EndEdit()
        'save edits if any
        Me.StudyTasksTableAdapter.UpdateQuery(Me.TaskDescTextBox.Text, TaskStartDtDateTimePicker.Value, TaskEndDtDateTimePicker.Value, TaskStatusComboBox.Text, TaskNameTextBox.Text, TaskNotesTextbox.Text, lngProjId, lngTaskId)

        'NOTES Field in Sql Server CE is an nText field and contains unicode (rtf) formatting data
        'Need to do update directly with a SQL command so that Db is updated as rtf format
        If clsAppInit.AppVersionLevel > 0 Then
            ' Runs after UpdateQuery, which writes the plain text box into TaskNotes; reversing
            ' the order would overwrite the RTF with that plain text.
            Dim sqlParm As New SqlCeParameter
            sqlParm.ParameterName = "@pNotes"
            sqlParm.Value = Me.rtbTaskNotes.Rtf
            sqlParm.SqlDbType = SqlDbType.NText

            Dim sqlCmd As New SqlCeCommand
            sqlCmd.CommandText = "UPDATE [StudyTasks] SET [TaskNotes] = @pNotes WHERE [ProjId] = " & lngProjId.ToString & " AND [TaskId] = " & lngTaskId.ToString
            sqlCmd.Parameters.Add(sqlParm)
            sqlCmd.Connection = New SqlCeConnection(clsAppInit.SqlConnectionString)
            sqlCmd.Connection.Open()
            sqlCmd.ExecuteNonQuery()
            sqlCmd.Connection.Close()

        End If

        Me.Close()
    End Sub

    Private Sub butCancel_Click(sender As System.Object, e As System.EventArgs) Handles butCancel.Click
        Me.StudyTasksBindingSource.CancelEdit()
        ' StudyProjId reads -1 after Cancel while OK leaves it unchanged, so the caller can tell
        ' how the dialog closed.
        lngProjId = -1
        Me.Close()
    End Sub

    Private Sub tsbFont_Click(sender As System.Object, e As System.EventArgs) Handles tsbFont.Click
        Dim fd As New FontDialog()
        If fd.ShowDialog() = DialogResult.OK Then
            Me.rtbTaskNotes.SelectionFont = fd.Font
        End If
    End Sub

    Private Sub tsbToggleBulletList_Click(sender As System.Object, e As System.EventArgs) Handles tsbToggleBulletList.Click
        ' When the selection mixes bulleted and plain paragraphs, SelectionBullet reads False, so
        ' the toggle bullets them all.
        Me.rtbTaskNotes.SelectionBullet = Not (Me.rtbTaskNotes.SelectionBullet)
    End Sub

    Private Sub tsbForeColor_Click(sender As System.Object, e As System.EventArgs) Handles tsbForeColor.Click
        Dim cd As New ColorDialog()
        ' Seeding the dialog with the current colour means closing it without a choice reapplies
        ' that same colour.
        cd.Color = Me.rtbTaskNotes.SelectionColor
        cd.ShowDialog()
        Me.rtbTaskNotes.SelectionColor = cd.Color
    End Sub

    Private Sub tsbUndoEdit_Click(sender As System.Object, e As System.EventArgs) Handles tsbUndoEdit.Click
        Me.rtbTaskNotes.Undo()
    End Sub


End Class
