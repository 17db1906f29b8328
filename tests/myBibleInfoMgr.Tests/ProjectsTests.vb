''' <summary>
''' Checks project and task editing: a project added from the New Document dialog, a task added in
''' the projects window, and a cancelled project edit. Each test starts a new database and answers
''' every modal window from nested WhenShown callbacks. Each callback is registered before the click
''' that opens its window, so the innermost answer runs first and each click returns once its window
''' is closed. Saved rows are read back with DBGetRow, and notes are checked as rich text by their
''' opening "{\rtf" and their plain text. The font dialog is found by its class name and cancelled,
''' and the notes are expected to keep the font set in code.
''' </summary>
Public Class ProjectsTests
    ''' <summary>
    ''' New Document > Add Project: the project made and named in frmProjectFormView is offered by
    ''' the document's project combo; its rich-text notes are saved.
    ''' </summary>
    <Fact>
    Public Sub AddedProjectIsOfferedForNewDocument()
        NewDatabase()
        Dim frmMain As New frmEditDoc
        ' This starts at -1, the value FindStringExact gives for no match, so the assertion at 383
        ' also fails if the callback never ran.
        Dim intFound As Integer = -1
        frmMain.Show()
        WhenShown(Of frmDefineNewDoc)(Sub(frmDoc)
                                          frmDoc.tbDocName.Text = "Grace"
                                          WhenShown(Of frmEditProjects)(Sub(frmProjs)
                                                                            ' This answer is registered inside the projects
                                                                            ' window's answer, before its Add Project click
                                                                            ' opens the project form.
                                                                            WhenShown(Of frmProjectFormView)(Sub(frmProj)
                                                                                                                 frmProj.ProjNameTextBox.Text = "Romans Study"
                                                                                                                 frmProj.rtbProjNotes.Text = "Read chapter one"
                                                                                                                 frmProj.ValidateChildren()
                                                                                                                 frmProj.butOk.PerformClick()
                                                                                                             End Sub)
                                                                            frmProjs.butAddProject.PerformClick()
                                                                            ' Closing the projects window lets the Add Project
                                                                            ' click at 376 return, after which the document's
                                                                            ' combo is searched.
                                                                            frmProjs.butClose.PerformClick()
                                                                        End Sub)
                                          frmDoc.butAddProject.PerformClick()
                                          ' The index is read inside the callback, while the
                                          ' dialog is still open, and asserted only after the
                                          ' whole job returns.
                                          intFound = frmDoc.cbProjects.FindStringExact("Romans Study")
                                          AnswerMsgBox("Yes")
                                          frmDoc.butCancel.PerformClick()
                                      End Sub)
        frmMain.butNewDoc.PerformClick()
        frmMain.Close()
        Assert.True(intFound >= 0)
        Dim drProj As DataRow = modFuncts.DBGetRow("[StudyProjs]", "[ProjName] = 'Romans Study'")
        ' Project id 1 is expected as the first id in a new database, and the member id 1 as the
        ' signed-in member.
        Assert.Equal(1, CInt(drProj("ProjId")))
        Assert.Equal(1, CInt(drProj("MemberId")))
        ' The notes were set as plain Text, yet they are expected to be saved as rich text with
        ' the typed words kept.
        Assert.StartsWith("{\rtf", drProj("ProjNotes").ToString)
        Assert.Contains("Read chapter one", drProj("ProjNotes").ToString)
        Assert.Equal(0, clsAppInit.LastFormProcessResult)
    End Sub

    ''' <summary>
    ''' Add Task makes a task of the selected project; OK in frmTaskFormView saves its fields and
    ''' rich-text notes. A cancelled font dialog leaves the notes' font as it was.
    ''' </summary>
    <Fact>
    Public Sub AddedTaskIsSavedWithItsNotes()
        NewDatabase()
        modFuncts.dbInsertRecord("[StudyProjs]", "[ProjId],[ProjName],[MemberId]", "7,'Romans Study',1")
        Dim frmProjs As New frmEditProjects
        frmProjs.Show()
        ' Find moves the list to project 7, so the new task is added to that project.
        frmProjs.StudyProjsBindingSource.Position = frmProjs.StudyProjsBindingSource.Find("ProjId", 7)
        WhenShown(Of frmTaskFormView)(Sub(frmTask)
                                          frmTask.TaskNameTextBox.Text = "Outline"
                                          frmTask.TaskDescTextBox.Text = "Outline the letter"
                                          frmTask.TaskStatusComboBox.Text = "Active"
                                          frmTask.rtbTaskNotes.Text = "Chapters 1 to 8"
                                          frmTask.rtbTaskNotes.SelectAll()
                                          ' The whole text is given size 14 before the font dialog
                                          ' opens, so a cancelled dialog can be seen to keep it.
                                          frmTask.rtbTaskNotes.SelectionFont = New Drawing.Font("Serif", 14)
                                          ' The font dialog is matched by the class name
                                          ' "DialogForm" and dismissed through its CancelButton.
                                          ' The answer is registered before the toolbar click.
                                          WhenShown(Of Form)(Sub(frmFont) frmFont.CancelButton.PerformClick(), "DialogForm")
                                          frmTask.tsbFont.PerformClick()
                                          Assert.Equal(14, frmTask.rtbTaskNotes.SelectionFont.Size)
                                          frmTask.butOk.PerformClick()
                                      End Sub)
        frmProjs.butAddTask.PerformClick()
        ' After the task form closes, the task list of project 7 is expected to hold the one new
        ' task.
        Assert.Equal(1, frmProjs.StudyTasksBindingSource.Count)
        frmProjs.Close()
        ' Task id 1 is expected as the first task of project 7.
        Dim drTask As DataRow = modFuncts.DBGetRow("[StudyTasks]", "[ProjId] = 7 AND [TaskId] = 1")
        Assert.Equal("Outline", drTask("TaskName"))
        Assert.Equal("Outline the letter", drTask("TaskDescr"))
        Assert.Equal("Active", drTask("TaskStatus"))
        Assert.Contains("Chapters 1 to 8", drTask("TaskNotes").ToString)
        Assert.StartsWith("{\rtf", drTask("TaskNotes").ToString)
    End Sub

    ''' <summary>
    ''' Cancel saves nothing; a cancelled font dialog leaves the notes' font as it was.
    ''' </summary>
    <Fact>
    Public Sub ProjectCancelSavesNothing()
        NewDatabase()
        AddRows("[StudyProjs]", "[ProjId],[ProjName],[MemberId]", "7,'Romans Study',1")
        Dim frmProjs As New frmEditProjects
        frmProjs.Show()
        frmProjs.StudyProjsBindingSource.Position = frmProjs.StudyProjsBindingSource.Find("ProjId", 7)
        WhenShown(Of frmProjectFormView)(Sub(frmProj)
                                             Assert.Equal("Romans Study", frmProj.ProjNameTextBox.Text)
                                             frmProj.rtbProjNotes.Text = "Read chapter one"
                                             frmProj.rtbProjNotes.SelectAll()
                                             frmProj.rtbProjNotes.SelectionFont = New Drawing.Font("Serif", 14)
                                             WhenShown(Of Form)(Sub(frmFont) frmFont.CancelButton.PerformClick(), "DialogForm")
                                             frmProj.tsbFont.PerformClick()
                                             Assert.Equal(14, frmProj.rtbProjNotes.SelectionFont.Size)
                                             ' The name is changed and validated after the font
                                             ' check, so Cancel has an edit to discard.
                                             frmProj.ProjNameTextBox.Text = "Dropped"
                                             frmProj.ValidateChildren()
                                             frmProj.butCancel.PerformClick()
                                         End Sub)
        ' Edit Project opens the form on the current project 7, as the name check at 437 expects.
        frmProjs.butEditProject.PerformClick()
        frmProjs.Close()
        Assert.Equal("Romans Study", modFuncts.dbLookup("[StudyProjs]", "[ProjName]", "[ProjId] = 7"))
    End Sub
End Class
