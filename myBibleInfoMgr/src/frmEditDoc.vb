''' <summary>
''' The main window: the documents the member may see and the bookmarks of the selected one, with
''' the commands that open the other dialogs on them.
''' </summary>
Public Class frmEditDoc
    Private Shared strStudyDocName As String = ""

    ''' <summary>
    ''' "Topic\DocName" of the selected document; an MBIM document's starts with "MBIM".
    ''' </summary>
    Public Shared Property StudyDocName() As String
        Get
            Return strStudyDocName
        End Get
        Set(ByVal value As String)
            strStudyDocName = value
        End Set
    End Property

    Private Sub frmEditDoc_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.StudyTopicsTableAdapter.Connection.ConnectionString = clsAppInit.SqlConnectionString
        Me.StudyDocsTableAdapter.Connection.ConnectionString = clsAppInit.SqlConnectionString
        Me.StudyBkmksTableAdapter.Connection.ConnectionString = clsAppInit.SqlConnectionString
        ' Only a member with full rights sees every member's documents.
        If clsAppInit.MemberRights <> 1 Then
            Me.StudyDocsBindingSource.Filter = "[MemberId] = " & clsAppInit.MemberId.ToString
        End If
        SetPreferences(Me)
        FillDocs(0)
    End Sub

    ''' <summary>
    ''' Refills the documents and their bookmarks and selects the document of that id.
    ''' </summary>
    Private Sub FillDocs(ByVal lngDocId As Int64)
        Me.StudyTopicsTableAdapter.Fill(Me.MyBibleStudyDataDataSet.StudyTopics)
        Me.StudyBkmksTableAdapter.Fill(Me.MyBibleStudyDataDataSet.StudyBkmks)
        Me.StudyDocsTableAdapter.Fill(Me.MyBibleStudyDataDataSet.StudyDocs)
        Me.StudyDocsBindingSource.Position = Me.StudyDocsBindingSource.Find("DocId", lngDocId)
        StudyDocsBindingSource_CurrentChanged(Me, EventArgs.Empty)
    End Sub

    Private Sub StudyDocsBindingSource_CurrentChanged(sender As Object, e As System.EventArgs) Handles StudyDocsBindingSource.CurrentChanged
        Dim drDoc As DataRowView = Me.StudyDocsBindingSource.Current
        Dim drTopics() As DataRow

        If drDoc Is Nothing Then
            strStudyDocName = ""
            Me.StudyBkmksBindingSource.Filter = "[DocId] = -1"
            Exit Sub
        End If
        drTopics = Me.MyBibleStudyDataDataSet.StudyTopics.Select("[TopicId] = " & drDoc("TopicId").ToString)
        strStudyDocName = If(drTopics.Length > 0, drTopics(0)("TopicTitle"), "NONE") & "\" & drDoc("DocName")
        Me.StudyBkmksBindingSource.Filter = "[DocId] = " & drDoc("DocId").ToString
    End Sub

    Private Sub butNewDoc_Click(sender As System.Object, e As System.EventArgs) Handles butNewDoc.Click
        ShowDefineNewDoc(0, "")
    End Sub

    Private Sub butDocSpecs_Click(sender As System.Object, e As System.EventArgs) Handles butDocSpecs.Click
        If Me.StudyDocsBindingSource.Current Is Nothing Then
            Exit Sub
        End If
        ShowDefineNewDoc(Me.StudyDocsBindingSource.Current("DocId"), strStudyDocName)
    End Sub

    ''' <summary>
    ''' Shows the document specs dialog; when it was not cancelled, the list is refilled and the
    ''' document it reports is selected.
    ''' </summary>
    Private Sub ShowDefineNewDoc(ByVal lngDocId As Int64, ByVal strDocName As String)
        frmDefineNewDoc.StudyDocId = lngDocId
        frmDefineNewDoc.StudyDocName = strDocName
        frmDefineNewDoc.StudyDocNameReadonly = False
        clsAppInit.LastFormProcessResult = 0
        frmDefineNewDoc.ShowDialog()
        frmDefineNewDoc.Dispose()
        If clsAppInit.LastFormProcessResult = DialogResult.OK Then
            FillDocs(clsAppInit.EditDocId)
        End If
    End Sub

    Private Sub butDefineBkmk_Click(sender As System.Object, e As System.EventArgs) Handles butDefineBkmk.Click
        Dim drBkmk As DataRowView = Me.StudyBkmksBindingSource.Current
        If drBkmk Is Nothing Then
            Exit Sub
        End If
        frmDefineBkmk.StudyDocId = drBkmk("DocId")
        frmDefineBkmk.StudyBkmkId = drBkmk("BkmkId")
        frmDefineBkmk.StudyBkmkName = drBkmk("BkmkName")
        frmDefineBkmk.DefineBkmkFormCaption = "Define Bookmark " & drBkmk("BkmkName")
        clsAppInit.LastFormProcessResult = 0
        frmDefineBkmk.ShowDialog()
        frmDefineBkmk.Dispose()
        If clsAppInit.LastFormProcessResult = 1 Then
            Me.StudyBkmksTableAdapter.Fill(Me.MyBibleStudyDataDataSet.StudyBkmks)
        End If
    End Sub

    ''' <summary>
    ''' Lists the links to the selected bookmark; an opened link selects its document and bookmark.
    ''' </summary>
    Private Sub butLinks_Click(sender As System.Object, e As System.EventArgs) Handles butLinks.Click
        Dim drBkmk As DataRowView = Me.StudyBkmksBindingSource.Current
        Dim frmLinks As New frmSelectLink
        If drBkmk Is Nothing Then
            Exit Sub
        End If
        frmLinks.StudyLinkDocId = drBkmk("DocId")
        frmLinks.StudyLinkBkmkId = drBkmk("BkmkId")
        frmLinks.ShowDialog()
        If frmLinks.StudyDocId > 0 Then
            FillDocs(frmLinks.StudyDocId)
            Me.StudyBkmksBindingSource.Position = Me.StudyBkmksBindingSource.Find("BkmkId", frmLinks.StudyBkmkId)
        End If
        frmLinks.Dispose()
    End Sub

    Private Sub butTasks_Click(sender As System.Object, e As System.EventArgs) Handles butTasks.Click
        frmViewTasks.ShowDialog()
        frmViewTasks.Dispose()
    End Sub

    Private Sub butProjects_Click(sender As System.Object, e As System.EventArgs) Handles butProjects.Click
        frmEditProjects.ShowDialog()
        frmEditProjects.Dispose()
    End Sub

    Private Sub butTopics_Click(sender As System.Object, e As System.EventArgs) Handles butTopics.Click
        frmEditTopics.ShowDialog()
        frmEditTopics.Dispose()
    End Sub
End Class
