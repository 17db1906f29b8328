<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTaskFormView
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
        Me.components = New System.ComponentModel.Container
        Dim ProjIdLabel As System.Windows.Forms.Label
        Dim ProjEndDtLabel As System.Windows.Forms.Label
        Dim ProjStartDtLabel As System.Windows.Forms.Label
        Dim ProjStatusLabel As System.Windows.Forms.Label
        Dim ProjDescLabel As System.Windows.Forms.Label
        Dim ProjNameLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTaskFormView))
        Me.lbNotes = New System.Windows.Forms.Label
        Me.TaskNotesTextbox = New System.Windows.Forms.TextBox
        Me.StudyTasksBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MyBibleStudyDataDataSet = New myBibleInfoMgr.myBibleStudyDataDataSet
        Me.TaskNameTextBox = New System.Windows.Forms.TextBox
        Me.TaskEndDtDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.TaskStartDtDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.TaskDescTextBox = New System.Windows.Forms.TextBox
        Me.TaskIdTextBox = New System.Windows.Forms.TextBox
        Me.StudyTasksTableAdapter = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyTasksTableAdapter
        Me.TableAdapterManager = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.TableAdapterManager
        Me.StudyTasksBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.StudyTasksBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton
        Me.TaskStatusComboBox = New System.Windows.Forms.ComboBox
        Me.butOk = New System.Windows.Forms.Button
        Me.butCancel = New System.Windows.Forms.Button
        Me.TaskPriorityComboBox = New System.Windows.Forms.ComboBox
        Me.rtbTaskNotes = New System.Windows.Forms.RichTextBox
        Me.tsTaskNotes = New System.Windows.Forms.ToolStrip
        Me.tsbFont = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbForeColor = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbToggleBulletList = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbUndoEdit = New System.Windows.Forms.ToolStripButton
        ProjNameLabel = New System.Windows.Forms.Label
        ProjEndDtLabel = New System.Windows.Forms.Label
        ProjStartDtLabel = New System.Windows.Forms.Label
        ProjStatusLabel = New System.Windows.Forms.Label
        ProjDescLabel = New System.Windows.Forms.Label
        ProjIdLabel = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        CType(Me.StudyTasksBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MyBibleStudyDataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudyTasksBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StudyTasksBindingNavigator.SuspendLayout()
        Me.tsTaskNotes.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProjNameLabel
        '
        ProjNameLabel.AutoSize = True
        ProjNameLabel.Location = New System.Drawing.Point(31, 81)
        ProjNameLabel.Name = "ProjNameLabel"
        ProjNameLabel.Size = New System.Drawing.Size(38, 13)
        ProjNameLabel.TabIndex = 30
        ProjNameLabel.Text = "Name:"
        '
        'ProjEndDtLabel
        '
        ProjEndDtLabel.AutoSize = True
        ProjEndDtLabel.Location = New System.Drawing.Point(385, 151)
        ProjEndDtLabel.Name = "ProjEndDtLabel"
        ProjEndDtLabel.Size = New System.Drawing.Size(43, 13)
        ProjEndDtLabel.TabIndex = 28
        ProjEndDtLabel.Text = "End Dt:"
        '
        'ProjStartDtLabel
        '
        ProjStartDtLabel.AutoSize = True
        ProjStartDtLabel.Location = New System.Drawing.Point(382, 113)
        ProjStartDtLabel.Name = "ProjStartDtLabel"
        ProjStartDtLabel.Size = New System.Drawing.Size(46, 13)
        ProjStartDtLabel.TabIndex = 26
        ProjStartDtLabel.Text = "Start Dt:"
        '
        'ProjStatusLabel
        '
        ProjStatusLabel.AutoSize = True
        ProjStatusLabel.Location = New System.Drawing.Point(388, 42)
        ProjStatusLabel.Name = "ProjStatusLabel"
        ProjStatusLabel.Size = New System.Drawing.Size(40, 13)
        ProjStatusLabel.TabIndex = 24
        ProjStatusLabel.Text = "Status:"
        '
        'ProjDescLabel
        '
        ProjDescLabel.AutoSize = True
        ProjDescLabel.Location = New System.Drawing.Point(31, 113)
        ProjDescLabel.Name = "ProjDescLabel"
        ProjDescLabel.Size = New System.Drawing.Size(35, 13)
        ProjDescLabel.TabIndex = 20
        ProjDescLabel.Text = "Desc:"
        '
        'ProjIdLabel
        '
        ProjIdLabel.AutoSize = True
        ProjIdLabel.Location = New System.Drawing.Point(50, 42)
        ProjIdLabel.Name = "ProjIdLabel"
        ProjIdLabel.Size = New System.Drawing.Size(19, 13)
        ProjIdLabel.TabIndex = 18
        ProjIdLabel.Text = "Id:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(388, 69)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(41, 13)
        Label1.TabIndex = 38
        Label1.Text = "Priority:"
        '
        'lbNotes
        '
        Me.lbNotes.AutoSize = True
        Me.lbNotes.Location = New System.Drawing.Point(27, 193)
        Me.lbNotes.Name = "lbNotes"
        Me.lbNotes.Size = New System.Drawing.Size(38, 13)
        Me.lbNotes.TabIndex = 33
        Me.lbNotes.Text = "Notes:"
        '
        'TaskNotesTextbox
        '
        Me.TaskNotesTextbox.AcceptsReturn = True
        Me.TaskNotesTextbox.AcceptsTab = True
        Me.TaskNotesTextbox.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TaskNotesTextbox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StudyTasksBindingSource, "TaskNotes", True))
        Me.TaskNotesTextbox.Location = New System.Drawing.Point(77, 193)
        Me.TaskNotesTextbox.MaxLength = 4000
        Me.TaskNotesTextbox.Multiline = True
        Me.TaskNotesTextbox.Name = "TaskNotesTextbox"
        Me.TaskNotesTextbox.Size = New System.Drawing.Size(465, 85)
        Me.TaskNotesTextbox.TabIndex = 32
        '
        'StudyTasksBindingSource
        '
        Me.StudyTasksBindingSource.DataMember = "StudyTasks"
        Me.StudyTasksBindingSource.DataSource = Me.MyBibleStudyDataDataSet
        '
        'MyBibleStudyDataDataSet
        '
        Me.MyBibleStudyDataDataSet.DataSetName = "myBibleStudyDataDataSet"
        Me.MyBibleStudyDataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TaskNameTextBox
        '
        Me.TaskNameTextBox.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TaskNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StudyTasksBindingSource, "TaskName", True))
        Me.TaskNameTextBox.Location = New System.Drawing.Point(77, 78)
        Me.TaskNameTextBox.MaxLength = 128
        Me.TaskNameTextBox.Name = "TaskNameTextBox"
        Me.TaskNameTextBox.Size = New System.Drawing.Size(209, 20)
        Me.TaskNameTextBox.TabIndex = 31
        '
        'TaskEndDtDateTimePicker
        '
        Me.TaskEndDtDateTimePicker.CalendarMonthBackground = System.Drawing.SystemColors.GradientActiveCaption
        Me.TaskEndDtDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.StudyTasksBindingSource, "TaskEndDt", True))
        Me.TaskEndDtDateTimePicker.Location = New System.Drawing.Point(452, 151)
        Me.TaskEndDtDateTimePicker.Name = "TaskEndDtDateTimePicker"
        Me.TaskEndDtDateTimePicker.Size = New System.Drawing.Size(200, 20)
        Me.TaskEndDtDateTimePicker.TabIndex = 29
        '
        'TaskStartDtDateTimePicker
        '
        Me.TaskStartDtDateTimePicker.CalendarMonthBackground = System.Drawing.SystemColors.GradientActiveCaption
        Me.TaskStartDtDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.StudyTasksBindingSource, "TaskStartDt", True))
        Me.TaskStartDtDateTimePicker.Location = New System.Drawing.Point(452, 113)
        Me.TaskStartDtDateTimePicker.Name = "TaskStartDtDateTimePicker"
        Me.TaskStartDtDateTimePicker.Size = New System.Drawing.Size(200, 20)
        Me.TaskStartDtDateTimePicker.TabIndex = 27
        '
        'TaskDescTextBox
        '
        Me.TaskDescTextBox.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TaskDescTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StudyTasksBindingSource, "TaskDescr", True))
        Me.TaskDescTextBox.Location = New System.Drawing.Point(77, 113)
        Me.TaskDescTextBox.MaxLength = 512
        Me.TaskDescTextBox.Name = "TaskDescTextBox"
        Me.TaskDescTextBox.Size = New System.Drawing.Size(282, 20)
        Me.TaskDescTextBox.TabIndex = 21
        '
        'TaskIdTextBox
        '
        Me.TaskIdTextBox.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TaskIdTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StudyTasksBindingSource, "TaskId", True))
        Me.TaskIdTextBox.Location = New System.Drawing.Point(77, 39)
        Me.TaskIdTextBox.Name = "TaskIdTextBox"
        Me.TaskIdTextBox.Size = New System.Drawing.Size(100, 20)
        Me.TaskIdTextBox.TabIndex = 19
        '
        'StudyTasksTableAdapter
        '
        Me.StudyTasksTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.AppInfoTableAdapter = Nothing
        Me.TableAdapterManager.AppTableIdsTableAdapter = Nothing
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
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
        Me.TableAdapterManager.StudyTasksTableAdapter = Me.StudyTasksTableAdapter
        Me.TableAdapterManager.StudyTopicsTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'StudyTasksBindingNavigator
        '
        Me.StudyTasksBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.StudyTasksBindingNavigator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StudyTasksBindingNavigator.BindingSource = Me.StudyTasksBindingSource
        Me.StudyTasksBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.StudyTasksBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.StudyTasksBindingNavigator.Dock = System.Windows.Forms.DockStyle.None
        Me.StudyTasksBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.StudyTasksBindingNavigatorSaveItem})
        Me.StudyTasksBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.StudyTasksBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.StudyTasksBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.StudyTasksBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.StudyTasksBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.StudyTasksBindingNavigator.Name = "StudyTasksBindingNavigator"
        Me.StudyTasksBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.StudyTasksBindingNavigator.Size = New System.Drawing.Size(278, 25)
        Me.StudyTasksBindingNavigator.TabIndex = 34
        Me.StudyTasksBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'StudyTasksBindingNavigatorSaveItem
        '
        Me.StudyTasksBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StudyTasksBindingNavigatorSaveItem.Image = CType(resources.GetObject("StudyTasksBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.StudyTasksBindingNavigatorSaveItem.Name = "StudyTasksBindingNavigatorSaveItem"
        Me.StudyTasksBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.StudyTasksBindingNavigatorSaveItem.Text = "Save Data"
        '
        'TaskStatusComboBox
        '
        Me.TaskStatusComboBox.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TaskStatusComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StudyTasksBindingSource, "TaskStatus", True))
        Me.TaskStatusComboBox.FormattingEnabled = True
        Me.TaskStatusComboBox.Items.AddRange(New Object() {"Active", "Completed", "Deferred", "Not Started"})
        Me.TaskStatusComboBox.Location = New System.Drawing.Point(443, 42)
        Me.TaskStatusComboBox.Name = "TaskStatusComboBox"
        Me.TaskStatusComboBox.Size = New System.Drawing.Size(124, 21)
        Me.TaskStatusComboBox.TabIndex = 35
        '
        'butOk
        '
        Me.butOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOk.Location = New System.Drawing.Point(635, 12)
        Me.butOk.Name = "butOk"
        Me.butOk.Size = New System.Drawing.Size(51, 26)
        Me.butOk.TabIndex = 36
        Me.butOk.Text = "Ok"
        Me.butOk.UseVisualStyleBackColor = True
        '
        'butCancel
        '
        Me.butCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butCancel.Location = New System.Drawing.Point(635, 56)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(51, 26)
        Me.butCancel.TabIndex = 37
        Me.butCancel.Text = "Cancel"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'TaskPriorityComboBox
        '
        Me.TaskPriorityComboBox.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TaskPriorityComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StudyTasksBindingSource, "TaskPriority", True))
        Me.TaskPriorityComboBox.FormattingEnabled = True
        Me.TaskPriorityComboBox.Items.AddRange(New Object() {"High", "Medium", "Low"})
        Me.TaskPriorityComboBox.Location = New System.Drawing.Point(443, 69)
        Me.TaskPriorityComboBox.Name = "TaskPriorityComboBox"
        Me.TaskPriorityComboBox.Size = New System.Drawing.Size(124, 21)
        Me.TaskPriorityComboBox.TabIndex = 39
        '
        'rtbTaskNotes
        '
        Me.rtbTaskNotes.AcceptsTab = True
        Me.rtbTaskNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbTaskNotes.Location = New System.Drawing.Point(85, 201)
        Me.rtbTaskNotes.Name = "rtbTaskNotes"
        Me.rtbTaskNotes.Size = New System.Drawing.Size(567, 96)
        Me.rtbTaskNotes.TabIndex = 40
        Me.rtbTaskNotes.Text = ""
        Me.rtbTaskNotes.Visible = False
        '
        'tsTaskNotes
        '
        Me.tsTaskNotes.AutoSize = False
        Me.tsTaskNotes.Dock = System.Windows.Forms.DockStyle.None
        Me.tsTaskNotes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbFont, Me.ToolStripSeparator3, Me.tsbForeColor, Me.ToolStripSeparator4, Me.tsbToggleBulletList, Me.ToolStripSeparator1, Me.tsbUndoEdit})
        Me.tsTaskNotes.Location = New System.Drawing.Point(405, 181)
        Me.tsTaskNotes.Name = "tsTaskNotes"
        Me.tsTaskNotes.Size = New System.Drawing.Size(247, 25)
        Me.tsTaskNotes.TabIndex = 43
        Me.tsTaskNotes.Text = "ToolStrip1"
        Me.tsTaskNotes.Visible = False
        '
        'tsbFont
        '
        Me.tsbFont.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFont.Image = My.Resources.Resources.FontDialogHS
        Me.tsbFont.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFont.Name = "tsbFont"
        Me.tsbFont.Size = New System.Drawing.Size(23, 22)
        Me.tsbFont.Text = "ToolStripButton1"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tsbForeColor
        '
        Me.tsbForeColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbForeColor.Image = My.Resources.Resources.Forecolor
        Me.tsbForeColor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbForeColor.Name = "tsbForeColor"
        Me.tsbForeColor.Size = New System.Drawing.Size(23, 22)
        Me.tsbForeColor.Text = "ToolStripButton1"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'tsbToggleBulletList
        '
        Me.tsbToggleBulletList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbToggleBulletList.Image = My.Resources.Resources.List_BulletsHS
        Me.tsbToggleBulletList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbToggleBulletList.Name = "tsbToggleBulletList"
        Me.tsbToggleBulletList.Size = New System.Drawing.Size(23, 22)
        Me.tsbToggleBulletList.Text = "ToolStripButton1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbUndoEdit
        '
        Me.tsbUndoEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbUndoEdit.Image = My.Resources.Resources.Edit_UndoHS
        Me.tsbUndoEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbUndoEdit.Name = "tsbUndoEdit"
        Me.tsbUndoEdit.Size = New System.Drawing.Size(23, 22)
        Me.tsbUndoEdit.Text = "ToolStripButton1"
        '
        'frmTaskFormView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(716, 306)
        Me.ControlBox = False
        Me.Controls.Add(Me.tsTaskNotes)
        Me.Controls.Add(Me.rtbTaskNotes)
        Me.Controls.Add(Me.TaskPriorityComboBox)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.TaskStatusComboBox)
        Me.Controls.Add(Me.StudyTasksBindingNavigator)
        Me.Controls.Add(Me.lbNotes)
        Me.Controls.Add(Me.TaskNotesTextbox)
        Me.Controls.Add(ProjNameLabel)
        Me.Controls.Add(Me.TaskNameTextBox)
        Me.Controls.Add(ProjEndDtLabel)
        Me.Controls.Add(Me.TaskEndDtDateTimePicker)
        Me.Controls.Add(ProjStartDtLabel)
        Me.Controls.Add(Me.TaskStartDtDateTimePicker)
        Me.Controls.Add(ProjStatusLabel)
        Me.Controls.Add(ProjDescLabel)
        Me.Controls.Add(Me.TaskDescTextBox)
        Me.Controls.Add(ProjIdLabel)
        Me.Controls.Add(Me.TaskIdTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmTaskFormView"
        Me.Text = "frmTaskFormView"
        CType(Me.StudyTasksBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MyBibleStudyDataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudyTasksBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StudyTasksBindingNavigator.ResumeLayout(False)
        Me.StudyTasksBindingNavigator.PerformLayout()
        Me.tsTaskNotes.ResumeLayout(False)
        Me.tsTaskNotes.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbNotes As System.Windows.Forms.Label
    Friend WithEvents TaskNotesTextbox As System.Windows.Forms.TextBox
    Friend WithEvents TaskNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TaskEndDtDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents TaskStartDtDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents TaskDescTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TaskIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MyBibleStudyDataDataSet As myBibleInfoMgr.myBibleStudyDataDataSet
    Friend WithEvents StudyTasksBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StudyTasksTableAdapter As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyTasksTableAdapter
    Friend WithEvents TableAdapterManager As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.TableAdapterManager
    Friend WithEvents StudyTasksBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StudyTasksBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents TaskStatusComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents TaskPriorityComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents rtbTaskNotes As System.Windows.Forms.RichTextBox
    Friend WithEvents tsTaskNotes As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbFont As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbForeColor As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbToggleBulletList As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbUndoEdit As System.Windows.Forms.ToolStripButton
End Class
