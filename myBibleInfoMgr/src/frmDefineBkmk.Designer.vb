<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDefineBkmk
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
        Dim BkmkIdLabel As System.Windows.Forms.Label
        Dim BkmkNameLabel As System.Windows.Forms.Label
        Dim BkmkDescrLabel As System.Windows.Forms.Label
        Dim TopicIdLabel As System.Windows.Forms.Label
        Dim SubTopicIdLabel As System.Windows.Forms.Label
        Me.MyBibleStudyDataDataSet = New myBibleInfoMgr.myBibleStudyDataDataSet()
        Me.TableAdapterManager = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.TableAdapterManager()
        Me.tbBkmkId = New System.Windows.Forms.TextBox()
        Me.tbBkmkName = New System.Windows.Forms.TextBox()
        Me.tbBkmkDescr = New System.Windows.Forms.TextBox()
        Me.cbTopics = New System.Windows.Forms.ComboBox()
        Me.StudyTopicsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cbSubTopics = New System.Windows.Forms.ComboBox()
        Me.StudySubtopicsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StudyTopicsTableAdapter = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyTopicsTableAdapter()
        Me.StudySubtopicsTableAdapter = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudySubtopicsTableAdapter()
        Me.butOk = New System.Windows.Forms.Button()
        Me.butCancel = New System.Windows.Forms.Button()
        BkmkIdLabel = New System.Windows.Forms.Label()
        BkmkNameLabel = New System.Windows.Forms.Label()
        BkmkDescrLabel = New System.Windows.Forms.Label()
        TopicIdLabel = New System.Windows.Forms.Label()
        SubTopicIdLabel = New System.Windows.Forms.Label()
        CType(Me.MyBibleStudyDataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudyTopicsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudySubtopicsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BkmkIdLabel
        '
        BkmkIdLabel.AutoSize = True
        BkmkIdLabel.Location = New System.Drawing.Point(31, 39)
        BkmkIdLabel.Name = "BkmkIdLabel"
        BkmkIdLabel.Size = New System.Drawing.Size(49, 13)
        BkmkIdLabel.TabIndex = 1
        BkmkIdLabel.Text = "Bkmk Id:"
        '
        'BkmkNameLabel
        '
        BkmkNameLabel.AutoSize = True
        BkmkNameLabel.Location = New System.Drawing.Point(12, 69)
        BkmkNameLabel.Name = "BkmkNameLabel"
        BkmkNameLabel.Size = New System.Drawing.Size(68, 13)
        BkmkNameLabel.TabIndex = 2
        BkmkNameLabel.Text = "Bkmk Name:"
        '
        'BkmkDescrLabel
        '
        BkmkDescrLabel.AutoSize = True
        BkmkDescrLabel.Location = New System.Drawing.Point(12, 102)
        BkmkDescrLabel.Name = "BkmkDescrLabel"
        BkmkDescrLabel.Size = New System.Drawing.Size(68, 13)
        BkmkDescrLabel.TabIndex = 4
        BkmkDescrLabel.Text = "Bkmk Descr:"
        '
        'TopicIdLabel
        '
        TopicIdLabel.AutoSize = True
        TopicIdLabel.Location = New System.Drawing.Point(31, 135)
        TopicIdLabel.Name = "TopicIdLabel"
        TopicIdLabel.Size = New System.Drawing.Size(49, 13)
        TopicIdLabel.TabIndex = 6
        TopicIdLabel.Text = "Topic Id:"
        '
        'SubTopicIdLabel
        '
        SubTopicIdLabel.AutoSize = True
        SubTopicIdLabel.Location = New System.Drawing.Point(9, 168)
        SubTopicIdLabel.Name = "SubTopicIdLabel"
        SubTopicIdLabel.Size = New System.Drawing.Size(71, 13)
        SubTopicIdLabel.TabIndex = 8
        SubTopicIdLabel.Text = "Sub Topic Id:"
        '
        'MyBibleStudyDataDataSet
        '
        Me.MyBibleStudyDataDataSet.DataSetName = "myBibleStudyDataDataSet"
        Me.MyBibleStudyDataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.AppInfoTableAdapter = Nothing
        Me.TableAdapterManager.AppTableIdsTableAdapter = Nothing
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.Connection = Nothing
        Me.TableAdapterManager.DocBkmkIdsTableAdapter = Nothing
        Me.TableAdapterManager.MembersTableAdapter = Nothing
        Me.TableAdapterManager.ScheduleApptsTableAdapter = Nothing
        Me.TableAdapterManager.StudyBkmksTableAdapter = Nothing
        Me.TableAdapterManager.StudyDocLinksTableAdapter = Nothing
        Me.TableAdapterManager.StudyDocsTableAdapter = Nothing
        Me.TableAdapterManager.StudyProjsTableAdapter = Nothing
        Me.TableAdapterManager.StudySubTopicIdsTableAdapter = Nothing
        Me.TableAdapterManager.StudySubtopicsTableAdapter = Nothing
        Me.TableAdapterManager.StudyTaskIdsTableAdapter = Nothing
        Me.TableAdapterManager.StudyTasksTableAdapter = Nothing
        Me.TableAdapterManager.StudyTopicsTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'tbBkmkId
        '
        Me.tbBkmkId.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.tbBkmkId.Location = New System.Drawing.Point(86, 39)
        Me.tbBkmkId.Name = "tbBkmkId"
        Me.tbBkmkId.Size = New System.Drawing.Size(55, 20)
        Me.tbBkmkId.TabIndex = 0
        '
        'tbBkmkName
        '
        Me.tbBkmkName.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.tbBkmkName.Location = New System.Drawing.Point(86, 69)
        Me.tbBkmkName.MaxLength = 100
        Me.tbBkmkName.Name = "tbBkmkName"
        Me.tbBkmkName.Size = New System.Drawing.Size(210, 20)
        Me.tbBkmkName.TabIndex = 1
        '
        'tbBkmkDescr
        '
        Me.tbBkmkDescr.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.tbBkmkDescr.Location = New System.Drawing.Point(86, 102)
        Me.tbBkmkDescr.MaxLength = 100
        Me.tbBkmkDescr.Name = "tbBkmkDescr"
        Me.tbBkmkDescr.Size = New System.Drawing.Size(298, 20)
        Me.tbBkmkDescr.TabIndex = 2
        '
        'cbTopics
        '
        Me.cbTopics.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.cbTopics.DataSource = Me.StudyTopicsBindingSource
        Me.cbTopics.DisplayMember = "TopicTitle"
        Me.cbTopics.FormattingEnabled = True
        Me.cbTopics.Location = New System.Drawing.Point(86, 135)
        Me.cbTopics.Name = "cbTopics"
        Me.cbTopics.Size = New System.Drawing.Size(314, 21)
        Me.cbTopics.TabIndex = 3
        Me.cbTopics.ValueMember = "TopicId"
        '
        'StudyTopicsBindingSource
        '
        Me.StudyTopicsBindingSource.DataMember = "StudyTopics"
        Me.StudyTopicsBindingSource.DataSource = Me.MyBibleStudyDataDataSet
        '
        'cbSubTopics
        '
        Me.cbSubTopics.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.cbSubTopics.DataSource = Me.StudySubtopicsBindingSource
        Me.cbSubTopics.DisplayMember = "SubtopicTitle"
        Me.cbSubTopics.DropDownWidth = 314
        Me.cbSubTopics.FormattingEnabled = True
        Me.cbSubTopics.Location = New System.Drawing.Point(86, 168)
        Me.cbSubTopics.Name = "cbSubTopics"
        Me.cbSubTopics.Size = New System.Drawing.Size(314, 21)
        Me.cbSubTopics.TabIndex = 4
        Me.cbSubTopics.ValueMember = "SubtopicId"
        '
        'StudySubtopicsBindingSource
        '
        Me.StudySubtopicsBindingSource.DataMember = "StudySubtopics"
        Me.StudySubtopicsBindingSource.DataSource = Me.MyBibleStudyDataDataSet
        '
        'StudyTopicsTableAdapter
        '
        Me.StudyTopicsTableAdapter.ClearBeforeFill = True
        '
        'StudySubtopicsTableAdapter
        '
        Me.StudySubtopicsTableAdapter.ClearBeforeFill = True
        '
        'butOk
        '
        Me.butOk.Location = New System.Drawing.Point(424, 22)
        Me.butOk.Name = "butOk"
        Me.butOk.Size = New System.Drawing.Size(51, 23)
        Me.butOk.TabIndex = 15
        Me.butOk.Text = "Ok"
        Me.butOk.UseVisualStyleBackColor = True
        '
        'butCancel
        '
        Me.butCancel.Location = New System.Drawing.Point(424, 58)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(51, 23)
        Me.butCancel.TabIndex = 16
        Me.butCancel.Text = "Cancel"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'frmDefineBkmk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(516, 227)
        Me.ControlBox = False
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(SubTopicIdLabel)
        Me.Controls.Add(Me.cbSubTopics)
        Me.Controls.Add(TopicIdLabel)
        Me.Controls.Add(Me.cbTopics)
        Me.Controls.Add(BkmkDescrLabel)
        Me.Controls.Add(Me.tbBkmkDescr)
        Me.Controls.Add(BkmkNameLabel)
        Me.Controls.Add(Me.tbBkmkName)
        Me.Controls.Add(BkmkIdLabel)
        Me.Controls.Add(Me.tbBkmkId)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmDefineBkmk"
        Me.Text = "Define Bookmark for Anchors and Links"
        CType(Me.MyBibleStudyDataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudyTopicsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudySubtopicsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyBibleStudyDataDataSet As myBibleInfoMgr.myBibleStudyDataDataSet
    Friend WithEvents TableAdapterManager As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.TableAdapterManager
    Friend WithEvents tbBkmkId As System.Windows.Forms.TextBox
    Friend WithEvents tbBkmkName As System.Windows.Forms.TextBox
    Friend WithEvents tbBkmkDescr As System.Windows.Forms.TextBox
    Friend WithEvents cbTopics As System.Windows.Forms.ComboBox
    Friend WithEvents cbSubTopics As System.Windows.Forms.ComboBox
    Friend WithEvents StudyTopicsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StudyTopicsTableAdapter As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyTopicsTableAdapter
    Friend WithEvents StudySubtopicsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StudySubtopicsTableAdapter As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudySubtopicsTableAdapter
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
End Class
