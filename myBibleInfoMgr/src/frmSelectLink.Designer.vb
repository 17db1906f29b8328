<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectLink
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
        Me.StudyDocLinksDataGridView = New System.Windows.Forms.DataGridView()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.butOk = New System.Windows.Forms.Button()
        Me.DocName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DocDescr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BkmkName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BkmkDescr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DocId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BkmkId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.butDeleteLink = New System.Windows.Forms.Button()
        CType(Me.StudyDocLinksDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StudyDocLinksDataGridView
        '
        Me.StudyDocLinksDataGridView.AllowUserToAddRows = False
        Me.StudyDocLinksDataGridView.AllowUserToDeleteRows = False
        Me.StudyDocLinksDataGridView.AutoGenerateColumns = False
        Me.StudyDocLinksDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StudyDocLinksDataGridView.DataSource = Me.BindingSource1
        Me.StudyDocLinksDataGridView.Location = New System.Drawing.Point(12, 28)
        Me.StudyDocLinksDataGridView.Name = "StudyDocLinksDataGridView"
        Me.StudyDocLinksDataGridView.ReadOnly = True
        Me.StudyDocLinksDataGridView.Size = New System.Drawing.Size(693, 162)
        Me.StudyDocLinksDataGridView.TabIndex = 1
        '
        'butOk
        '
        Me.butOk.Location = New System.Drawing.Point(75, 196)
        Me.butOk.Name = "butOk"
        Me.butOk.Size = New System.Drawing.Size(139, 23)
        Me.butOk.TabIndex = 2
        Me.butOk.Text = "Open Selected Link"
        Me.butOk.UseVisualStyleBackColor = True
        '
        'DocName
        '
        Me.DocName.HeaderText = "Doc Name"
        Me.DocName.Name = "DocName"
        Me.DocName.ReadOnly = True
        Me.DocName.Width = 50
        '
        'DocDescr
        '
        Me.DocDescr.HeaderText = "Doc Descr"
        Me.DocDescr.Name = "DocDescr"
        Me.DocDescr.ReadOnly = True
        '
        'BkmkName
        '
        Me.BkmkName.HeaderText = "Bookmark Name"
        Me.BkmkName.Name = "BkmkName"
        Me.BkmkName.ReadOnly = True
        Me.BkmkName.Width = 80
        '
        'BkmkDescr
        '
        Me.BkmkDescr.HeaderText = "Bookmark Descr"
        Me.BkmkDescr.Name = "BkmkDescr"
        Me.BkmkDescr.ReadOnly = True
        '
        'DocId
        '
        Me.DocId.HeaderText = "DocId"
        Me.DocId.Name = "DocId"
        Me.DocId.ReadOnly = True
        Me.DocId.Visible = False
        '
        'BkmkId
        '
        Me.BkmkId.HeaderText = "BkmkId"
        Me.BkmkId.Name = "BkmkId"
        Me.BkmkId.ReadOnly = True
        Me.BkmkId.Visible = False
        '
        'butDeleteLink
        '
        Me.butDeleteLink.Location = New System.Drawing.Point(426, 196)
        Me.butDeleteLink.Name = "butDeleteLink"
        Me.butDeleteLink.Size = New System.Drawing.Size(139, 23)
        Me.butDeleteLink.TabIndex = 4
        Me.butDeleteLink.Text = "Delete Selected Link"
        Me.butDeleteLink.UseVisualStyleBackColor = True
        '
        'frmSelectLink
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 228)
        Me.Controls.Add(Me.butDeleteLink)
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.StudyDocLinksDataGridView)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmSelectLink"
        Me.Text = "Select Link to Execute"
        CType(Me.StudyDocLinksDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StudyDocLinksDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents DocName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocDescr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BkmkName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BookmarkDescr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BkmkId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BkmkDescr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents butDeleteLink As System.Windows.Forms.Button
End Class
