<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewTasks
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmViewTasks))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ProjName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskDescr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskStartDt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskEndDt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Priority = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.TaskStatus = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.butViewTaskDetail = New System.Windows.Forms.Button()
        Me.lbSortButtons = New System.Windows.Forms.Label()
        Me.tbSortName = New System.Windows.Forms.TextBox()
        Me.butResort = New System.Windows.Forms.Button()
        Me.tbSortStartDt = New System.Windows.Forms.TextBox()
        Me.tbSortEndDt = New System.Windows.Forms.TextBox()
        Me.tbSortPriority = New System.Windows.Forms.TextBox()
        Me.tbSortStatus = New System.Windows.Forms.TextBox()
        Me.tbSortProjName = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProjName, Me.TaskName, Me.TaskDescr, Me.TaskStartDt, Me.TaskEndDt, Me.Priority, Me.TaskStatus})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(12, 72)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(751, 247)
        Me.DataGridView1.TabIndex = 0
        '
        'ProjName
        '
        Me.ProjName.DataPropertyName = "ProjName"
        Me.ProjName.HeaderText = "Project Name"
        Me.ProjName.MaxInputLength = 100
        Me.ProjName.Name = "ProjName"
        Me.ProjName.ReadOnly = True
        '
        'TaskName
        '
        Me.TaskName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.TaskName.DataPropertyName = "TaskName"
        Me.TaskName.HeaderText = "Task Name"
        Me.TaskName.MaxInputLength = 100
        Me.TaskName.Name = "TaskName"
        Me.TaskName.Width = 150
        '
        'TaskDescr
        '
        Me.TaskDescr.DataPropertyName = "TaskDescr"
        Me.TaskDescr.FillWeight = 200.0!
        Me.TaskDescr.HeaderText = "Task Description"
        Me.TaskDescr.Name = "TaskDescr"
        Me.TaskDescr.Width = 200
        '
        'TaskStartDt
        '
        Me.TaskStartDt.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.TaskStartDt.DataPropertyName = "TaskStartDt"
        Me.TaskStartDt.HeaderText = "Start Dt"
        Me.TaskStartDt.Name = "TaskStartDt"
        Me.TaskStartDt.Width = 63
        '
        'TaskEndDt
        '
        Me.TaskEndDt.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.TaskEndDt.DataPropertyName = "TaskEndDt"
        Me.TaskEndDt.HeaderText = "End Dt"
        Me.TaskEndDt.Name = "TaskEndDt"
        Me.TaskEndDt.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TaskEndDt.Width = 51
        '
        'Priority
        '
        Me.Priority.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.Priority.DataPropertyName = "TaskPriority"
        Me.Priority.HeaderText = "Priority"
        Me.Priority.Items.AddRange(New Object() {"High", "Medium", "Low"})
        Me.Priority.MinimumWidth = 50
        Me.Priority.Name = "Priority"
        Me.Priority.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Priority.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Priority.Width = 63
        '
        'TaskStatus
        '
        Me.TaskStatus.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.TaskStatus.DataPropertyName = "TaskStatus"
        Me.TaskStatus.HeaderText = "Status"
        Me.TaskStatus.Items.AddRange(New Object() {"Completed", "Deferred", "Active", "Not Started"})
        Me.TaskStatus.Name = "TaskStatus"
        Me.TaskStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TaskStatus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.TaskStatus.Width = 62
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
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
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
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2})
        Me.BindingNavigator1.Location = New System.Drawing.Point(12, 322)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.Size = New System.Drawing.Size(209, 25)
        Me.BindingNavigator1.TabIndex = 1
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'butViewTaskDetail
        '
        Me.butViewTaskDetail.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.butViewTaskDetail.Location = New System.Drawing.Point(662, 12)
        Me.butViewTaskDetail.Name = "butViewTaskDetail"
        Me.butViewTaskDetail.Size = New System.Drawing.Size(101, 23)
        Me.butViewTaskDetail.TabIndex = 2
        Me.butViewTaskDetail.Text = "ViewTask Detail"
        Me.butViewTaskDetail.UseVisualStyleBackColor = True
        '
        'lbSortButtons
        '
        Me.lbSortButtons.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbSortButtons.AutoSize = True
        Me.lbSortButtons.Location = New System.Drawing.Point(12, 46)
        Me.lbSortButtons.Name = "lbSortButtons"
        Me.lbSortButtons.Size = New System.Drawing.Size(92, 13)
        Me.lbSortButtons.TabIndex = 3
        Me.lbSortButtons.Text = "Assign Sort Order "
        '
        'tbSortName
        '
        Me.tbSortName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.tbSortName.Location = New System.Drawing.Point(185, 46)
        Me.tbSortName.Name = "tbSortName"
        Me.tbSortName.Size = New System.Drawing.Size(27, 20)
        Me.tbSortName.TabIndex = 4
        Me.tbSortName.Text = "2"
        '
        'butResort
        '
        Me.butResort.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.butResort.Location = New System.Drawing.Point(15, 12)
        Me.butResort.Name = "butResort"
        Me.butResort.Size = New System.Drawing.Size(89, 23)
        Me.butResort.TabIndex = 9
        Me.butResort.Text = "Resort List"
        Me.butResort.UseVisualStyleBackColor = True
        '
        'tbSortStartDt
        '
        Me.tbSortStartDt.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.tbSortStartDt.Location = New System.Drawing.Point(513, 46)
        Me.tbSortStartDt.Name = "tbSortStartDt"
        Me.tbSortStartDt.Size = New System.Drawing.Size(27, 20)
        Me.tbSortStartDt.TabIndex = 10
        Me.tbSortStartDt.Text = "0"
        '
        'tbSortEndDt
        '
        Me.tbSortEndDt.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.tbSortEndDt.Location = New System.Drawing.Point(576, 46)
        Me.tbSortEndDt.Name = "tbSortEndDt"
        Me.tbSortEndDt.Size = New System.Drawing.Size(27, 20)
        Me.tbSortEndDt.TabIndex = 11
        Me.tbSortEndDt.Text = "0"
        '
        'tbSortPriority
        '
        Me.tbSortPriority.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.tbSortPriority.Location = New System.Drawing.Point(640, 46)
        Me.tbSortPriority.Name = "tbSortPriority"
        Me.tbSortPriority.Size = New System.Drawing.Size(27, 20)
        Me.tbSortPriority.TabIndex = 12
        Me.tbSortPriority.Text = "0"
        '
        'tbSortStatus
        '
        Me.tbSortStatus.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.tbSortStatus.Location = New System.Drawing.Point(700, 46)
        Me.tbSortStatus.Name = "tbSortStatus"
        Me.tbSortStatus.Size = New System.Drawing.Size(27, 20)
        Me.tbSortStatus.TabIndex = 13
        Me.tbSortStatus.Text = "0"
        '
        'tbSortProjName
        '
        Me.tbSortProjName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.tbSortProjName.Location = New System.Drawing.Point(110, 46)
        Me.tbSortProjName.Name = "tbSortProjName"
        Me.tbSortProjName.Size = New System.Drawing.Size(27, 20)
        Me.tbSortProjName.TabIndex = 14
        Me.tbSortProjName.Text = "1"
        '
        'frmViewTasks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(775, 375)
        Me.Controls.Add(Me.tbSortProjName)
        Me.Controls.Add(Me.tbSortStatus)
        Me.Controls.Add(Me.tbSortPriority)
        Me.Controls.Add(Me.tbSortEndDt)
        Me.Controls.Add(Me.tbSortStartDt)
        Me.Controls.Add(Me.butResort)
        Me.Controls.Add(Me.tbSortName)
        Me.Controls.Add(Me.lbSortButtons)
        Me.Controls.Add(Me.butViewTaskDetail)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.DataGridView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmViewTasks"
        Me.Text = "View/Edit Tasks"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents butViewTaskDetail As System.Windows.Forms.Button
    Friend WithEvents lbSortButtons As System.Windows.Forms.Label
    Friend WithEvents tbSortName As System.Windows.Forms.TextBox
    Friend WithEvents butResort As System.Windows.Forms.Button
    Friend WithEvents tbSortStartDt As System.Windows.Forms.TextBox
    Friend WithEvents tbSortEndDt As System.Windows.Forms.TextBox
    Friend WithEvents tbSortPriority As System.Windows.Forms.TextBox
    Friend WithEvents tbSortStatus As System.Windows.Forms.TextBox
    Friend WithEvents tbSortProjName As System.Windows.Forms.TextBox
    Friend WithEvents ProjName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskDescr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskStartDt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskEndDt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Priority As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents TaskStatus As System.Windows.Forms.DataGridViewComboBoxColumn
End Class
