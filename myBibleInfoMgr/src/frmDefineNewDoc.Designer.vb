<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDefineNewDoc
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
        Me.tbBibleRefs = New System.Windows.Forms.TextBox()
        Me.tbKeywords = New System.Windows.Forms.TextBox()
        Me.tbDocDescr = New System.Windows.Forms.TextBox()
        Me.tbDocName = New System.Windows.Forms.TextBox()
        Me.lbDocDescr = New System.Windows.Forms.Label()
        Me.lbDocKeywords = New System.Windows.Forms.Label()
        Me.lbDocBibleRefs = New System.Windows.Forms.Label()
        Me.lbDocName = New System.Windows.Forms.Label()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.butOk = New System.Windows.Forms.Button()
        Me.cbTopics = New System.Windows.Forms.ComboBox()
        Me.StudyTopicsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MyBibleStudyDataDataSet = New myBibleInfoMgr.myBibleStudyDataDataSet()
        Me.lbTopics = New System.Windows.Forms.Label()
        Me.lbSubtopics = New System.Windows.Forms.Label()
        Me.cbSubtopics = New System.Windows.Forms.ComboBox()
        Me.StudySubtopicsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lbProject = New System.Windows.Forms.Label()
        Me.cbProjects = New System.Windows.Forms.ComboBox()
        Me.StudyProjsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lbTask = New System.Windows.Forms.Label()
        Me.cbTasks = New System.Windows.Forms.ComboBox()
        Me.StudyTasksBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StudyTopicsTableAdapter = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyTopicsTableAdapter()
        Me.StudySubtopicsTableAdapter = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudySubtopicsTableAdapter()
        Me.StudyProjsTableAdapter = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyProjsTableAdapter()
        Me.StudyTasksTableAdapter = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyTasksTableAdapter()
        Me.butAddTopic = New System.Windows.Forms.Button()
        Me.butAddProject = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.cbbMembers = New System.Windows.Forms.ComboBox()
        Me.lblMembers = New System.Windows.Forms.Label()
        CType(Me.StudyTopicsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MyBibleStudyDataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudySubtopicsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudyProjsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudyTasksBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbBibleRefs
        '
        Me.tbBibleRefs.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.tbBibleRefs.Location = New System.Drawing.Point(299, 83)
        Me.tbBibleRefs.MaxLength = 512
        Me.tbBibleRefs.Name = "tbBibleRefs"
        Me.tbBibleRefs.Size = New System.Drawing.Size(261, 20)
        Me.tbBibleRefs.TabIndex = 4
        '
        'tbKeywords
        '
        Me.tbKeywords.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.tbKeywords.Location = New System.Drawing.Point(299, 33)
        Me.tbKeywords.MaxLength = 512
        Me.tbKeywords.Name = "tbKeywords"
        Me.tbKeywords.Size = New System.Drawing.Size(261, 20)
        Me.tbKeywords.TabIndex = 3
        '
        'tbDocDescr
        '
        Me.tbDocDescr.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.tbDocDescr.Location = New System.Drawing.Point(26, 83)
        Me.tbDocDescr.MaxLength = 100
        Me.tbDocDescr.Name = "tbDocDescr"
        Me.tbDocDescr.Size = New System.Drawing.Size(249, 20)
        Me.tbDocDescr.TabIndex = 2
        '
        'tbDocName
        '
        Me.tbDocName.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.tbDocName.Location = New System.Drawing.Point(26, 33)
        Me.tbDocName.MaxLength = 100
        Me.tbDocName.Name = "tbDocName"
        Me.tbDocName.Size = New System.Drawing.Size(210, 20)
        Me.tbDocName.TabIndex = 0
        '
        'lbDocDescr
        '
        Me.lbDocDescr.AutoSize = True
        Me.lbDocDescr.Location = New System.Drawing.Point(23, 67)
        Me.lbDocDescr.Name = "lbDocDescr"
        Me.lbDocDescr.Size = New System.Drawing.Size(60, 13)
        Me.lbDocDescr.TabIndex = 14
        Me.lbDocDescr.Text = "Description"
        '
        'lbDocKeywords
        '
        Me.lbDocKeywords.AutoSize = True
        Me.lbDocKeywords.Location = New System.Drawing.Point(296, 17)
        Me.lbDocKeywords.Name = "lbDocKeywords"
        Me.lbDocKeywords.Size = New System.Drawing.Size(53, 13)
        Me.lbDocKeywords.TabIndex = 9
        Me.lbDocKeywords.Text = "Keywords"
        '
        'lbDocBibleRefs
        '
        Me.lbDocBibleRefs.AutoSize = True
        Me.lbDocBibleRefs.Location = New System.Drawing.Point(296, 67)
        Me.lbDocBibleRefs.Name = "lbDocBibleRefs"
        Me.lbDocBibleRefs.Size = New System.Drawing.Size(55, 13)
        Me.lbDocBibleRefs.TabIndex = 7
        Me.lbDocBibleRefs.Text = "Bible Refs"
        '
        'lbDocName
        '
        Me.lbDocName.AutoSize = True
        Me.lbDocName.Location = New System.Drawing.Point(23, 17)
        Me.lbDocName.Name = "lbDocName"
        Me.lbDocName.Size = New System.Drawing.Size(87, 13)
        Me.lbDocName.TabIndex = 5
        Me.lbDocName.Text = "Document Name"
        '
        'butCancel
        '
        Me.butCancel.Location = New System.Drawing.Point(583, 62)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(48, 24)
        Me.butCancel.TabIndex = 12
        Me.butCancel.Text = "Cancel"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'butOk
        '
        Me.butOk.Location = New System.Drawing.Point(583, 17)
        Me.butOk.Name = "butOk"
        Me.butOk.Size = New System.Drawing.Size(49, 23)
        Me.butOk.TabIndex = 11
        Me.butOk.Text = "Ok"
        Me.butOk.UseVisualStyleBackColor = True
        '
        'cbTopics
        '
        Me.cbTopics.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.cbTopics.DataSource = Me.StudyTopicsBindingSource
        Me.cbTopics.DisplayMember = "TopicTitle"
        Me.cbTopics.FormattingEnabled = True
        Me.cbTopics.Location = New System.Drawing.Point(299, 159)
        Me.cbTopics.Name = "cbTopics"
        Me.cbTopics.Size = New System.Drawing.Size(249, 21)
        Me.cbTopics.TabIndex = 8
        Me.cbTopics.ValueMember = "TopicId"
        '
        'StudyTopicsBindingSource
        '
        Me.StudyTopicsBindingSource.DataMember = "StudyTopics"
        Me.StudyTopicsBindingSource.DataSource = Me.MyBibleStudyDataDataSet
        '
        'MyBibleStudyDataDataSet
        '
        Me.MyBibleStudyDataDataSet.DataSetName = "myBibleStudyDataDataSet"
        Me.MyBibleStudyDataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lbTopics
        '
        Me.lbTopics.AutoSize = True
        Me.lbTopics.Location = New System.Drawing.Point(296, 143)
        Me.lbTopics.Name = "lbTopics"
        Me.lbTopics.Size = New System.Drawing.Size(80, 13)
        Me.lbTopics.TabIndex = 18
        Me.lbTopics.Text = "Assign to Topic"
        '
        'lbSubtopics
        '
        Me.lbSubtopics.AutoSize = True
        Me.lbSubtopics.Location = New System.Drawing.Point(296, 196)
        Me.lbSubtopics.Name = "lbSubtopics"
        Me.lbSubtopics.Size = New System.Drawing.Size(95, 13)
        Me.lbSubtopics.TabIndex = 20
        Me.lbSubtopics.Text = "Assign to Subtopic"
        '
        'cbSubtopics
        '
        Me.cbSubtopics.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.cbSubtopics.DataSource = Me.StudySubtopicsBindingSource
        Me.cbSubtopics.DisplayMember = "SubtopicTitle"
        Me.cbSubtopics.FormattingEnabled = True
        Me.cbSubtopics.Location = New System.Drawing.Point(299, 212)
        Me.cbSubtopics.Name = "cbSubtopics"
        Me.cbSubtopics.Size = New System.Drawing.Size(249, 21)
        Me.cbSubtopics.TabIndex = 9
        Me.cbSubtopics.ValueMember = "SubtopicId"
        '
        'StudySubtopicsBindingSource
        '
        Me.StudySubtopicsBindingSource.DataMember = "StudySubtopics"
        Me.StudySubtopicsBindingSource.DataSource = Me.MyBibleStudyDataDataSet
        '
        'lbProject
        '
        Me.lbProject.AutoSize = True
        Me.lbProject.Location = New System.Drawing.Point(23, 143)
        Me.lbProject.Name = "lbProject"
        Me.lbProject.Size = New System.Drawing.Size(86, 13)
        Me.lbProject.TabIndex = 22
        Me.lbProject.Text = "Assign to Project"
        '
        'cbProjects
        '
        Me.cbProjects.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.cbProjects.DataSource = Me.StudyProjsBindingSource
        Me.cbProjects.DisplayMember = "ProjName"
        Me.cbProjects.FormattingEnabled = True
        Me.cbProjects.Location = New System.Drawing.Point(26, 159)
        Me.cbProjects.Name = "cbProjects"
        Me.cbProjects.Size = New System.Drawing.Size(249, 21)
        Me.cbProjects.TabIndex = 5
        Me.cbProjects.ValueMember = "ProjId"
        '
        'StudyProjsBindingSource
        '
        Me.StudyProjsBindingSource.DataMember = "StudyProjs"
        Me.StudyProjsBindingSource.DataSource = Me.MyBibleStudyDataDataSet
        '
        'lbTask
        '
        Me.lbTask.AutoSize = True
        Me.lbTask.Location = New System.Drawing.Point(23, 194)
        Me.lbTask.Name = "lbTask"
        Me.lbTask.Size = New System.Drawing.Size(77, 13)
        Me.lbTask.TabIndex = 24
        Me.lbTask.Text = "Assign to Task"
        '
        'cbTasks
        '
        Me.cbTasks.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.cbTasks.DataSource = Me.StudyTasksBindingSource
        Me.cbTasks.DisplayMember = "TaskName"
        Me.cbTasks.FormattingEnabled = True
        Me.cbTasks.Location = New System.Drawing.Point(26, 210)
        Me.cbTasks.Name = "cbTasks"
        Me.cbTasks.Size = New System.Drawing.Size(249, 21)
        Me.cbTasks.TabIndex = 6
        Me.cbTasks.ValueMember = "TaskId"
        '
        'StudyTasksBindingSource
        '
        Me.StudyTasksBindingSource.DataMember = "StudyTasks"
        Me.StudyTasksBindingSource.DataSource = Me.MyBibleStudyDataDataSet
        '
        'StudyTopicsTableAdapter
        '
        Me.StudyTopicsTableAdapter.ClearBeforeFill = True
        '
        'StudySubtopicsTableAdapter
        '
        Me.StudySubtopicsTableAdapter.ClearBeforeFill = True
        '
        'StudyProjsTableAdapter
        '
        Me.StudyProjsTableAdapter.ClearBeforeFill = True
        '
        'StudyTasksTableAdapter
        '
        Me.StudyTasksTableAdapter.ClearBeforeFill = True
        '
        'butAddTopic
        '
        Me.butAddTopic.Location = New System.Drawing.Point(488, 138)
        Me.butAddTopic.Name = "butAddTopic"
        Me.butAddTopic.Size = New System.Drawing.Size(61, 23)
        Me.butAddTopic.TabIndex = 10
        Me.butAddTopic.Text = "Add"
        Me.butAddTopic.UseVisualStyleBackColor = True
        '
        'butAddProject
        '
        Me.butAddProject.Location = New System.Drawing.Point(214, 138)
        Me.butAddProject.Name = "butAddProject"
        Me.butAddProject.Size = New System.Drawing.Size(61, 23)
        Me.butAddProject.TabIndex = 7
        Me.butAddProject.Text = "Add"
        Me.butAddProject.UseVisualStyleBackColor = True
        '
        'cbbMembers
        '
        Me.cbbMembers.FormattingEnabled = True
        Me.cbbMembers.Location = New System.Drawing.Point(26, 266)
        Me.cbbMembers.Name = "cbbMembers"
        Me.cbbMembers.Size = New System.Drawing.Size(249, 21)
        Me.cbbMembers.TabIndex = 25
        '
        'lblMembers
        '
        Me.lblMembers.AutoSize = True
        Me.lblMembers.Location = New System.Drawing.Point(23, 250)
        Me.lblMembers.Name = "lblMembers"
        Me.lblMembers.Size = New System.Drawing.Size(91, 13)
        Me.lblMembers.TabIndex = 26
        Me.lblMembers.Text = "Assign to Member"
        '
        'frmDefineNewDoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(663, 308)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMembers)
        Me.Controls.Add(Me.cbbMembers)
        Me.Controls.Add(Me.butAddProject)
        Me.Controls.Add(Me.butAddTopic)
        Me.Controls.Add(Me.lbTask)
        Me.Controls.Add(Me.cbTasks)
        Me.Controls.Add(Me.lbProject)
        Me.Controls.Add(Me.cbProjects)
        Me.Controls.Add(Me.lbSubtopics)
        Me.Controls.Add(Me.cbSubtopics)
        Me.Controls.Add(Me.lbTopics)
        Me.Controls.Add(Me.cbTopics)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.tbBibleRefs)
        Me.Controls.Add(Me.tbKeywords)
        Me.Controls.Add(Me.tbDocDescr)
        Me.Controls.Add(Me.tbDocName)
        Me.Controls.Add(Me.lbDocDescr)
        Me.Controls.Add(Me.lbDocKeywords)
        Me.Controls.Add(Me.lbDocBibleRefs)
        Me.Controls.Add(Me.lbDocName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "Define a document")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.Name = "frmDefineNewDoc"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "Specify info about document"
        CType(Me.StudyTopicsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MyBibleStudyDataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudySubtopicsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudyProjsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudyTasksBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbBibleRefs As System.Windows.Forms.TextBox
    Friend WithEvents tbKeywords As System.Windows.Forms.TextBox
    Friend WithEvents tbDocDescr As System.Windows.Forms.TextBox
    Friend WithEvents tbDocName As System.Windows.Forms.TextBox
    Friend WithEvents lbDocDescr As System.Windows.Forms.Label
    Friend WithEvents lbDocKeywords As System.Windows.Forms.Label
    Friend WithEvents lbDocBibleRefs As System.Windows.Forms.Label
    Friend WithEvents lbDocName As System.Windows.Forms.Label
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbTopics As System.Windows.Forms.ComboBox
    Friend WithEvents lbTopics As System.Windows.Forms.Label
    Friend WithEvents lbSubtopics As System.Windows.Forms.Label
    Friend WithEvents cbSubtopics As System.Windows.Forms.ComboBox
    Friend WithEvents lbProject As System.Windows.Forms.Label
    Friend WithEvents cbProjects As System.Windows.Forms.ComboBox
    Friend WithEvents lbTask As System.Windows.Forms.Label
    Friend WithEvents cbTasks As System.Windows.Forms.ComboBox
    Friend WithEvents MyBibleStudyDataDataSet As myBibleInfoMgr.myBibleStudyDataDataSet
    Friend WithEvents StudyTopicsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StudyTopicsTableAdapter As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyTopicsTableAdapter
    Friend WithEvents StudySubtopicsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StudySubtopicsTableAdapter As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudySubtopicsTableAdapter
    Friend WithEvents StudyProjsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StudyProjsTableAdapter As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyProjsTableAdapter
    Friend WithEvents StudyTasksBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StudyTasksTableAdapter As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyTasksTableAdapter
    Friend WithEvents butAddTopic As System.Windows.Forms.Button
    Friend WithEvents butAddProject As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents cbbMembers As System.Windows.Forms.ComboBox
    Friend WithEvents lblMembers As System.Windows.Forms.Label
End Class
