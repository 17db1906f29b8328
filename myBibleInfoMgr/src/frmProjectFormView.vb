''' <summary>
''' A form that edits one StudyProjs row chosen by the shared project id. Loading fills the dataset
''' for that id. When the app version level is above zero, loading also swaps the plain notes
''' textbox for a rich text box filled from the database. OK saves the bound edits through the table
''' adapter, then writes the rich-text notes with a separate parameterized UPDATE. Cancel discards
''' the edits and resets the id to -1. The id is Shared, so it must be set through StudyProjId
''' before the form loads.
''' </summary>
Public Class frmProjectFormView
    Private Shared lngProjId As Long
    Private Sub StudyProjsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StudyProjsBindingNavigatorSaveItem.Click
        Me.Validate()
        Me.StudyProjsBindingSource.EndEdit()
        Me.StudyProjsTableAdapter.Update(Me.MyBibleStudyDataDataSet)

    End Sub
    Private Sub frmProjectFormView_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    End Sub
    Private Sub frmProjectFormView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string has to be assigned before FillByProjId, because the fill uses this
        ' connection.
        StudyProjsTableAdapter.Connection.ConnectionString = clsAppInit.SqlConnectionString
        StudyProjsTableAdapter.FillByProjId(MyBibleStudyDataDataSet.StudyProjs, lngProjId)
        Me.ProjIdTextBox.ReadOnly = True
        Me.StudyProjsBindingNavigator.Hide()
        modFuncts.SetPreferences(Me)
        Me.Refresh()
        If clsAppInit.AppVersionLevel > 0 Then
            rtbProjNotes.Visible = True
            rtbProjNotes.Enabled = True
            tsProjNotes.Visible = True

            ' The notes are read back as an RTF string and assigned to Rtf, matching how
            ' butOk_Click saves them.
            rtbProjNotes.Rtf = dbLookup("[StudyProjs]", "[ProjNotes]", "[ProjId] = " & lngProjId.ToString)

            Me.ProjNotesTextbox.Visible = False
            Me.ProjNotesTextbox.Enabled = False
        End If
    End Sub

    Private Sub ProjStatusComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ProjStatusComboBox.SelectedIndexChanged

    End Sub

    Private Sub butCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click
        Me.StudyProjsBindingSource.CancelEdit()
        ' After a cancel, StudyProjId reads -1 instead of the id that was edited.
        lngProjId = -1
        Me.Close()
    End Sub

    Private Sub butOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOk.Click
        Me.Validate()
        Me.StudyProjsBindingSource.EndEdit()
        Me.StudyProjsTableAdapter.Update(Me.MyBibleStudyDataDataSet)
        If clsAppInit.AppVersionLevel > 0 Then
            ' This runs after the adapter update, so the RTF from rtbProjNotes is the last value
            ' written to ProjNotes.
            Dim sql As String = "UPDATE [StudyProjs] SET [ProjNotes] = @pNotes WHERE [ProjId] = @pProjId"

            'Delcare Parameters
            Dim p1 As New SqlServerCe.SqlCeParameter
            p1.ParameterName = "@pNotes"
            p1.Value = rtbProjNotes.Rtf
            ' NText lets the RTF markup exceed normal string column limits.
            p1.SqlDbType = SqlDbType.NText

            Dim p2 As New SqlServerCe.SqlCeParameter
            p2.ParameterName = "@pProjId"
            p2.Value = lngProjId

            'Create Update Command
            Dim _icmd As New SqlServerCe.SqlCeCommand
            _icmd.CommandText = sql
            _icmd.Parameters.Add(p1)
            _icmd.Parameters.Add(p2)
            ' Each save opens its own connection and closes it after the single statement.
            _icmd.Connection = New SqlServerCe.SqlCeConnection(clsAppInit.SqlConnectionString)
            _icmd.Connection.Open()

            _icmd.ExecuteNonQuery()
            _icmd.Connection.Close()
        End If
        Me.Close()
    End Sub

    Public Shared Property StudyProjId() As Long
        Get
            Return lngProjId
        End Get
        Set(ByVal value As Long)
            lngProjId = value
        End Set
    End Property

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub tsbFont_Click(sender As Object, e As EventArgs) Handles tsbFont.Click
        Dim fd1 As New FontDialog
        If fd1.ShowDialog() = DialogResult.OK Then
            rtbProjNotes.SelectionFont = fd1.Font
        End If
    End Sub

    Private Sub tsbForeColor_Click(sender As Object, e As EventArgs) Handles tsbForeColor.Click
        Dim cd1 As New ColorDialog
        cd1.Color = rtbProjNotes.SelectionColor
        ' The dialog result is ignored. On cancel, cd1.Color keeps the current selection color, so
        ' the assignment below changes nothing.
        cd1.ShowDialog()
        rtbProjNotes.SelectionColor = cd1.Color
    End Sub

    Private Sub tsbToggleBulletList_Click(sender As Object, e As EventArgs) Handles tsbToggleBulletList.Click
        ' This toggles bullets for every paragraph in the current selection.
        rtbProjNotes.SelectionBullet = Not rtbProjNotes.SelectionBullet
    End Sub

    Private Sub tsbUndoEdit_Click(sender As Object, e As EventArgs) Handles tsbUndoEdit.Click
        rtbProjNotes.Undo()
    End Sub
End Class
