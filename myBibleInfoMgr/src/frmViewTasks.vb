' Lists study tasks with their project names in a grid, loading the joined rows once at form load
' into a DataTable behind a BindingSource that both the grid and the navigator use. Member
' filtering and sorting are applied to the BindingSource rather than in SQL, so re-sorting only
' rebuilds its Sort string. The detail button opens the task form modally with the current row's
' ids, then copies the edited values back into the bound row in memory; this form's code sends
' nothing back to the database.
Imports System.Data.SqlServerCe

Public Class frmViewTasks
    Dim daTasks As New SqlCeDataAdapter
    Dim conData As New SqlCeConnection
    Dim tTasks As New DataTable
    Dim bsTasks As New BindingSource
    Private Sub frmViewTasks_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim sSQL As String
        Dim commandData As SqlCeCommand
        'Open Database
        conData.ConnectionString = clsAppInit.SqlConnectionString
        ' Tasks named 'NONE' are excluded, and the inner join drops any task whose ProjId has no
        ' matching project.
        sSQL = "SELECT StudyProjs.ProjId, StudyProjs.ProjName AS ProjName, StudyTasks.* FROM StudyTasks INNER JOIN StudyProjs ON StudyTasks.ProjId = StudyProjs.ProjId WHERE ([TaskName] != 'NONE')"
        commandData = New SqlCeCommand(sSQL, conData)
        commandData.CommandType = System.Data.CommandType.Text
        daTasks.TableMappings.Add("Table", "StudyTasks")
        daTasks.SelectCommand = commandData
        Try
            ' If the query fails, the message is shown and binding still goes ahead with whatever
            ' the table holds, possibly nothing.
            daTasks.Fill(tTasks)
        Catch ex As System.Exception
            ' Handle the error.
            MsgBox(ex.Message)
            If Debugger.IsAttached Then Debugger.Break()
        End Try
        ' Fill the binding source with the data
        bsTasks.DataSource = tTasks
        ' When MemberRights is anything other than 1, only rows whose MemberId equals the current
        ' member's id stay visible.
        If clsAppInit.MemberRights <> 1 Then
            bsTasks.Filter = "MemberId = " & clsAppInit.MemberId.ToString
        End If
        bsTasks.Sort = "ProjName ASC, TaskName ASC"
        ' Only the columns defined on the grid in the designer are shown, not one per table
        ' column.
        DataGridView1.AutoGenerateColumns = False
        ' Load the datagridview with the data from the bindingsource

        Me.DataGridView1.DataSource = bsTasks
        Me.BindingNavigator1.BindingSource = Me.bsTasks
        modFuncts.SetPreferences(Me)
        Me.Refresh()
    End Sub
    Private Sub BindingNavigator1_RefreshItems(sender As Object, e As System.EventArgs) Handles BindingNavigator1.RefreshItems

    End Sub

    Private Sub butResort_Click(sender As System.Object, e As System.EventArgs) Handles butResort.Click
        ' Validate and update fields with user sort order values before sorting
        Dim dtSort As New DataTable
        Dim dcSort As DataColumn
        dcSort = New DataColumn()
        With dcSort
            .DataType = Type.GetType("System.String")
            .ColumnName = "FldName"
        End With
        dtSort.Columns.Add(dcSort)
        dcSort = New DataColumn()
        With dcSort
            .DataType = Type.GetType("System.Int32")
            .ColumnName = "SortOrder"
        End With
        dtSort.Columns.Add(dcSort)
        ' This check runs before any rows are added because SortOrder is an Int32 column, and
        ' adding non-numeric text to it would throw.
        For Each tbSort As TextBox In {tbSortProjName, tbSortName, tbSortStartDt, tbSortEndDt, tbSortPriority, tbSortStatus}
            If tbSort.Text.Length > 0 AndAlso Not Integer.TryParse(tbSort.Text, Nothing) Then
                MsgBox("Sort order must be a whole number.", MsgBoxStyle.Information)
                tbSort.Focus()
                Exit Sub
            End If
        Next
        ' A blank box or "0" leaves that field out of the sort entirely.
        If tbSortProjName.Text.Length > 0 And tbSortProjName.Text <> "0" Then
            dtSort.Rows.Add("ProjName", tbSortProjName.Text)
        End If
        If tbSortName.Text.Length > 0 And tbSortName.Text <> "0" Then
            dtSort.Rows.Add("TaskName", tbSortName.Text)
        End If
        If tbSortStartDt.Text.Length > 0 AndAlso tbSortStartDt.Text <> 0 Then
            dtSort.Rows.Add("TaskStartDt", tbSortStartDt.Text)
        End If
        If tbSortEndDt.Text.Length > 0 AndAlso tbSortEndDt.Text <> 0 Then
            dtSort.Rows.Add("TaskEndDt", tbSortEndDt.Text)
        End If
        If tbSortPriority.Text.Length > 0 AndAlso tbSortPriority.Text <> 0 Then
            dtSort.Rows.Add("TaskPriority", tbSortPriority.Text)
        End If
        If tbSortStatus.Text.Length > 0 AndAlso tbSortStatus.Text <> 0 Then
            dtSort.Rows.Add("TaskStatus", tbSortStatus.Text)
        End If
        ' The view orders the chosen fields by their typed priority, so the lowest number becomes
        ' the primary sort key.
        Dim dvSort As New DataView(dtSort)
        dvSort.Sort = "SortOrder ASC"
        Dim rowSort As Object
        Dim sPriSort As String = ""
        ' Example: ProjName=2 and TaskName=1 produces "TaskName ASC , ProjName ASC ", and if every
        ' box is blank or 0 the string stays empty and sorting is cleared.
        For Each rowSort In dvSort
            If sPriSort.Length > 1 Then
                sPriSort = sPriSort & ", "
            End If
            sPriSort += rowSort("FldName") & " ASC "
        Next
        bsTasks.Sort = sPriSort
        bsTasks.ResetBindings(False)
    End Sub

    Private Sub butViewTaskDetail_Click(sender As System.Object, e As System.EventArgs) Handles butViewTaskDetail.Click
        ' Lookup task detail for current record
        If DataGridView1.CurrentRow Is Nothing Then
            Exit Sub
        End If
        ' Both keys come from the DataRowView bound to the current grid row, looked up by column
        ' name through late binding.
        Dim lStudyProjId As Long = DataGridView1.CurrentRow.DataBoundItem("ProjId")
        Dim lTaskId As Long = DataGridView1.CurrentRow.DataBoundItem("TaskId")
        frmTaskFormView.StudyTaskId = lTaskId      ' set task id for reference
        frmTaskFormView.StudyProjId = lStudyProjId
        frmTaskFormView.ShowDialog()
        ' Values are copied back only when the detail form leaves StudyProjId at something other
        ' than -1.
        If frmTaskFormView.StudyProjId <> -1 Then
            ' These assignments change only the in-memory row, so the grid shows the edits
            ' straight away.
            DataGridView1.CurrentRow.DataBoundItem("TaskName") = frmTaskFormView.TaskNameTextBox.Text
            DataGridView1.CurrentRow.DataBoundItem("TaskDescr") = frmTaskFormView.TaskDescTextBox.Text
            DataGridView1.CurrentRow.DataBoundItem("TaskStartDt") = frmTaskFormView.TaskStartDtDateTimePicker.Value
            DataGridView1.CurrentRow.DataBoundItem("TaskEndDt") = frmTaskFormView.TaskEndDtDateTimePicker.Value
            DataGridView1.CurrentRow.DataBoundItem("TaskStatus") = frmTaskFormView.TaskStatusComboBox.Text
            DataGridView1.CurrentRow.DataBoundItem("TaskPriority") = frmTaskFormView.TaskPriorityComboBox.Text
        End If
        frmTaskFormView.Dispose()
        Me.Refresh()
    End Sub
End Class
