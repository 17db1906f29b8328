''' <summary>
''' Shows a menu of numbered options and closes only when one of ValidOptions is typed in
''' tbSelection; the caller reads tbSelection.Text.
''' </summary>
Public Class frmMenuBox
    Private aintValidOptions() As Integer = {}

    Public Property ValidOptions() As Integer()
        Get
            Return aintValidOptions
        End Get
        Set(ByVal value As Integer())
            aintValidOptions = value
        End Set
    End Property

    Private Sub butOk_Click(sender As System.Object, e As System.EventArgs) Handles butOk.Click
        If IsNumeric(tbSelection.Text) AndAlso aintValidOptions.Contains(CInt(tbSelection.Text)) Then
            Me.Close()
        Else
            MsgBox("Select one of the options.", MsgBoxStyle.Information)
            tbSelection.Focus()
        End If
    End Sub
End Class
