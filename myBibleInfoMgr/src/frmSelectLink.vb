''' <summary>
''' Lists the anchors that link to one bookmark. It hands back the one the user opens, or -2 when
''' none remain.
''' </summary>
Public Class frmSelectLink
    ''' <summary>
    ''' StudyLinkDocId and StudyLinkBkmkId must be set before the form loads, because Load reads
    ''' them to build the query.
    ''' </summary>
    Private lngLinkDocId As Long = 0 'DocId anchor is linked to
    Private intLinkBkmkId As Integer = 0 'BkmkId anchor is linked to
    ''' <summary>
    ''' Starts at -1 and stays there if the form closes without a choice. butOk_Click puts the
    ''' chosen row's DocId here, and -2 means no links to the bookmark remain.
    ''' </summary>
    Private lngDocId As Long = -1
    Private intBkmkId As Integer = 0
    Private strBkmkName As String = ""
    Private strDocName As String = ""
    Private dt As DataTable
    Private strSql As String
    Public Property StudyLinkDocId() As Long
        Get
            Return lngLinkDocId
        End Get
        Set(ByVal value As Long)
            lngLinkDocId = value
        End Set
    End Property

    Public Property StudyLinkBkmkId() As Integer
        Get
            Return intLinkBkmkId
        End Get
        Set(ByVal value As Integer)
            intLinkBkmkId = value
        End Set
    End Property

    Public Property StudyDocId() As Long
        Get
            Return lngDocId
        End Get
        Set(ByVal value As Long)
            lngDocId = value
        End Set
    End Property

    Public Property StudyBkmkId() As Integer
        Get
            Return intBkmkId
        End Get
        Set(ByVal value As Integer)
            intBkmkId = value
        End Set
    End Property

    Public Property StudyBkmkName() As String
        Get
            Return strBkmkName
        End Get
        Set(ByVal value As String)
            strBkmkName = value
        End Set
    End Property

    Public Property StudyDocName() As String
        Get
            Return strDocName
        End Get
        Set(ByVal value As String)
            strDocName = value
        End Set
    End Property

    Private Sub frmSelectLink_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The query is kept in strSql so that butDeleteLink_Click can rerun it to reload the grid.
        strSql = "SELECT StudyDocs.DocName AS DocName, StudyDocs.DocDescr AS DocDescr, "
        strSql &= "StudyBkmks.BkmkName AS BookmarkName, StudyBkmks.BkmkDescr AS BookmarkDescr, "
        strSql &= "StudyDocLinks.AnchorDocId AS DocId, StudyDocLinks.AnchorBkmkId AS BkmkId, "
        strSql &= "StudyDocLinks.LinkDocId AS LinkDocId FROM StudyDocLinks "
        strSql &= "INNER JOIN StudyBkmks ON StudyDocLinks.AnchorDocId = StudyBkmks.DocId "
        strSql &= "AND StudyDocLinks.AnchorBkmkId = StudyBkmks.BkmkId "
        strSql &= "INNER JOIN StudyDocs ON StudyDocLinks.AnchorDocId = StudyDocs.DocId "
        ' Keeps only links whose target is the chosen bookmark. Each row shows the anchor document
        ' and bookmark that point at it.
        strSql &= "WHERE (StudyDocLinks.LinkDocId = " & lngLinkDocId.ToString & ") "
        strSql &= "AND (StudyDocLinks.LinkBkmkId = " & intLinkBkmkId.ToString & ") "
        strSql &= "ORDER BY DocName"
        'run the query and get the datatable
        dt = dbGetDataTable(strSql)
        'If no rows signal return with DocId=-2, and close
        If dt.Rows.Count = 0 Then
            ' Close does not leave this handler, so the grid is still bound and its columns are
            ' still added below.
            lngDocId = -2
            Close()
        End If
        SetPreferences(Me)
        'Assign the datatable as the datasource
        StudyDocLinksDataGridView.DataSource = BindingSource1
        BindingSource1.DataSource = dt
        'Create and add textboxes to gridview
        'Suppress the automatic gen of columns
        StudyDocLinksDataGridView.AutoGenerateColumns = False
        'Turn off autoresize
        StudyDocLinksDataGridView.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.None)
        'Create column object, assign properties, add it to the datagrid
        Dim col As DataGridViewColumn
        ' Each DataPropertyName must match an alias in the query, such as BookmarkName rather than
        ' BkmkName, or the column stays empty.
        col = New DataGridViewTextBoxColumn
        col.DataPropertyName = "DocName"
        col.Name = "DocName"
        col.HeaderText = "Doc Name"
        col.Width = 150
        StudyDocLinksDataGridView.Columns.Add(col)
        'Similarly for next column..
        col = New DataGridViewTextBoxColumn
        col.DataPropertyName = "DocDescr"
        col.Name = "DocDescr"
        col.HeaderText = "Doc Descr"
        col.Width = 200
        StudyDocLinksDataGridView.Columns.Add(col)
        col = New DataGridViewTextBoxColumn
        col.DataPropertyName = "BookmarkName"
        col.Name = "BookmarkName"
        col.HeaderText = "Bookmark Name"
        col.Width = 150
        StudyDocLinksDataGridView.Columns.Add(col)
        col = New DataGridViewTextBoxColumn
        col.DataPropertyName = "BookmarkDescr"
        col.Name = "BookmarkDescr"
        col.HeaderText = "Bookmark Descr"
        col.Width = 300
        StudyDocLinksDataGridView.Columns.Add(col)
        ' The hidden id columns are looked up by name in butDeleteLink_Click, so their names must
        ' stay DocId, BkmkId and LinkDocId.
        col = New DataGridViewTextBoxColumn
        col.DataPropertyName = "DocId"
        col.Name = "DocId"
        col.HeaderText = "DocId"
        col.Width = 5
        col.Visible = False
        StudyDocLinksDataGridView.Columns.Add(col)
        col = New DataGridViewTextBoxColumn
        col.DataPropertyName = "BkmkId"
        col.Name = "BkmkId"
        col.HeaderText = "BkmkId"
        col.Width = 5
        col.Visible = False
        StudyDocLinksDataGridView.Columns.Add(col)
        col = New DataGridViewTextBoxColumn
        col.DataPropertyName = "LinkDocId"
        col.Name = "LinkDocId"
        col.HeaderText = "LinkDocId"
        col.Width = 5
        col.Visible = False
        StudyDocLinksDataGridView.Columns.Add(col)
    End Sub

    Private Sub StudyDocLinksBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub butOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOk.Click
        If StudyDocLinksDataGridView.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim intRow As Integer
        intRow = StudyDocLinksDataGridView.CurrentRow.Index

        'get the docid and bkmk name and exit
        ' The binding source, not dt, holds the rows in the grid's order once a header sorts it.
        lngDocId = BindingSource1.Item(intRow).Item("DocId")
        intBkmkId = BindingSource1.Item(intRow).Item("BkmkId")
        strBkmkName = BindingSource1.Item(intRow).Item("BookmarkName")
        strDocName = BindingSource1.Item(intRow).Item("DocName")
        Close()
    End Sub

    Private Sub butDeleteLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDeleteLink.Click
        'Verify Delete 
        If StudyDocLinksDataGridView.CurrentRow IsNot Nothing AndAlso MsgBox("Verify Delete Link", MsgBoxStyle.YesNo, "Verify Action") = MsgBoxResult.Yes Then
            Dim intLinkDocIdCol As Integer, intBkmkIdCol As Integer
            ' These locals shadow the fields of the same names, so a delete never changes what
            ' StudyDocId returns.
            Dim lngLinkDocId As Long, lngDocId As Long, intDocIdCol As Integer, lngBkmkId As Long
            ' If yes then delete; otherwise return
            'Determine which row is selected
            'Get the LinkDocId for that row 
            'Get the DocId for that Row 
            'Get the BkmkId for that Row.
            'Get the indicies of the LinkDocId, DocId, BkmkId columns
            intLinkDocIdCol = Me.StudyDocLinksDataGridView.Columns("LinkDocId").Index
            intDocIdCol = Me.StudyDocLinksDataGridView.Columns("DocId").Index
            intBkmkIdCol = Me.StudyDocLinksDataGridView.Columns("BkmkId").Index

            ' Get the LinkDocId   for the current row 
            lngLinkDocId = Me.StudyDocLinksDataGridView.Item(intLinkDocIdCol, Me.StudyDocLinksDataGridView.CurrentRow.Index).Value()
            lngDocId = Me.StudyDocLinksDataGridView.Item(intDocIdCol, Me.StudyDocLinksDataGridView.CurrentRow.Index).Value()
            lngBkmkId = Me.StudyDocLinksDataGridView.Item(intBkmkIdCol, Me.StudyDocLinksDataGridView.CurrentRow.Index).Value()

            '    Use the above to delete that one record via an SQL
            DbDeleteRecords("[StudyDocLinks]", "[LinkDocId] = " & lngLinkDocId.ToString & " AND [AnchorDocId] = " & lngDocId.ToString _
             & " AND [AnchorBkmkId] = " & lngBkmkId & " AND [LinkBkmkId] = " & intLinkBkmkId)

            '    Refresh the gridview without the missing row
            'run the query and get the datatable
            dt = dbGetDataTable(strSql)
            'Assign the datatable as the datasource
            BindingSource1.DataSource = dt
            ' The new table comes from the same query, so the deleted link is gone from the grid.
            StudyDocLinksDataGridView.Refresh()
        End If
        ' If there are no rows left, return the DocId = -2
        If StudyDocLinksDataGridView.RowCount = 0 Then
            ' The form stays open after the last link is deleted. The caller sees -2 once the user
            ' closes it.
            lngDocId = -2
        End If
    End Sub
End Class
