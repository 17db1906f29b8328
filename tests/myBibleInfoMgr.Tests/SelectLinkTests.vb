''' <summary>
''' Links to bookmark 1 of document 1: anchors in documents 2 and 3; the anchor in document 2 also
''' links to bookmark 2 of document 1.
''' </summary>
Public Class SelectLinkTests
    Public Sub New()
        NewDatabase()
        AddRows("[StudyDocs]", "[DocId],[DocName],[DocDescr]", "1,'Grace.rtf','Grace'", "2,'Hope.rtf','Hope'", "3,'Love.rtf','Love'")
        AddRows("[StudyBkmks]", "[PKeyId],[DocId],[BkmkId],[BkmkName],[BkmkDescr]", "1,1,1,'[One]',''", "2,1,2,'[Two]',''", "3,2,5,'[Hope5]','Rom 5'", "4,3,7,'[Love7]','1 Cor 13'")
        AddRows("[StudyDocLinks]", "[PKeyId],[LinkDocId],[AnchorDocId],[JoinId],[AnchorBkmkId],[AnchorBkmkName],[LinkBkmkId]",
                "1,1,2,1,5,'[Hope5]',1", "2,1,3,2,7,'[Love7]',1", "3,1,2,3,5,'[Hope5]',2")
    End Sub

    Private Function ShowLinks(ByVal intLinkBkmkId As Integer) As frmSelectLink
        Dim frmLinks As New frmSelectLink
        frmLinks.StudyLinkDocId = 1
        frmLinks.StudyLinkBkmkId = intLinkBkmkId
        frmLinks.Show()
        Return frmLinks
    End Function

    ''' <summary>
    ''' Each anchor is listed with its document and bookmark; Open hands back the chosen one, also
    ''' when the list is sorted.
    ''' </summary>
    <Fact>
    Public Sub OpenHandsBackTheChosenAnchor()
        Dim frmLinks As frmSelectLink = ShowLinks(1)
        Dim grdLinks As DataGridView = frmLinks.StudyDocLinksDataGridView
        Assert.Equal(2, grdLinks.RowCount)
        Assert.Equal("Hope.rtf", grdLinks.Rows(0).Cells("DocName").Value)
        Assert.Equal("[Hope5]", grdLinks.Rows(0).Cells("BookmarkName").Value)
        Assert.Equal("1 Cor 13", grdLinks.Rows(1).Cells("BookmarkDescr").Value)
        ' Sorted as a click on the column header sorts it.
        grdLinks.Sort(grdLinks.Columns("DocName"), ComponentModel.ListSortDirection.Descending)
        grdLinks.CurrentCell = grdLinks.Rows(0).Cells("DocName")
        frmLinks.butOk.PerformClick()
        Assert.Equal(3, frmLinks.StudyDocId)
        Assert.Equal(7, frmLinks.StudyBkmkId)
        Assert.Equal("[Love7]", frmLinks.StudyBkmkName)
        Assert.Equal("Love.rtf", frmLinks.StudyDocName)
    End Sub

    ''' <summary>
    ''' Delete removes only the selected link, to this bookmark, and refreshes the list; the last
    ''' one gone gives -2.
    ''' </summary>
    <Fact>
    Public Sub DeleteRemovesThatOneLink()
        Dim frmLinks As frmSelectLink = ShowLinks(1)
        Dim grdLinks As DataGridView = frmLinks.StudyDocLinksDataGridView
        AnswerMsgBox("Yes")
        frmLinks.butDeleteLink.PerformClick()
        Assert.Equal(1, grdLinks.RowCount)
        Assert.Equal("Love.rtf", grdLinks.Rows(0).Cells("DocName").Value)
        Assert.Equal(-1L, modFuncts.dbLookupLng("[StudyDocLinks]", "[PKeyId]", "[PKeyId] = 1"))
        Assert.Equal(3L, modFuncts.dbLookupLng("[StudyDocLinks]", "[PKeyId]", "[PKeyId] = 3"))
        AnswerMsgBox("Yes")
        frmLinks.butDeleteLink.PerformClick()
        Assert.Equal(-2, frmLinks.StudyDocId)
        frmLinks.Close()
    End Sub

    <Fact>
    Public Sub NoLinksGivesMinusTwo()
        Dim frmLinks As New frmSelectLink
        frmLinks.StudyLinkDocId = 1
        frmLinks.StudyLinkBkmkId = 9
        frmLinks.ShowDialog()
        Assert.Equal(-2, frmLinks.StudyDocId)
    End Sub
End Class
