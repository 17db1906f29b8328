''' <summary>
''' Tasks "Outline" of project "Romans" (member 1) and "Zion" of project "Acts" (member 2).
''' </summary>
Public Class ViewTasksTests
    Public Sub New()
        NewDatabase()
        AddRows("[StudyProjs]", "[ProjId],[ProjName],[MemberId]", "7,'Romans',1", "8,'Acts',2")
        AddRows("[StudyTasks]", "[ProjId],[TaskId],[TaskName],[TaskPriority],[MemberId]", "7,1,'Outline','High',1", "8,2,'Zion','Low',2")
    End Sub

    Private Function ShownTasks(ByVal frmTasks As frmViewTasks) As String
        Return String.Join(",", frmTasks.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(dgr) dgr.Cells("ProjName").Value & "/" & dgr.Cells("TaskName").Value))
    End Function

    ''' <summary>
    ''' Every task but NONE with its project, sorted by project name, then resorted by the numbers
    ''' typed; a member without full rights sees only their own.
    ''' </summary>
    <Fact>
    Public Sub TasksAreListedAndResorted()
        Dim frmTasks As New frmViewTasks
        frmTasks.Show()
        Assert.Equal("Acts/Zion,Romans/Outline", ShownTasks(frmTasks))
        frmTasks.tbSortProjName.Text = "0"
        frmTasks.tbSortName.Text = "1"
        frmTasks.butResort.PerformClick()
        Assert.Equal("Romans/Outline,Acts/Zion", ShownTasks(frmTasks))
        ' A sort number that is not a whole number is told and leaves the order as it is.
        frmTasks.tbSortName.Text = "first"
        AnswerMsgBox("OK")
        frmTasks.butResort.PerformClick()
        frmTasks.tbSortName.Text = "1"
        frmTasks.tbSortStatus.Text = "last"
        AnswerMsgBox("OK")
        frmTasks.butResort.PerformClick()
        Assert.Equal("Romans/Outline,Acts/Zion", ShownTasks(frmTasks))
        Assert.Equal(2, Messages.Where(Function(strMsg) strMsg.Contains("Sort order must be a whole number.")).Count)
        frmTasks.Close()
        clsAppInit.MemberRights = 2
        clsAppInit.MemberId = 2
        frmTasks = New frmViewTasks
        frmTasks.Show()
        Assert.Equal("Acts/Zion", ShownTasks(frmTasks))
        frmTasks.Close()
    End Sub

    ''' <summary>
    ''' View Task Detail: Ok saves the task and its values show in the grid; Cancel saves nothing;
    ''' with no task listed nothing opens.
    ''' </summary>
    <Fact>
    Public Sub TaskDetailIsSavedAndShownOrCancelled()
        Dim frmTasks As New frmViewTasks
        frmTasks.Show()
        frmTasks.DataGridView1.CurrentCell = frmTasks.DataGridView1.Rows(1).Cells("TaskName")
        WhenShown(Of frmTaskFormView)(Sub(frmTask)
                                          Assert.Equal("Outline", frmTask.TaskNameTextBox.Text)
                                          frmTask.TaskNameTextBox.Text = "Outline Romans"
                                          frmTask.TaskStatusComboBox.Text = "Completed"
                                          frmTask.butOk.PerformClick()
                                      End Sub)
        frmTasks.butViewTaskDetail.PerformClick()
        Assert.Equal("Outline Romans", frmTasks.DataGridView1.CurrentRow.Cells("TaskName").Value)
        Assert.Equal("Completed", frmTasks.DataGridView1.CurrentRow.Cells("TaskStatus").Value)
        Assert.Equal("Outline Romans", modFuncts.dbLookup("[StudyTasks]", "[TaskName]", "[TaskId] = 1"))
        WhenShown(Of frmTaskFormView)(Sub(frmTask)
                                          frmTask.TaskNameTextBox.Text = "Dropped"
                                          frmTask.butCancel.PerformClick()
                                      End Sub)
        frmTasks.butViewTaskDetail.PerformClick()
        Assert.Equal("Outline Romans", frmTasks.DataGridView1.CurrentRow.Cells("TaskName").Value)
        Assert.Equal("Outline Romans", modFuncts.dbLookup("[StudyTasks]", "[TaskName]", "[TaskId] = 1"))
        frmTasks.Close()
        ' A member with no tasks gets no detail.
        clsAppInit.MemberRights = 2
        clsAppInit.MemberId = 3
        frmTasks = New frmViewTasks
        frmTasks.Show()
        Assert.Equal(0, frmTasks.DataGridView1.RowCount)
        frmTasks.butViewTaskDetail.PerformClick()
        frmTasks.Close()
    End Sub
End Class
