''' <summary>
''' Document Specs on an existing document, from the main window: document 1, "Grace.rtf" under
''' "My Faith", with its file and .bak on disk.
''' </summary>
Public Class DocSpecsTests
    ''' <summary>
    ''' This is the "My Faith" document folder, ending in a backslash, so file names can be appended
    ''' to it directly.
    ''' </summary>
    Private ReadOnly strTopicFolder As String
    ''' <summary>
    ''' Set by EditSpecs to true when Ok leaves the dialog open. The cancel test reads it.
    ''' </summary>
    Private booSpecsLeftOpen As Boolean

    Public Sub New()
        NewDatabase()
        AddRows("[StudyTopics]", "[TopicId],[TopicTitle],[MemberId]", "5,'My Faith',1", "6,'My Hope',1", "7,'MBIM Faith',1")
        ' Subtopic 2 of the MBIM topic has the same title as subtopic 1 of topic 5. The move test
        ' expects bookmarks to switch by that title.
        AddRows("[StudySubtopics]", "[TopicId],[SubtopicId],[SubtopicTitle]", "5,1,'Grace'", "7,2,'Grace'")
        AddRows("[StudyDocs]", "[DocId],[DocName],[TopicId],[SubtopicId],[MemberId]", "1,'Grace.rtf',5,1,1", "3,'Far.rtf',7,0,1")
        AddRows("[StudyBkmks]", "[PKeyId],[DocId],[BkmkId],[BkmkName],[TopicId],[SubtopicId]", "1,1,1,'[One]',5,1", "2,1,2,'[Two]',5,1")
        ' Link 1 has its anchor in document 3 and links to bookmark 2 of document 1, so copying
        ' document 1 must copy this link as well.
        AddRows("[StudyDocLinks]", "[PKeyId],[LinkDocId],[AnchorDocId],[JoinId],[AnchorBkmkId],[AnchorBkmkName],[LinkBkmkId]", "1,1,3,1,4,'[Far]',2")
        ' The last bookmark id of document 1 is 2, matching its two bookmarks.
        AddRows("[DocBkmkIds]", "[DocId],[LastBkmkId]", "1,2")
        ' These counters hold the last ids given out. The copy test traces them on: document 1 to
        ' 2, bookmark rows 2 to 4 for the two copied bookmarks, and links 1 to 2.
        modFuncts.dbUpdateRecord("[AppTableIds]", "[DocId],[BkmkId],[LinkIds],[TopicId]", "1,2,1,7", "[PKeyId] = 1")
        strTopicFolder = clsAppInit.DocFolder & "My Faith\"
        Directory.CreateDirectory(strTopicFolder)
        File.WriteAllText(strTopicFolder & "Grace.rtf", "{\rtf1 Grace}")
        ' The .bak file sits beside the document, so a rename can be checked to take it along.
        File.WriteAllText(strTopicFolder & "Grace.bak", "{\rtf1 Grace}")
    End Sub

    ''' <summary>
    ''' Opens Document Specs on document 1 from the main window, edits it and clicks Ok; a changed
    ''' name or topic is answered with that option of the menu box.
    ''' </summary>
    Private Function EditSpecs(ByVal actEdit As Action(Of frmDefineNewDoc), Optional ByVal strOption As String = "") As frmEditDoc
        Dim frmMain As New frmEditDoc
        frmMain.Show()
        ' Find gives the list position of document 1, so the Specs button opens that document.
        frmMain.StudyDocsBindingSource.Position = frmMain.StudyDocsBindingSource.Find("DocId", 1)
        WhenShown(Of frmDefineNewDoc)(Sub(frmDoc)
                                          actEdit(frmDoc)
                                          frmDoc.ValidateChildren()
                                          If strOption <> "" Then
                                              ' This answer is registered inside the dialog's
                                              ' answer but before Ok, because the menu box is
                                              ' expected to open from Ok when the name or topic
                                              ' has changed.
                                              WhenShown(Of frmMenuBox)(Sub(frmMenu)
                                                                           ' The tests trace the options: "1" renames or moves
                                                                           ' the file, "2" copies the document, and "3"
                                                                           ' cancels.
                                                                           frmMenu.tbSelection.Text = strOption
                                                                           frmMenu.butOk.PerformClick()
                                                                       End Sub)
                                          End If
                                          frmDoc.butOk.PerformClick()
                                          ' When Ok leaves the dialog open, it is closed here so
                                          ' that the Specs click at 253 can return.
                                          booSpecsLeftOpen = frmDoc.Visible
                                          If booSpecsLeftOpen Then frmDoc.Close()
                                      End Sub)
        frmMain.butDocSpecs.PerformClick()
        frmMain.Close()
        ' The closed window is returned so that the copy test can still read its binding source.
        Return frmMain
    End Function

    <Fact>
    Public Sub ChangedDescriptionIsSaved()
        ' Only the description and keywords change, so no menu option is passed and none is
        ' expected.
        EditSpecs(Sub(frmDoc)
                      Assert.Equal("Grace.rtf", frmDoc.tbDocName.Text)
                      Assert.Equal("My Faith", frmDoc.cbTopics.Text)
                      Assert.Equal("Grace", frmDoc.cbSubtopics.Text)
                      frmDoc.tbDocDescr.Text = "Saved by grace"
                      frmDoc.tbKeywords.Text = "grace; faith"
                  End Sub)
        Dim drDoc As DataRow = modFuncts.DBGetRow("[StudyDocs]", "[DocId] = 1")
        Assert.Equal("Saved by grace", drDoc("DocDescr"))
        Assert.Equal("grace; faith", drDoc("DocKeywords"))
        Assert.Equal("Grace.rtf", drDoc("DocName"))
    End Sub

    <Fact>
    Public Sub RenameMovesTheFileToTheNewTopic()
        EditSpecs(Sub(frmDoc)
                      ' The name and topic change together, with option 1, so the file must move
                      ' from "My Faith" to "My Hope" as "Mercy.rtf".
                      frmDoc.tbDocName.Text = "Mercy"
                      frmDoc.cbTopics.SelectedIndex = frmDoc.cbTopics.FindStringExact("My Hope")
                  End Sub, "1")
        Assert.True(File.Exists(clsAppInit.DocFolder & "My Hope\Mercy.rtf"))
        Assert.False(File.Exists(strTopicFolder & "Grace.rtf"))
        Assert.False(File.Exists(strTopicFolder & "Grace.bak"))
        Dim drDoc As DataRow = modFuncts.DBGetRow("[StudyDocs]", "[DocId] = 1")
        Assert.Equal("Mercy.rtf", drDoc("DocName"))
        Assert.Equal(6, CInt(drDoc("TopicId")))
        Assert.Equal("My Hope\Mercy.rtf", clsAppInit.DocFilename)
    End Sub

    <Fact>
    Public Sub CancelOptionSavesNothingAndKeepsTheDialogOpen()
        ' Option 3 leaves the dialog open, the row unchanged and no renamed file on disk.
        EditSpecs(Sub(frmDoc) frmDoc.tbDocName.Text = "GraceX", "3")
        Assert.True(booSpecsLeftOpen)
        Assert.Equal("Grace.rtf", modFuncts.dbLookup("[StudyDocs]", "[DocName]", "[DocId] = 1"))
        Assert.True(File.Exists(strTopicFolder & "Grace.rtf"))
        Assert.False(File.Exists(strTopicFolder & "GraceX.rtf"))
    End Sub

    ''' <summary>
    ''' Agreeing to replace the document of the new name, then cancelling at the menu, keeps that
    ''' document's file and row.
    ''' </summary>
    <Fact>
    Public Sub CancelAfterAgreeingToReplaceKeepsTheOtherDocument()
        AddRows("[StudyDocs]", "[DocId],[DocName],[TopicId],[MemberId]", "2,'Mercy.rtf',5,1")
        File.WriteAllText(strTopicFolder & "Mercy.rtf", "{\rtf1 Mercy}")
        ' The Yes answer is queued first, for the box about the existing "Mercy.rtf". The menu's
        ' cancel follows it.
        AnswerMsgBox("Yes")
        EditSpecs(Sub(frmDoc) frmDoc.tbDocName.Text = "Mercy.rtf", "3")
        Assert.True(File.Exists(strTopicFolder & "Mercy.rtf"))
        Assert.Equal(2, modFuncts.dbLookupLng("[StudyDocs]", "[DocId]", "[DocName] = 'Mercy.rtf'"))
        Assert.Equal("Grace.rtf", modFuncts.dbLookup("[StudyDocs]", "[DocName]", "[DocId] = 1"))
    End Sub

    ''' <summary>
    ''' A copy gets the next document id, its bookmarks and links copied with new ids, the id
    ''' counters moved on and the file copied; the original is kept.
    ''' </summary>
    <Fact>
    Public Sub CopyMakesANewDocumentWithItsBookmarksAndLinks()
        Dim frmMain As frmEditDoc = EditSpecs(Sub(frmDoc) frmDoc.tbDocName.Text = "Grace Copy.rtf", "2")
        Assert.Equal("Grace Copy.rtf", modFuncts.dbLookup("[StudyDocs]", "[DocName]", "[DocId] = 2"))
        Assert.Equal("Grace.rtf", modFuncts.dbLookup("[StudyDocs]", "[DocName]", "[DocId] = 1"))
        Dim dtBkmks As DataTable = modFuncts.dbGetDataTable("SELECT [PKeyId], [BkmkId] FROM [StudyBkmks] WHERE [DocId] = 2 ORDER BY [PKeyId]")
        ' The counter stood at 2, so the two copied bookmark rows get PKeyIds 3 and 4.
        Assert.Equal({3L, 4L}, dtBkmks.Rows.Cast(Of DataRow).Select(Function(dr) CLng(dr("PKeyId"))).ToArray())
        ' Bookmark ids count within each document, so the copies keep 1 and 2.
        Assert.Equal({1L, 2L}, dtBkmks.Rows.Cast(Of DataRow).Select(Function(dr) CLng(dr("BkmkId"))).ToArray())
        Dim drLink As DataRow = modFuncts.DBGetRow("[StudyDocLinks]", "[PKeyId] = 2")
        ' The copied link now belongs to document 2, still anchors in document 3, and gets PKeyId
        ' 2 and JoinId 2.
        Assert.Equal(2, CInt(drLink("LinkDocId")))
        Assert.Equal(3, CInt(drLink("AnchorDocId")))
        Assert.Equal(2, CInt(drLink("JoinId")))
        ' These are the three columns after the first: DocId, BkmkId and LinkIds, expected to be
        ' 2, 4 and 2.
        Assert.Equal("2,4,2", String.Join(",", modFuncts.DBGetRow("[AppTableIds]", "[PKeyId] = 1").ItemArray.Skip(1).Take(3)))
        Assert.Equal(2, modFuncts.dbLookupLng("[DocBkmkIds]", "[LastBkmkId]", "[DocId] = 2"))
        Assert.True(File.Exists(strTopicFolder & "Grace Copy.rtf"))
        Assert.True(File.Exists(strTopicFolder & "Grace.rtf"))
        ' The copy becomes the edited document and the current row of the main window.
        Assert.Equal(2, clsAppInit.EditDocId)
        Assert.Equal(2, CInt(frmMain.StudyDocsBindingSource.Current("DocId")))
    End Sub

    ''' <summary>
    ''' Moving a "My ..." document to an MBIM topic moves its bookmarks to the MBIM topic and the
    ''' subtopic of the same title.
    ''' </summary>
    <Fact>
    Public Sub MoveToMbimTopicSwitchesBookmarkTopics()
        ' Even with EditSysDocs on, a warning box is expected. It is answered OK and its text is
        ' checked at 345.
        clsAppInit.EditSysDocs = True
        AnswerMsgBox("OK")
        EditSpecs(Sub(frmDoc) frmDoc.cbTopics.SelectedIndex = frmDoc.cbTopics.FindStringExact("MBIM Faith"), "1")
        Assert.Contains("Advise not to update MBIM docs", Messages(0))
        Assert.True(File.Exists(clsAppInit.DocFolder & "MBIM Faith\Grace.rtf"))
        Dim drBkmk As DataRow = modFuncts.DBGetRow("[StudyBkmks]", "[PKeyId] = 2")
        ' Bookmark 2 moves to topic 7 and to subtopic 2, the one titled "Grace" like its old
        ' subtopic 1 of topic 5.
        Assert.Equal(7, CInt(drBkmk("TopicId")))
        Assert.Equal(2, CInt(drBkmk("SubtopicId")))
    End Sub
End Class
