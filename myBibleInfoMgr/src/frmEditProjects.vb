''' <summary>
''' The member's projects (every member's with MemberRights 1) and the tasks of the selected one.
''' New projects and tasks are owned by the member and opened in their detail form.
''' </summary>
Public Class frmEditProjects

    ''' <summary>
    ''' Only MemberRights 1 sees every member's projects; tasks are not filtered by member but
    ''' follow the selected project.
    ''' </summary>
    Private Sub frmEditProjects_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.StudyProjsTableAdapter.Connection.ConnectionString = clsAppInit.SqlConnectionString
        Me.StudyTasksTableAdapter.Connection.ConnectionString = clsAppInit.SqlConnectionString
        If clsAppInit.MemberRights <> 1 Then
            Me.StudyProjsBindingSource.Filter = "[MemberId] = " & clsAppInit.MemberId.ToString
        End If
        SetPreferences(Me)
        FillProjects(0)
    End Sub

    ''' <summary>
    ''' Refills the projects and tasks and selects the project of that id.
    ''' </summary>
    Private Sub FillProjects(ByVal lngProjId As Int64)
        Me.StudyTasksTableAdapter.Fill(Me.MyBibleStudyDataDataSet.StudyTasks)
        Me.StudyProjsTableAdapter.FillSortByName(Me.MyBibleStudyDataDataSet.StudyProjs)
        ' Find gives -1 when no listed project has that id, for instance one that the member
        ' filter hides.
        Me.StudyProjsBindingSource.Position = Me.StudyProjsBindingSource.Find("ProjId", lngProjId)
        ' Called directly so that the task filter matches the selected project after every refill,
        ' whether or not the binding source raised CurrentChanged.
        StudyProjsBindingSource_CurrentChanged(Me, EventArgs.Empty)
    End Sub

    Private Sub StudyProjsBindingSource_CurrentChanged(sender As Object, e As System.EventArgs) Handles StudyProjsBindingSource.CurrentChanged
        ' With no current project, the task filter keeps its last value.
        If Me.StudyProjsBindingSource.Current IsNot Nothing Then
            Me.StudyTasksBindingSource.Filter = "[ProjId] = " & Me.StudyProjsBindingSource.Current("ProjId").ToString
        End If
    End Sub

    Private Sub butAddProject_Click(sender As System.Object, e As System.EventArgs) Handles butAddProject.Click
        ' The id is taken from the AppTableIds counter before the row exists; 0 means the counter
        ' could not be updated and the user has already been told.
        Dim lngProjId As Int64 = dbNextTableId("[ProjId]")
        If lngProjId = 0 Then
            Exit Sub
        End If
        ' Values follow the StudyProjs column order, with the member as owner; Update stores the
        ' row before the detail form is opened on its id.
        Me.MyBibleStudyDataDataSet.StudyProjs.Rows.Add(lngProjId, "New Project", "", "", Today, Today, "", "Not Started", "Medium", clsAppInit.MemberId)
        Me.StudyProjsTableAdapter.Update(Me.MyBibleStudyDataDataSet)
        ShowProject(lngProjId)
    End Sub

    Private Sub butEditProject_Click(sender As System.Object, e As System.EventArgs) Handles butEditProject.Click
        If Me.StudyProjsBindingSource.Current IsNot Nothing Then
            ShowProject(Me.StudyProjsBindingSource.Current("ProjId"))
        End If
    End Sub

    Private Sub ShowProject(ByVal lngProjId As Int64)
        frmProjectFormView.StudyProjId = lngProjId
        frmProjectFormView.ShowDialog()
        frmProjectFormView.Dispose()
        ' The list is refilled whatever the dialog did, and the project that was shown is selected
        ' again.
        FillProjects(lngProjId)
    End Sub

    Private Sub butAddTask_Click(sender As System.Object, e As System.EventArgs) Handles butAddTask.Click
        Dim lngProjId As Int64
        Dim lngTaskId As Int64
        If Me.StudyProjsBindingSource.Current Is Nothing Then
            Exit Sub
        End If
        lngProjId = Me.StudyProjsBindingSource.Current("ProjId")
        lngTaskId = dbNextTableId("[TaskId]")
        If lngTaskId = 0 Then
            Exit Sub
        End If
        ' Task rows start with the project id, then the task id; the row is stored before
        ' frmTaskFormView opens on those ids.
        Me.MyBibleStudyDataDataSet.StudyTasks.Rows.Add(lngProjId, lngTaskId, "New Task", "", Today, Today, "Not Started", "Medium", "", clsAppInit.MemberId)
        Me.StudyTasksTableAdapter.Update(Me.MyBibleStudyDataDataSet)
        frmTaskFormView.StudyProjId = lngProjId
        frmTaskFormView.StudyTaskId = lngTaskId
        frmTaskFormView.ShowDialog()
        frmTaskFormView.Dispose()
        FillProjects(lngProjId)
    End Sub

    Private Sub butClose_Click(sender As System.Object, e As System.EventArgs) Handles butClose.Click
        Me.Close()
    End Sub
End Class
