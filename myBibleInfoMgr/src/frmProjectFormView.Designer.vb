<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProjectFormView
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
        Dim ProjIdLabel As System.Windows.Forms.Label
        Dim ProjDescLabel As System.Windows.Forms.Label
        Dim ProjObjectiveLabel As System.Windows.Forms.Label
        Dim ProjStatusLabel As System.Windows.Forms.Label
        Dim ProjStartDtLabel As System.Windows.Forms.Label
        Dim ProjEndDtLabel As System.Windows.Forms.Label
        Dim ProjNameLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProjectFormView))
        Me.MyBibleStudyDataDataSet = New myBibleInfoMgr.myBibleStudyDataDataSet()
        Me.StudyProjsBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.StudyProjsBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.ProjIdTextBox = New System.Windows.Forms.TextBox()
        Me.StudyProjsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProjDescTextBox = New System.Windows.Forms.TextBox()
        Me.ProjObjectiveTextBox = New System.Windows.Forms.TextBox()
        Me.ProjStartDtDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.ProjEndDtDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.ProjNameTextBox = New System.Windows.Forms.TextBox()
        Me.ProjNotesTextbox = New System.Windows.Forms.TextBox()
        Me.lbNotes = New System.Windows.Forms.Label()
        Me.ProjStatusComboBox = New System.Windows.Forms.ComboBox()
        Me.butOk = New System.Windows.Forms.Button()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.ProjPriorityComboBox = New System.Windows.Forms.ComboBox()
        Me.TableAdapterManager1 = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.TableAdapterManager()
        Me.StudyProjsTableAdapter = New myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyProjsTableAdapter()
        Me.rtbProjNotes = New System.Windows.Forms.RichTextBox()
        Me.tsProjNotes = New System.Windows.Forms.ToolStrip()
        Me.tsbFont = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbForeColor = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbToggleBulletList = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbUndoEdit = New System.Windows.Forms.ToolStripButton()
        ProjIdLabel = New System.Windows.Forms.Label()
        ProjDescLabel = New System.Windows.Forms.Label()
        ProjObjectiveLabel = New System.Windows.Forms.Label()
        ProjStatusLabel = New System.Windows.Forms.Label()
        ProjStartDtLabel = New System.Windows.Forms.Label()
        ProjEndDtLabel = New System.Windows.Forms.Label()
        ProjNameLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        CType(Me.MyBibleStudyDataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudyProjsBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StudyProjsBindingNavigator.SuspendLayout()
        CType(Me.StudyProjsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsProjNotes.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProjIdLabel
        '
        ProjIdLabel.AutoSize = True
        ProjIdLabel.Location = New System.Drawing.Point(48, 36)
        ProjIdLabel.Name = "ProjIdLabel"
        ProjIdLabel.Size = New System.Drawing.Size(19, 13)
        ProjIdLabel.TabIndex = 1
        ProjIdLabel.Text = "Id:"
        '
        'ProjDescLabel
        '
        ProjDescLabel.AutoSize = True
        ProjDescLabel.Location = New System.Drawing.Point(29, 102)
        ProjDescLabel.Name = "ProjDescLabel"
        ProjDescLabel.Size = New System.Drawing.Size(35, 13)
        ProjDescLabel.TabIndex = 3
        ProjDescLabel.Text = "Desc:"
        '
        'ProjObjectiveLabel
        '
        ProjObjectiveLabel.AutoSize = True
        ProjObjectiveLabel.Location = New System.Drawing.Point(9, 137)
        ProjObjectiveLabel.Name = "ProjObjectiveLabel"
        ProjObjectiveLabel.Size = New System.Drawing.Size(55, 13)
        ProjObjectiveLabel.TabIndex = 5
        ProjObjectiveLabel.Text = "Objective:"
        '
        'ProjStatusLabel
        '
        ProjStatusLabel.AutoSize = True
        ProjStatusLabel.Location = New System.Drawing.Point(388, 36)
        ProjStatusLabel.Name = "ProjStatusLabel"
        ProjStatusLabel.Size = New System.Drawing.Size(40, 13)
        ProjStatusLabel.TabIndex = 7
        ProjStatusLabel.Text = "Status:"
        '
        'ProjStartDtLabel
        '
        ProjStartDtLabel.AutoSize = True
        ProjStartDtLabel.Location = New System.Drawing.Point(380, 102)
        ProjStartDtLabel.Name = "ProjStartDtLabel"
        ProjStartDtLabel.Size = New System.Drawing.Size(46, 13)
        ProjStartDtLabel.TabIndex = 9
        ProjStartDtLabel.Text = "Start Dt:"
        '
        'ProjEndDtLabel
        '
        ProjEndDtLabel.AutoSize = True
        ProjEndDtLabel.Location = New System.Drawing.Point(383, 140)
        ProjEndDtLabel.Name = "ProjEndDtLabel"
        ProjEndDtLabel.Size = New System.Drawing.Size(43, 13)
        ProjEndDtLabel.TabIndex = 11
        ProjEndDtLabel.Text = "End Dt:"
        '
        'ProjNameLabel
        '
        ProjNameLabel.AutoSize = True
        ProjNameLabel.Location = New System.Drawing.Point(29, 70)
        ProjNameLabel.Name = "ProjNameLabel"
        ProjNameLabel.Size = New System.Drawing.Size(38, 13)
        ProjNameLabel.TabIndex = 13
        ProjNameLabel.Text = "Name:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(388, 67)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(41, 13)
        Label1.TabIndex = 39
        Label1.Text = "Priority:"
        '
        'MyBibleStudyDataDataSet
        '
        Me.MyBibleStudyDataDataSet.DataSetName = "myBibleStudyDataDataSet"
        Me.MyBibleStudyDataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'StudyProjsBindingNavigator
        '
        Me.StudyProjsBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.StudyProjsBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.StudyProjsBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.StudyProjsBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.StudyProjsBindingNavigatorSaveItem})
        Me.StudyProjsBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.StudyProjsBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.StudyProjsBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.StudyProjsBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.StudyProjsBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.StudyProjsBindingNavigator.Name = "StudyProjsBindingNavigator"
        Me.StudyProjsBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.StudyProjsBindingNavigator.Size = New System.Drawing.Size(720, 25)
        Me.StudyProjsBindingNavigator.TabIndex = 0
        Me.StudyProjsBindingNavigator.Text = "BindingNavigator1"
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
        'StudyProjsBindingNavigatorSaveItem
        '
        Me.StudyProjsBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StudyProjsBindingNavigatorSaveItem.Image = CType(resources.GetObject("StudyProjsBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.StudyProjsBindingNavigatorSaveItem.Name = "StudyProjsBindingNavigatorSaveItem"
        Me.StudyProjsBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.StudyProjsBindingNavigatorSaveItem.Text = "Save Data"
        '
        'ProjIdTextBox
        '
        Me.ProjIdTextBox.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ProjIdTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StudyProjsBindingSource, "ProjId", True))
        Me.ProjIdTextBox.Location = New System.Drawing.Point(75, 33)
        Me.ProjIdTextBox.Name = "ProjIdTextBox"
        Me.ProjIdTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ProjIdTextBox.TabIndex = 2
        '
        'StudyProjsBindingSource
        '
        Me.StudyProjsBindingSource.DataMember = "StudyProjs"
        Me.StudyProjsBindingSource.DataSource = Me.MyBibleStudyDataDataSet
        '
        'ProjDescTextBox
        '
        Me.ProjDescTextBox.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ProjDescTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StudyProjsBindingSource, "ProjDesc", True))
        Me.ProjDescTextBox.Location = New System.Drawing.Point(75, 102)
        Me.ProjDescTextBox.MaxLength = 512
        Me.ProjDescTextBox.Name = "ProjDescTextBox"
        Me.ProjDescTextBox.Size = New System.Drawing.Size(282, 20)
        Me.ProjDescTextBox.TabIndex = 4
        '
        'ProjObjectiveTextBox
        '
        Me.ProjObjectiveTextBox.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ProjObjectiveTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StudyProjsBindingSource, "ProjObjective", True))
        Me.ProjObjectiveTextBox.Location = New System.Drawing.Point(75, 137)
        Me.ProjObjectiveTextBox.MaxLength = 1028
        Me.ProjObjectiveTextBox.Multiline = True
        Me.ProjObjectiveTextBox.Name = "ProjObjectiveTextBox"
        Me.ProjObjectiveTextBox.Size = New System.Drawing.Size(282, 51)
        Me.ProjObjectiveTextBox.TabIndex = 6
        '
        'ProjStartDtDateTimePicker
        '
        Me.ProjStartDtDateTimePicker.CalendarMonthBackground = System.Drawing.SystemColors.GradientActiveCaption
        Me.ProjStartDtDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.StudyProjsBindingSource, "ProjStartDt", True))
        Me.ProjStartDtDateTimePicker.Location = New System.Drawing.Point(450, 102)
        Me.ProjStartDtDateTimePicker.Name = "ProjStartDtDateTimePicker"
        Me.ProjStartDtDateTimePicker.Size = New System.Drawing.Size(200, 20)
        Me.ProjStartDtDateTimePicker.TabIndex = 10
        '
        'ProjEndDtDateTimePicker
        '
        Me.ProjEndDtDateTimePicker.CalendarMonthBackground = System.Drawing.SystemColors.GradientActiveCaption
        Me.ProjEndDtDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.StudyProjsBindingSource, "ProjEndDt", True))
        Me.ProjEndDtDateTimePicker.Location = New System.Drawing.Point(450, 140)
        Me.ProjEndDtDateTimePicker.Name = "ProjEndDtDateTimePicker"
        Me.ProjEndDtDateTimePicker.Size = New System.Drawing.Size(200, 20)
        Me.ProjEndDtDateTimePicker.TabIndex = 12
        '
        'ProjNameTextBox
        '
        Me.ProjNameTextBox.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ProjNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StudyProjsBindingSource, "ProjName", True))
        Me.ProjNameTextBox.Location = New System.Drawing.Point(75, 67)
        Me.ProjNameTextBox.MaxLength = 128
        Me.ProjNameTextBox.Name = "ProjNameTextBox"
        Me.ProjNameTextBox.Size = New System.Drawing.Size(209, 20)
        Me.ProjNameTextBox.TabIndex = 14
        '
        'ProjNotesTextbox
        '
        Me.ProjNotesTextbox.AcceptsReturn = True
        Me.ProjNotesTextbox.AcceptsTab = True
        Me.ProjNotesTextbox.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ProjNotesTextbox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StudyProjsBindingSource, "ProjNotes", True))
        Me.ProjNotesTextbox.Location = New System.Drawing.Point(75, 207)
        Me.ProjNotesTextbox.MaxLength = 4000
        Me.ProjNotesTextbox.Multiline = True
        Me.ProjNotesTextbox.Name = "ProjNotesTextbox"
        Me.ProjNotesTextbox.Size = New System.Drawing.Size(465, 85)
        Me.ProjNotesTextbox.TabIndex = 15
        '
        'lbNotes
        '
        Me.lbNotes.AutoSize = True
        Me.lbNotes.Location = New System.Drawing.Point(25, 207)
        Me.lbNotes.Name = "lbNotes"
        Me.lbNotes.Size = New System.Drawing.Size(38, 13)
        Me.lbNotes.TabIndex = 16
        Me.lbNotes.Text = "Notes:"
        '
        'ProjStatusComboBox
        '
        Me.ProjStatusComboBox.AutoCompleteCustomSource.AddRange(New String() {"Not Started", "In Progress", "Completed"})
        Me.ProjStatusComboBox.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ProjStatusComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StudyProjsBindingSource, "ProjStatus", True))
        Me.ProjStatusComboBox.FormattingEnabled = True
        Me.ProjStatusComboBox.Items.AddRange(New Object() {"Active", "Completed", "Deferred", "Not Started"})
        Me.ProjStatusComboBox.Location = New System.Drawing.Point(434, 36)
        Me.ProjStatusComboBox.Name = "ProjStatusComboBox"
        Me.ProjStatusComboBox.Size = New System.Drawing.Size(124, 21)
        Me.ProjStatusComboBox.TabIndex = 36
        '
        'butOk
        '
        Me.butOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOk.Location = New System.Drawing.Point(657, 31)
        Me.butOk.Name = "butOk"
        Me.butOk.Size = New System.Drawing.Size(50, 26)
        Me.butOk.TabIndex = 37
        Me.butOk.Text = "Ok"
        Me.butOk.UseVisualStyleBackColor = True
        '
        'butCancel
        '
        Me.butCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butCancel.Location = New System.Drawing.Point(657, 70)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(50, 26)
        Me.butCancel.TabIndex = 38
        Me.butCancel.Text = "Cancel"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'ProjPriorityComboBox
        '
        Me.ProjPriorityComboBox.AutoCompleteCustomSource.AddRange(New String() {"Not Started", "In Progress", "Completed"})
        Me.ProjPriorityComboBox.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ProjPriorityComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StudyProjsBindingSource, "ProjPriority", True))
        Me.ProjPriorityComboBox.FormattingEnabled = True
        Me.ProjPriorityComboBox.Items.AddRange(New Object() {"High", "Medium", "Low"})
        Me.ProjPriorityComboBox.Location = New System.Drawing.Point(434, 67)
        Me.ProjPriorityComboBox.Name = "ProjPriorityComboBox"
        Me.ProjPriorityComboBox.Size = New System.Drawing.Size(124, 21)
        Me.ProjPriorityComboBox.TabIndex = 40
        '
        'TableAdapterManager1
        '
        Me.TableAdapterManager1.AppInfoTableAdapter = Nothing
        Me.TableAdapterManager1.AppTableIdsTableAdapter = Nothing
        Me.TableAdapterManager1.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager1.DocBkmkIdsTableAdapter = Nothing
        Me.TableAdapterManager1.MembersTableAdapter = Nothing
        Me.TableAdapterManager1.ScheduleApptsTableAdapter = Nothing
        Me.TableAdapterManager1.StudyBkmksTableAdapter = Nothing
        Me.TableAdapterManager1.StudyDocLinksTableAdapter = Nothing
        Me.TableAdapterManager1.StudyDocsTableAdapter = Nothing
        Me.TableAdapterManager1.StudyProjsTableAdapter = Me.StudyProjsTableAdapter
        Me.TableAdapterManager1.StudySubTopicIdsTableAdapter = Nothing
        Me.TableAdapterManager1.StudySubtopicsTableAdapter = Nothing
        Me.TableAdapterManager1.StudyTaskIdsTableAdapter = Nothing
        Me.TableAdapterManager1.StudyTasksTableAdapter = Nothing
        Me.TableAdapterManager1.StudyTopicsTableAdapter = Nothing
        Me.TableAdapterManager1.UpdateOrder = myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'StudyProjsTableAdapter
        '
        Me.StudyProjsTableAdapter.ClearBeforeFill = True
        '
        'rtbProjNotes
        '
        Me.rtbProjNotes.AcceptsTab = True
        Me.rtbProjNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbProjNotes.Location = New System.Drawing.Point(84, 216)
        Me.rtbProjNotes.Name = "rtbProjNotes"
        Me.rtbProjNotes.Size = New System.Drawing.Size(566, 80)
        Me.rtbProjNotes.TabIndex = 41
        Me.rtbProjNotes.Text = ""
        Me.rtbProjNotes.Visible = False
        '
        'tsProjNotes
        '
        Me.tsProjNotes.AutoSize = False
        Me.tsProjNotes.Dock = System.Windows.Forms.DockStyle.None
        Me.tsProjNotes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbFont, Me.ToolStripSeparator3, Me.tsbForeColor, Me.ToolStripSeparator4, Me.tsbToggleBulletList, Me.ToolStripSeparator1, Me.tsbUndoEdit})
        Me.tsProjNotes.Location = New System.Drawing.Point(403, 195)
        Me.tsProjNotes.Name = "tsProjNotes"
        Me.tsProjNotes.Size = New System.Drawing.Size(247, 25)
        Me.tsProjNotes.TabIndex = 42
        Me.tsProjNotes.Text = "ToolStrip1"
        Me.tsProjNotes.Visible = False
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
        'frmProjectFormView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(720, 308)
        Me.ControlBox = False
        Me.Controls.Add(Me.tsProjNotes)
        Me.Controls.Add(Me.rtbProjNotes)
        Me.Controls.Add(Me.ProjPriorityComboBox)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.ProjStatusComboBox)
        Me.Controls.Add(Me.lbNotes)
        Me.Controls.Add(Me.ProjNotesTextbox)
        Me.Controls.Add(ProjNameLabel)
        Me.Controls.Add(Me.ProjNameTextBox)
        Me.Controls.Add(ProjEndDtLabel)
        Me.Controls.Add(Me.ProjEndDtDateTimePicker)
        Me.Controls.Add(ProjStartDtLabel)
        Me.Controls.Add(Me.ProjStartDtDateTimePicker)
        Me.Controls.Add(ProjStatusLabel)
        Me.Controls.Add(ProjObjectiveLabel)
        Me.Controls.Add(Me.ProjObjectiveTextBox)
        Me.Controls.Add(ProjDescLabel)
        Me.Controls.Add(Me.ProjDescTextBox)
        Me.Controls.Add(ProjIdLabel)
        Me.Controls.Add(Me.ProjIdTextBox)
        Me.Controls.Add(Me.StudyProjsBindingNavigator)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmProjectFormView"
        Me.Text = "Edit Project Details"
        CType(Me.MyBibleStudyDataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudyProjsBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StudyProjsBindingNavigator.ResumeLayout(False)
        Me.StudyProjsBindingNavigator.PerformLayout()
        CType(Me.StudyProjsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsProjNotes.ResumeLayout(False)
        Me.tsProjNotes.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyBibleStudyDataDataSet As myBibleInfoMgr.myBibleStudyDataDataSet
    Friend WithEvents StudyProjsBindingNavigator As System.Windows.Forms.BindingNavigator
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
    Friend WithEvents StudyProjsBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ProjIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProjDescTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProjObjectiveTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProjStartDtDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ProjEndDtDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ProjNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProjNotesTextbox As System.Windows.Forms.TextBox
    Friend WithEvents lbNotes As System.Windows.Forms.Label
    Friend WithEvents ProjStatusComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents ProjPriorityComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TableAdapterManager1 As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.TableAdapterManager
    Friend WithEvents StudyProjsTableAdapter As myBibleInfoMgr.myBibleStudyDataDataSetTableAdapters.StudyProjsTableAdapter
    Friend WithEvents StudyProjsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents rtbProjNotes As System.Windows.Forms.RichTextBox
    Friend WithEvents tsProjNotes As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbFont As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbForeColor As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbToggleBulletList As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbUndoEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
End Class
