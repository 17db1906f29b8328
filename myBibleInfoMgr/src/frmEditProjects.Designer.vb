<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditProjects
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MyBibleStudyDataDataSet = New myBibleInfoMgr.myBibleStudyDataDataSet()
        Me.StudyProjsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StudyProjsTableAdapter = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyProjsTableAdapter()
        Me.StudyTasksBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StudyTasksTableAdapter = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyTasksTableAdapter()
        Me.lbProjs = New System.Windows.Forms.Label()
        Me.dgvProjs = New System.Windows.Forms.DataGridView()
        Me.lbTasks = New System.Windows.Forms.Label()
        Me.dgvTasks = New System.Windows.Forms.DataGridView()
        Me.butAddProject = New System.Windows.Forms.Button()
        Me.butEditProject = New System.Windows.Forms.Button()
        Me.butAddTask = New System.Windows.Forms.Button()
        Me.butClose = New System.Windows.Forms.Button()
        CType(Me.MyBibleStudyDataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudyProjsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudyTasksBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvProjs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MyBibleStudyDataDataSet
        '
        Me.MyBibleStudyDataDataSet.DataSetName = "myBibleStudyDataDataSet"
        Me.MyBibleStudyDataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'StudyProjsBindingSource
        '
        Me.StudyProjsBindingSource.DataMember = "StudyProjs"
        Me.StudyProjsBindingSource.DataSource = Me.MyBibleStudyDataDataSet
        '
        'StudyProjsTableAdapter
        '
        Me.StudyProjsTableAdapter.ClearBeforeFill = True
        '
        'StudyTasksBindingSource
        '
        Me.StudyTasksBindingSource.DataMember = "StudyTasks"
        Me.StudyTasksBindingSource.DataSource = Me.MyBibleStudyDataDataSet
        '
        'StudyTasksTableAdapter
        '
        Me.StudyTasksTableAdapter.ClearBeforeFill = True
        '
        'lbProjs
        '
        Me.lbProjs.AutoSize = True
        Me.lbProjs.Location = New System.Drawing.Point(12, 9)
        Me.lbProjs.Name = "lbProjs"
        Me.lbProjs.Size = New System.Drawing.Size(60, 13)
        Me.lbProjs.TabIndex = 20
        Me.lbProjs.Text = "Projects"
        '
        'dgvProjs
        '
        Me.dgvProjs.AllowUserToAddRows = False
        Me.dgvProjs.AllowUserToDeleteRows = False
        Me.dgvProjs.DataSource = Me.StudyProjsBindingSource
        Me.dgvProjs.Location = New System.Drawing.Point(12, 25)
        Me.dgvProjs.MultiSelect = False
        Me.dgvProjs.Name = "dgvProjs"
        Me.dgvProjs.ReadOnly = True
        Me.dgvProjs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvProjs.Size = New System.Drawing.Size(450, 200)
        Me.dgvProjs.TabIndex = 0
        '
        'lbTasks
        '
        Me.lbTasks.AutoSize = True
        Me.lbTasks.Location = New System.Drawing.Point(12, 233)
        Me.lbTasks.Name = "lbTasks"
        Me.lbTasks.Size = New System.Drawing.Size(60, 13)
        Me.lbTasks.TabIndex = 21
        Me.lbTasks.Text = "Tasks"
        '
        'dgvTasks
        '
        Me.dgvTasks.AllowUserToAddRows = False
        Me.dgvTasks.AllowUserToDeleteRows = False
        Me.dgvTasks.DataSource = Me.StudyTasksBindingSource
        Me.dgvTasks.Location = New System.Drawing.Point(12, 249)
        Me.dgvTasks.MultiSelect = False
        Me.dgvTasks.Name = "dgvTasks"
        Me.dgvTasks.ReadOnly = True
        Me.dgvTasks.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTasks.Size = New System.Drawing.Size(450, 160)
        Me.dgvTasks.TabIndex = 1
        '
        'butAddProject
        '
        Me.butAddProject.Location = New System.Drawing.Point(465, 25)
        Me.butAddProject.Name = "butAddProject"
        Me.butAddProject.Size = New System.Drawing.Size(110, 23)
        Me.butAddProject.TabIndex = 2
        Me.butAddProject.Text = "Add Project"
        Me.butAddProject.UseVisualStyleBackColor = True
        '
        'butEditProject
        '
        Me.butEditProject.Location = New System.Drawing.Point(465, 54)
        Me.butEditProject.Name = "butEditProject"
        Me.butEditProject.Size = New System.Drawing.Size(110, 23)
        Me.butEditProject.TabIndex = 3
        Me.butEditProject.Text = "Edit Project"
        Me.butEditProject.UseVisualStyleBackColor = True
        '
        'butAddTask
        '
        Me.butAddTask.Location = New System.Drawing.Point(465, 249)
        Me.butAddTask.Name = "butAddTask"
        Me.butAddTask.Size = New System.Drawing.Size(110, 23)
        Me.butAddTask.TabIndex = 4
        Me.butAddTask.Text = "Add Task"
        Me.butAddTask.UseVisualStyleBackColor = True
        '
        'butClose
        '
        Me.butClose.Location = New System.Drawing.Point(465, 386)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(110, 23)
        Me.butClose.TabIndex = 5
        Me.butClose.Text = "Close"
        Me.butClose.UseVisualStyleBackColor = True
        '
        'frmEditProjects
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butClose
        Me.ClientSize = New System.Drawing.Size(600, 420)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.butAddTask)
        Me.Controls.Add(Me.butEditProject)
        Me.Controls.Add(Me.butAddProject)
        Me.Controls.Add(Me.dgvTasks)
        Me.Controls.Add(Me.lbTasks)
        Me.Controls.Add(Me.dgvProjs)
        Me.Controls.Add(Me.lbProjs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditProjects"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Projects and Tasks"
        CType(Me.MyBibleStudyDataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudyProjsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudyTasksBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvProjs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTasks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyBibleStudyDataDataSet As myBibleInfoMgr.myBibleStudyDataDataSet
    Friend WithEvents StudyProjsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StudyProjsTableAdapter As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyProjsTableAdapter
    Friend WithEvents StudyTasksBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StudyTasksTableAdapter As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyTasksTableAdapter
    Friend WithEvents lbProjs As System.Windows.Forms.Label
    Friend WithEvents dgvProjs As System.Windows.Forms.DataGridView
    Friend WithEvents lbTasks As System.Windows.Forms.Label
    Friend WithEvents dgvTasks As System.Windows.Forms.DataGridView
    Friend WithEvents butAddProject As System.Windows.Forms.Button
    Friend WithEvents butEditProject As System.Windows.Forms.Button
    Friend WithEvents butAddTask As System.Windows.Forms.Button
    Friend WithEvents butClose As System.Windows.Forms.Button
End Class
