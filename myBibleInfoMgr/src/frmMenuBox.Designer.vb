<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuBox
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
        Me.tbInformation = New System.Windows.Forms.TextBox()
        Me.tbMenu = New System.Windows.Forms.TextBox()
        Me.lbSelection = New System.Windows.Forms.Label()
        Me.tbSelection = New System.Windows.Forms.TextBox()
        Me.butOk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'tbInformation
        '
        Me.tbInformation.Location = New System.Drawing.Point(12, 12)
        Me.tbInformation.Multiline = True
        Me.tbInformation.Name = "tbInformation"
        Me.tbInformation.ReadOnly = True
        Me.tbInformation.Size = New System.Drawing.Size(300, 40)
        Me.tbInformation.TabIndex = 3
        Me.tbInformation.TabStop = False
        '
        'tbMenu
        '
        Me.tbMenu.Location = New System.Drawing.Point(12, 58)
        Me.tbMenu.Multiline = True
        Me.tbMenu.Name = "tbMenu"
        Me.tbMenu.ReadOnly = True
        Me.tbMenu.Size = New System.Drawing.Size(300, 90)
        Me.tbMenu.TabIndex = 4
        Me.tbMenu.TabStop = False
        '
        'lbSelection
        '
        Me.lbSelection.AutoSize = True
        Me.lbSelection.Location = New System.Drawing.Point(12, 160)
        Me.lbSelection.Name = "lbSelection"
        Me.lbSelection.Size = New System.Drawing.Size(38, 13)
        Me.lbSelection.TabIndex = 2
        Me.lbSelection.Text = "Option"
        '
        'tbSelection
        '
        Me.tbSelection.Location = New System.Drawing.Point(60, 157)
        Me.tbSelection.MaxLength = 3
        Me.tbSelection.Name = "tbSelection"
        Me.tbSelection.Size = New System.Drawing.Size(40, 20)
        Me.tbSelection.TabIndex = 0
        '
        'butOk
        '
        Me.butOk.Location = New System.Drawing.Point(263, 155)
        Me.butOk.Name = "butOk"
        Me.butOk.Size = New System.Drawing.Size(49, 23)
        Me.butOk.TabIndex = 1
        Me.butOk.Text = "Ok"
        Me.butOk.UseVisualStyleBackColor = True
        '
        'frmMenuBox
        '
        Me.AcceptButton = Me.butOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 190)
        Me.ControlBox = False
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.tbSelection)
        Me.Controls.Add(Me.lbSelection)
        Me.Controls.Add(Me.tbMenu)
        Me.Controls.Add(Me.tbInformation)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmMenuBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Option"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbInformation As System.Windows.Forms.TextBox
    Friend WithEvents tbMenu As System.Windows.Forms.TextBox
    Friend WithEvents lbSelection As System.Windows.Forms.Label
    Friend WithEvents tbSelection As System.Windows.Forms.TextBox
    Friend WithEvents butOk As System.Windows.Forms.Button
End Class
