<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditTopics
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
        Me.StudyTopicsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StudyTopicsTableAdapter = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyTopicsTableAdapter()
        Me.StudySubtopicsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StudySubtopicsTableAdapter = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudySubtopicsTableAdapter()
        Me.lbTopics = New System.Windows.Forms.Label()
        Me.dgvTopics = New System.Windows.Forms.DataGridView()
        Me.lbSubtopics = New System.Windows.Forms.Label()
        Me.dgvSubtopics = New System.Windows.Forms.DataGridView()
        Me.lbTitle = New System.Windows.Forms.Label()
        Me.tbTitle = New System.Windows.Forms.TextBox()
        Me.butAddTopic = New System.Windows.Forms.Button()
        Me.butAddSubtopic = New System.Windows.Forms.Button()
        Me.butClose = New System.Windows.Forms.Button()
        CType(Me.MyBibleStudyDataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudyTopicsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudySubtopicsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTopics, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSubtopics, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MyBibleStudyDataDataSet
        '
        Me.MyBibleStudyDataDataSet.DataSetName = "myBibleStudyDataDataSet"
        Me.MyBibleStudyDataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'StudyTopicsBindingSource
        '
        Me.StudyTopicsBindingSource.DataMember = "StudyTopics"
        Me.StudyTopicsBindingSource.DataSource = Me.MyBibleStudyDataDataSet
        '
        'StudyTopicsTableAdapter
        '
        Me.StudyTopicsTableAdapter.ClearBeforeFill = True
        '
        'StudySubtopicsBindingSource
        '
        Me.StudySubtopicsBindingSource.DataMember = "StudySubtopics"
        Me.StudySubtopicsBindingSource.DataSource = Me.MyBibleStudyDataDataSet
        '
        'StudySubtopicsTableAdapter
        '
        Me.StudySubtopicsTableAdapter.ClearBeforeFill = True
        '
        'lbTopics
        '
        Me.lbTopics.AutoSize = True
        Me.lbTopics.Location = New System.Drawing.Point(12, 9)
        Me.lbTopics.Name = "lbTopics"
        Me.lbTopics.Size = New System.Drawing.Size(60, 13)
        Me.lbTopics.TabIndex = 20
        Me.lbTopics.Text = "Topics"
        '
        'dgvTopics
        '
        Me.dgvTopics.AllowUserToAddRows = False
        Me.dgvTopics.AllowUserToDeleteRows = False
        Me.dgvTopics.DataSource = Me.StudyTopicsBindingSource
        Me.dgvTopics.Location = New System.Drawing.Point(12, 25)
        Me.dgvTopics.MultiSelect = False
        Me.dgvTopics.Name = "dgvTopics"
        Me.dgvTopics.ReadOnly = True
        Me.dgvTopics.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTopics.Size = New System.Drawing.Size(450, 200)
        Me.dgvTopics.TabIndex = 0
        '
        'lbSubtopics
        '
        Me.lbSubtopics.AutoSize = True
        Me.lbSubtopics.Location = New System.Drawing.Point(12, 233)
        Me.lbSubtopics.Name = "lbSubtopics"
        Me.lbSubtopics.Size = New System.Drawing.Size(60, 13)
        Me.lbSubtopics.TabIndex = 21
        Me.lbSubtopics.Text = "Subtopics"
        '
        'dgvSubtopics
        '
        Me.dgvSubtopics.AllowUserToAddRows = False
        Me.dgvSubtopics.AllowUserToDeleteRows = False
        Me.dgvSubtopics.DataSource = Me.StudySubtopicsBindingSource
        Me.dgvSubtopics.Location = New System.Drawing.Point(12, 249)
        Me.dgvSubtopics.MultiSelect = False
        Me.dgvSubtopics.Name = "dgvSubtopics"
        Me.dgvSubtopics.ReadOnly = True
        Me.dgvSubtopics.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSubtopics.Size = New System.Drawing.Size(450, 160)
        Me.dgvSubtopics.TabIndex = 1
        '
        'lbTitle
        '
        Me.lbTitle.AutoSize = True
        Me.lbTitle.Location = New System.Drawing.Point(475, 25)
        Me.lbTitle.Name = "lbTitle"
        Me.lbTitle.Size = New System.Drawing.Size(27, 13)
        Me.lbTitle.TabIndex = 30
        Me.lbTitle.Text = "Title"
        '
        'tbTitle
        '
        Me.tbTitle.Location = New System.Drawing.Point(475, 41)
        Me.tbTitle.MaxLength = 100
        Me.tbTitle.Name = "tbTitle"
        Me.tbTitle.Size = New System.Drawing.Size(110, 20)
        Me.tbTitle.TabIndex = 2
        '
        'butAddTopic
        '
        Me.butAddTopic.Location = New System.Drawing.Point(465, 67)
        Me.butAddTopic.Name = "butAddTopic"
        Me.butAddTopic.Size = New System.Drawing.Size(110, 23)
        Me.butAddTopic.TabIndex = 3
        Me.butAddTopic.Text = "Add Topic"
        Me.butAddTopic.UseVisualStyleBackColor = True
        '
        'butAddSubtopic
        '
        Me.butAddSubtopic.Location = New System.Drawing.Point(465, 249)
        Me.butAddSubtopic.Name = "butAddSubtopic"
        Me.butAddSubtopic.Size = New System.Drawing.Size(110, 23)
        Me.butAddSubtopic.TabIndex = 4
        Me.butAddSubtopic.Text = "Add Subtopic"
        Me.butAddSubtopic.UseVisualStyleBackColor = True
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
        'frmEditTopics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butClose
        Me.ClientSize = New System.Drawing.Size(600, 420)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.butAddSubtopic)
        Me.Controls.Add(Me.butAddTopic)
        Me.Controls.Add(Me.tbTitle)
        Me.Controls.Add(Me.lbTitle)
        Me.Controls.Add(Me.dgvSubtopics)
        Me.Controls.Add(Me.lbSubtopics)
        Me.Controls.Add(Me.dgvTopics)
        Me.Controls.Add(Me.lbTopics)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditTopics"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Topics and Subtopics"
        CType(Me.MyBibleStudyDataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudyTopicsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudySubtopicsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTopics, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSubtopics, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyBibleStudyDataDataSet As myBibleInfoMgr.myBibleStudyDataDataSet
    Friend WithEvents StudyTopicsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StudyTopicsTableAdapter As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyTopicsTableAdapter
    Friend WithEvents StudySubtopicsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StudySubtopicsTableAdapter As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudySubtopicsTableAdapter
    Friend WithEvents lbTopics As System.Windows.Forms.Label
    Friend WithEvents dgvTopics As System.Windows.Forms.DataGridView
    Friend WithEvents lbSubtopics As System.Windows.Forms.Label
    Friend WithEvents dgvSubtopics As System.Windows.Forms.DataGridView
    Friend WithEvents lbTitle As System.Windows.Forms.Label
    Friend WithEvents tbTitle As System.Windows.Forms.TextBox
    Friend WithEvents butAddTopic As System.Windows.Forms.Button
    Friend WithEvents butAddSubtopic As System.Windows.Forms.Button
    Friend WithEvents butClose As System.Windows.Forms.Button
End Class
