<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditDoc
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
        Me.StudyDocsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StudyBkmksBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StudyDocsTableAdapter = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyDocsTableAdapter()
        Me.StudyBkmksTableAdapter = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyBkmksTableAdapter()
        Me.StudyTopicsTableAdapter = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyTopicsTableAdapter()
        Me.lbDocs = New System.Windows.Forms.Label()
        Me.dgvDocs = New System.Windows.Forms.DataGridView()
        Me.lbBkmks = New System.Windows.Forms.Label()
        Me.dgvBkmks = New System.Windows.Forms.DataGridView()
        Me.butNewDoc = New System.Windows.Forms.Button()
        Me.butDocSpecs = New System.Windows.Forms.Button()
        Me.butDefineBkmk = New System.Windows.Forms.Button()
        Me.butLinks = New System.Windows.Forms.Button()
        Me.butTasks = New System.Windows.Forms.Button()
        Me.butProjects = New System.Windows.Forms.Button()
        Me.butTopics = New System.Windows.Forms.Button()
        CType(Me.MyBibleStudyDataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudyDocsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudyBkmksBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDocs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvBkmks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MyBibleStudyDataDataSet
        '
        Me.MyBibleStudyDataDataSet.DataSetName = "myBibleStudyDataDataSet"
        Me.MyBibleStudyDataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'StudyDocsBindingSource
        '
        Me.StudyDocsBindingSource.DataMember = "StudyDocs"
        Me.StudyDocsBindingSource.DataSource = Me.MyBibleStudyDataDataSet
        '
        'StudyBkmksBindingSource
        '
        Me.StudyBkmksBindingSource.DataMember = "StudyBkmks"
        Me.StudyBkmksBindingSource.DataSource = Me.MyBibleStudyDataDataSet
        '
        'StudyDocsTableAdapter
        '
        Me.StudyDocsTableAdapter.ClearBeforeFill = True
        '
        'StudyBkmksTableAdapter
        '
        Me.StudyBkmksTableAdapter.ClearBeforeFill = True
        '
        'StudyTopicsTableAdapter
        '
        Me.StudyTopicsTableAdapter.ClearBeforeFill = True
        '
        'lbDocs
        '
        Me.lbDocs.AutoSize = True
        Me.lbDocs.Location = New System.Drawing.Point(12, 9)
        Me.lbDocs.Name = "lbDocs"
        Me.lbDocs.Size = New System.Drawing.Size(61, 13)
        Me.lbDocs.TabIndex = 9
        Me.lbDocs.Text = "Documents"
        '
        'dgvDocs
        '
        Me.dgvDocs.AllowUserToAddRows = False
        Me.dgvDocs.AllowUserToDeleteRows = False
        Me.dgvDocs.DataSource = Me.StudyDocsBindingSource
        Me.dgvDocs.Location = New System.Drawing.Point(12, 25)
        Me.dgvDocs.MultiSelect = False
        Me.dgvDocs.Name = "dgvDocs"
        Me.dgvDocs.ReadOnly = True
        Me.dgvDocs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDocs.Size = New System.Drawing.Size(600, 200)
        Me.dgvDocs.TabIndex = 0
        '
        'lbBkmks
        '
        Me.lbBkmks.AutoSize = True
        Me.lbBkmks.Location = New System.Drawing.Point(12, 233)
        Me.lbBkmks.Name = "lbBkmks"
        Me.lbBkmks.Size = New System.Drawing.Size(60, 13)
        Me.lbBkmks.TabIndex = 10
        Me.lbBkmks.Text = "Bookmarks"
        '
        'dgvBkmks
        '
        Me.dgvBkmks.AllowUserToAddRows = False
        Me.dgvBkmks.AllowUserToDeleteRows = False
        Me.dgvBkmks.DataSource = Me.StudyBkmksBindingSource
        Me.dgvBkmks.Location = New System.Drawing.Point(12, 249)
        Me.dgvBkmks.MultiSelect = False
        Me.dgvBkmks.Name = "dgvBkmks"
        Me.dgvBkmks.ReadOnly = True
        Me.dgvBkmks.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBkmks.Size = New System.Drawing.Size(600, 160)
        Me.dgvBkmks.TabIndex = 1
        '
        'butNewDoc
        '
        Me.butNewDoc.Location = New System.Drawing.Point(630, 25)
        Me.butNewDoc.Name = "butNewDoc"
        Me.butNewDoc.Size = New System.Drawing.Size(130, 23)
        Me.butNewDoc.TabIndex = 2
        Me.butNewDoc.Text = "New Document"
        Me.butNewDoc.UseVisualStyleBackColor = True
        '
        'butDocSpecs
        '
        Me.butDocSpecs.Location = New System.Drawing.Point(630, 54)
        Me.butDocSpecs.Name = "butDocSpecs"
        Me.butDocSpecs.Size = New System.Drawing.Size(130, 23)
        Me.butDocSpecs.TabIndex = 3
        Me.butDocSpecs.Text = "Document Specs"
        Me.butDocSpecs.UseVisualStyleBackColor = True
        '
        'butDefineBkmk
        '
        Me.butDefineBkmk.Location = New System.Drawing.Point(630, 249)
        Me.butDefineBkmk.Name = "butDefineBkmk"
        Me.butDefineBkmk.Size = New System.Drawing.Size(130, 23)
        Me.butDefineBkmk.TabIndex = 4
        Me.butDefineBkmk.Text = "Define Bookmark"
        Me.butDefineBkmk.UseVisualStyleBackColor = True
        '
        'butLinks
        '
        Me.butLinks.Location = New System.Drawing.Point(630, 278)
        Me.butLinks.Name = "butLinks"
        Me.butLinks.Size = New System.Drawing.Size(130, 23)
        Me.butLinks.TabIndex = 5
        Me.butLinks.Text = "Links to Bookmark"
        Me.butLinks.UseVisualStyleBackColor = True
        '
        'butTasks
        '
        Me.butTasks.Location = New System.Drawing.Point(630, 328)
        Me.butTasks.Name = "butTasks"
        Me.butTasks.Size = New System.Drawing.Size(130, 23)
        Me.butTasks.TabIndex = 6
        Me.butTasks.Text = "Tasks"
        Me.butTasks.UseVisualStyleBackColor = True
        '
        'butProjects
        '
        Me.butProjects.Location = New System.Drawing.Point(630, 357)
        Me.butProjects.Name = "butProjects"
        Me.butProjects.Size = New System.Drawing.Size(130, 23)
        Me.butProjects.TabIndex = 7
        Me.butProjects.Text = "Projects"
        Me.butProjects.UseVisualStyleBackColor = True
        '
        'butTopics
        '
        Me.butTopics.Location = New System.Drawing.Point(630, 386)
        Me.butTopics.Name = "butTopics"
        Me.butTopics.Size = New System.Drawing.Size(130, 23)
        Me.butTopics.TabIndex = 8
        Me.butTopics.Text = "Topics"
        Me.butTopics.UseVisualStyleBackColor = True
        '
        'frmEditDoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(774, 421)
        Me.Controls.Add(Me.butTopics)
        Me.Controls.Add(Me.butProjects)
        Me.Controls.Add(Me.butTasks)
        Me.Controls.Add(Me.butLinks)
        Me.Controls.Add(Me.butDefineBkmk)
        Me.Controls.Add(Me.butDocSpecs)
        Me.Controls.Add(Me.butNewDoc)
        Me.Controls.Add(Me.dgvBkmks)
        Me.Controls.Add(Me.lbBkmks)
        Me.Controls.Add(Me.dgvDocs)
        Me.Controls.Add(Me.lbDocs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmEditDoc"
        Me.Text = "myBibleInfoMgr"
        CType(Me.MyBibleStudyDataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudyDocsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudyBkmksBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDocs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvBkmks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyBibleStudyDataDataSet As myBibleInfoMgr.myBibleStudyDataDataSet
    Friend WithEvents StudyDocsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StudyBkmksBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StudyDocsTableAdapter As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyDocsTableAdapter
    Friend WithEvents StudyBkmksTableAdapter As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyBkmksTableAdapter
    Friend WithEvents StudyTopicsTableAdapter As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyTopicsTableAdapter
    Friend WithEvents lbDocs As System.Windows.Forms.Label
    Friend WithEvents dgvDocs As System.Windows.Forms.DataGridView
    Friend WithEvents lbBkmks As System.Windows.Forms.Label
    Friend WithEvents dgvBkmks As System.Windows.Forms.DataGridView
    Friend WithEvents butNewDoc As System.Windows.Forms.Button
    Friend WithEvents butDocSpecs As System.Windows.Forms.Button
    Friend WithEvents butDefineBkmk As System.Windows.Forms.Button
    Friend WithEvents butLinks As System.Windows.Forms.Button
    Friend WithEvents butTasks As System.Windows.Forms.Button
    Friend WithEvents butProjects As System.Windows.Forms.Button
    Friend WithEvents butTopics As System.Windows.Forms.Button
End Class
