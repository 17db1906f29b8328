' Collects a study document's name, topic, subtopic, project, task, owner and search text, and
' saves them as a StudyDocs row plus an .rtf file in a folder named after the topic. Shared
' StudyDocId, StudyDocName and StudyDocNameReadonly values seed the form without needing an
' instance, and the saved id and file name are also published through clsAppInit when it closes.
' Load fills the lookup lists and reads the existing row into drDocs, and Shown copies that row
' into the controls. The OK handler then chooses to save in place, rename or copy, runs
' UpdateDocSpecs for the row, and runs UpdateDocData for the file, bookmarks and links. Table keys
' come from counters in AppTableIds, which each add step reads, increments and writes back.
Imports myBibleInfoMgr.modFuncts
Imports System.Windows.Forms.DialogResult
Imports System.IO

Public Class frmDefineNewDoc
    ''' <summary>
    ''' Shared, so a value set before the form opens reaches the new instance and can still be read
    ''' after Close. 0 marks a document with no StudyDocs row yet. The OK handler and UpdateDocData
    ''' overwrite it with the saved id.
    ''' </summary>
    Private Shared lngDocId As Int64 = 0
    ''' <summary>
    ''' Holds the topic folder and file name joined by a backslash, e.g. "My Notes\Psalm.rtf". Shown
    ''' keeps only the part after the first backslash for the name box, and the OK handler sets it
    ''' to the new path before saving.
    ''' </summary>
    Private Shared strDocName As String = ""
    ''' <summary>
    ''' Copied into tbDocName.ReadOnly on load. Shown still unlocks the box for a new document, and
    ''' a read-only box skips the .rtf check in tbDocName_Validating.
    ''' </summary>
    Private Shared booNameReadonly As Boolean = True
    ''' <summary>
    ''' Fills the dataset's StudyDocs table on load so that drDocs can be selected from it. It is
    ''' pointed at the configured connection string before that fill.
    ''' </summary>
    Private taDocs As New myBibleStudyDataDataSetTableAdapters.StudyDocsTableAdapter
    ''' <summary>
    ''' Empty for a new document. Every read of drDocs(0) sits on a path where lngDocId is not 0.
    ''' </summary>
    Private drDocs() As DataRow 'used to store existing values to compare for changes on update
    Private booTopicChanged As Boolean 'used to force requery when topic cbb changed event
    ''' <summary>
    ''' Filled with every Members row and bound to cbbMembers, with MemberId as the value and
    ''' UserName as the text.
    ''' </summary>
    Private dtMembers As DataTable
    ''' <summary>
    ''' Id held on entry to the OK handler. It is restored to lngDocId whenever a save is abandoned
    ''' or fails, and CopyDocData uses it as the source document.
    ''' </summary>
    Private lngOrigDocId As Int64
    ''' <summary>
    ''' Declared Object so it can take either the DocName column value or a string. For a new
    ''' document it holds the full topic\name path; for an existing one it holds only the file name.
    ''' </summary>
    Private strOrigDocName As Object = ""
    ''' <summary>
    ''' Topic title before editing: the current selection for a new document, or the title looked up
    ''' from the row's TopicId. Its MBIM or My prefix decides copy versus rename and whether
    ''' bookmark topics are moved.
    ''' </summary>
    Private strOrigTopic As Object = ""
    ''' <summary>
    ''' Shared, so it can be set and read without an instance, and the value carries from one
    ''' opening of the form to the next.
    ''' </summary>
    Public Shared Property StudyDocId() As Int64
        Get
            Return lngDocId
        End Get
        Set(value As Int64)
            lngDocId = value
        End Set
    End Property
    ''' <summary>
    ''' After a successful OK this holds the new topic\name path, which is also copied to
    ''' clsAppInit.DocFilename.
    ''' </summary>
    Public Shared Property StudyDocName() As String
        Get
            Return strDocName
        End Get
        Set(value As String)
            strDocName = value
        End Set
    End Property
    Public Shared Property StudyDocNameReadonly() As Boolean
        Get
            Return booNameReadonly
        End Get
        Set(value As Boolean)
            booNameReadonly = value
        End Set
    End Property

    ''' <summary>
    ''' Validates the name and topic, creates the topic folder if needed, decides the save action,
    ''' then writes the row and moves or copies the file. The action travels as a string code: "0"
    ''' saves in place, "1" renames (file moved, row updated), "2" copies (new row, with the file,
    ''' bookmark and link rows copied), and "3" cancels. Any path that gets past the checks and
    ''' cancels ends by closing the form with Ok.
    ''' </summary>
    Private Sub butOk_Click(sender As System.Object, e As System.EventArgs) Handles butOk.Click
        Dim lngReturn As Int64
        Dim strChoice As String = "0"
        Dim strNewDoc As String

        ' Saved before anything else so that every exit below can restore the id, including the
        ' copy case that zeroes lngDocId.
        lngOrigDocId = lngDocId
        If tbDocName.Text.Length = 0 Then
            MsgBox("Must specify a document name.")
            Exit Sub
        End If
        'Must verify that new doc is not assigned to MBIM topic
        If cbTopics.Text.Length = 0 Or cbTopics.Text = "NONE" Or (cbTopics.Text.StartsWith("MBIM") And clsAppInit.EditSysDocs = False) Then
            MsgBox("Must select different Topic to assign document.", MsgBoxStyle.Information)
            cbTopics.Focus()
            Exit Sub
        End If
        ' The topic title doubles as a folder name appended directly to clsAppInit.DocFolder, so
        ' DocFolder has to end with a path separator for these paths to be valid.
        If My.Computer.FileSystem.DirectoryExists(clsAppInit.DocFolder & cbTopics.Text) Then
            'do nothing
        Else
            My.Computer.FileSystem.CreateDirectory(clsAppInit.DocFolder & cbTopics.Text)
        End If
        'Need to always set document name
        strNewDoc = cbTopics.Text & "\" & tbDocName.Text
        ' For a new document the original name is the full path, which can never equal the bare
        ' name in the box, so new documents always pass through the action logic. They end there
        ' with code 0, or code 2 for an MBIM topic.
        If lngDocId = 0 Then
            strOrigDocName = strNewDoc
            strOrigTopic = cbTopics.Text
        Else
            ' The original topic comes from the stored TopicId rather than the combo, because the
            ' user may already have changed the selection.
            strOrigTopic = dbLookup("StudyTopics", "TopicTitle", "[TopicId] = " & drDocs(0)("TopicId").ToString)
            strOrigDocName = drDocs(0)("DocName")
        End If
        ' A new name or a new topic leads to an action choice. When both match, the row is simply
        ' updated with code 0.
        If strOrigDocName <> tbDocName.Text Or strOrigTopic <> cbTopics.Text Then
            ' Leaving an MBIM topic always copies. lngDocId is cleared so UpdateDocSpecs adds a
            ' new row, and the source row and file are not altered.
            If strOrigTopic.StartsWith("MBIM") Then
                strChoice = "2" 'copy since id of mbim topic files will be changed to myBible topic
                lngDocId = 0
            Else
                'doc name or Topic folder changed  
                If Not strOrigTopic.StartsWith("MBIM") And cbTopics.Text.StartsWith("MBIM") Then
                    'trying to change topic to doc to MBIM topic
                    If MsgBox("Advise not to update MBIM docs from docs in other topics." & vbCr & "Select Ok if absolutely certain", MsgBoxStyle.OkCancel, "Warning") = MsgBoxResult.Cancel Then Exit Sub
                    ' GetAction returns the menu's selection text, which the code below compares
                    ' with "3" and UpdateDocData converts with CInt.
                    strChoice = GetAction(strOrigDocName, strOrigTopic, strNewDoc)
                ElseIf lngDocId > 0 Then
                    strChoice = GetAction(strOrigDocName, strOrigTopic, strNewDoc)
                Else
                    ' Reached when lngDocId is 0 or less outside MBIM; the integer 0 is stored as
                    ' the string "0".
                    strChoice = 0
                End If
            End If
            If strChoice = "3" Then Exit Sub 'cancel: nothing saved, the dialog stays open
            ' False only when a file of this name already exists under the topic and the user
            ' declines to delete it; nothing is saved. Asked once the action is chosen, so that a
            ' cancel above deletes nothing.
            If Not CheckDocExists() Then
                ' Puts back the id that was zeroed for a copy out of an MBIM topic.
                lngDocId = lngOrigDocId
                Exit Sub
            End If
        Else
            ' Nothing was renamed, so code 0 either updates the existing row or adds the new one.
            strChoice = 0
        End If
        ' Set before UpdateDocSpecs so that later steps and the caller see the target path; it is
        ' restored below if the row write fails.
        strDocName = strNewDoc '4/13/16
        ' Returns the id of the saved row (a new id for an add or a copy), or 0 on failure.
        lngReturn = UpdateDocSpecs(strChoice)
        If lngReturn <= 0 Then
            ' A new doc's original name already holds its topic.
            strDocName = If(lngOrigDocId = 0, strOrigDocName, strOrigTopic & "\" & strOrigDocName)
            lngDocId = lngOrigDocId
        Else
            ' Runs with the id just saved. A failed copy deletes the new row; any other failure
            ' here is only reported, and the form still closes.
            If Not UpdateDocData(lngReturn, strChoice) Then
                MsgBox("Requested change of doc specs failed.", MsgBoxStyle.Information, "Update failed")
            End If
        End If
        ' Results go back through clsAppInit rather than DialogResult. Ok reports that the save
        ' ran, while butCancel sets 0.
        clsAppInit.EditDocId = lngDocId
        clsAppInit.DocFilename = strDocName
        clsAppInit.LastFormProcessResult = Ok 'processed without cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Carries out the file and bookmark side of the chosen action after the StudyDocs row is
    ''' saved. Code 1 moves the .rtf from the old topic folder to the new path and removes the old
    ''' .bak. Code 2 copies bookmark and link rows to the new id, then copies the file and leaves
    ''' the original. Both retag bookmarks when a document moves from a My topic to MBIM. Returns
    ''' False after reporting the first failure.
    ''' </summary>
    Private Function UpdateDocData(ByVal lngNewDocId As Int64, ByVal strChoice As String) As Boolean
        ' The backup sits beside the document with .bak in place of .rtf, e.g. "Psalm.rtf" becomes
        ' "Psalm.bak"; every ".rtf" in the name is replaced.
        Dim strOrigBak As String = strOrigDocName.Replace(".rtf", ".bak")
        ' For code 1 this is the same id as before, since the existing row was updated; for code 2
        ' it is the new row's id.
        lngDocId = lngNewDocId
        Select Case CInt(strChoice)
            Case 0
                ' Code 0 into an MBIM topic retags this document's bookmarks; the returned success
                ' flag is not checked here.
                If cbTopics.Text.StartsWith("MBIM") Then
                    'check for mbsa bookmarks and update topics
                    ChangeBkmkTopicsToMBSA(lngDocId)

                End If
            Case 1 'modify link anchor and anchor in link docs
                Try
                    ' Copy then delete rather than a move. If the copy throws, nothing is deleted;
                    ' if a delete throws, the new file already exists and False is returned.
                    FileCopy(clsAppInit.DocFolder & strOrigTopic & "\" & strOrigDocName, clsAppInit.DocFolder & strDocName)
                    File.Delete(clsAppInit.DocFolder & strOrigTopic & "\" & strOrigDocName)
                    If File.Exists(clsAppInit.DocFolder & strOrigTopic & "\" & strOrigBak) Then
                        File.Delete(clsAppInit.DocFolder & strOrigTopic & "\" & strOrigBak)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Disk Error")
                    Return False
                End Try
                ' Only moves from a My topic to an MBIM topic retag bookmarks; other topic changes
                ' leave bookmark topics as they are.
                If strOrigTopic.StartsWith("My ") And cbTopics.Text.StartsWith("MBIM") Then
                    'moving from my bible to mbim so need to check for bookmarks and update topics
                    'only need to check bookmark records in this doc
                    If Not ChangeBkmkTopicsToMBSA(lngDocId) Then
                        MsgBox("Update of bookmarks failed.", MsgBoxStyle.Exclamation, "Database error")
                        Return False
                    End If
                End If
            Case 2 'create new bookmarks, delete links and copy original doc
                ' Bookmark and link rows are copied first, and the file is copied only when that
                ' succeeds, so a failed row copy leaves no new file.
                If CopyDocData(lngOrigDocId, lngNewDocId) Then
                    Try
                        FileCopy(clsAppInit.DocFolder & strOrigTopic & "\" & strOrigDocName, clsAppInit.DocFolder & strDocName)
                        'No changes to topic bookmarks since any copied to MBIM will only be referenced once!
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Disk Error")
                        Return False
                    End Try
                Else
                    MsgBox("Copy of document failed.", MsgBoxStyle.Exclamation, "Database error")
                    ' Removes the row that AddDoc created and points the name and id back at the
                    ' source document before returning False.
                    DbDeleteRecords("[StudyDocs]", "[DocId] = " & lngNewDocId.ToString)
                    strDocName = strOrigTopic & "\" & strOrigDocName
                    lngDocId = lngOrigDocId
                    Return False
                End If
                If strOrigTopic.StartsWith("My ") And cbTopics.Text.StartsWith("MBIM") Then
                    'moving from my bible to mbim so need to check for bookmarks and update topics
                    'only need to check bookmark records in this doc
                    If Not ChangeBkmkTopicsToMBSA(lngDocId) Then
                        MsgBox("Update of bookmarks failed.", MsgBoxStyle.Exclamation, "Database error")
                        Return False
                    End If
                End If
            ' Code 3 and any other value change nothing and return True.
            Case Else 'cancel no change

        End Select

        Return True
    End Function
    ''' <summary>
    ''' Shows the shared frmMenuBox as a modal menu of the three actions and returns its selection
    ''' text unchanged. ValidOptions is given 1, 2 and 3 to match the listed choices. The box is
    ''' disposed after reading, so the next use of the default instance creates a fresh form.
    ''' </summary>
    Private Function GetAction(ByVal strOrigDocName As String, ByVal strOrigTopic As String, ByVal strNewDocName As String) As String
        Dim strReturn As String
        frmMenuBox.ValidOptions = {1, 2, 3}
        frmMenuBox.tbMenu.Text = "Select option 1, 2 or 3." & vbCrLf & _
            "1) Rename Doc " & vbCrLf & _
            "2) Copy Doc " & vbCrLf & _
            "3) Cancel"
        frmMenuBox.tbInformation.Text = "Document Name or Topic changed.  Specify action."
        frmMenuBox.ShowDialog()
        strReturn = frmMenuBox.tbSelection.Text
        frmMenuBox.Dispose()
        Return strReturn

    End Function
    ''' <summary>
    ''' Copies every bookmark and link row of document lngOldId to lngNewId, taking new primary keys
    ''' from the AppTableIds counters. Bookmarks keep their per-document BkmkId, and DocBkmkIds gets
    ''' a row for the new document with the source's LastBkmkId, so both documents continue
    ''' numbering from the same point. A failed bookmark or link insert deletes the rows already
    ''' copied for the new id and returns False.
    ''' </summary>
    Private Function CopyDocData(ByVal lngOldId As Int64, ByVal lngNewId As Int64) As Boolean
        'since new doc can only be created if it is unique topic\docname then records must be copied
        Dim dtRecords As DataTable
        Dim booSuccess As Boolean = True
        Dim strPkeys As String = ""
        Dim strKeys As String = ""
        Dim lngNewLinkId As Int64
        Dim lngMaxBkmkId As Integer
        Dim strOldBkmkId As String = ""
        Dim strReplace As String
        Dim lngLinkDocId As Int64
        Dim lngAnchorDocId As Int64

        ' Values in each list are joined with this character instead of commas; the quoted text
        ' fields may themselves contain commas.
        strReplace = Chr(176)
        dtRecords = modFuncts.dbGetDataTable("SELECT * FROM [StudyBkmks] WHERE [DocId] = " & lngOldId.ToString)
        ' No bookmark table means nothing to copy. This counts as success, and links are then not
        ' copied either.
        If dtRecords Is Nothing Then
            Return True
        End If
        strPkeys = "[PKeyId], [DocId],[BkmkId],[BkmkName],[BkmkDescr],[TopicId],[SubtopicId],[MemberId]"
        'bookmark records
        lngNewLinkId = dbLookupLng("[AppTableIds]", "[BkmkId]", "[PKeyId] = 1")
        ' Last bookmark number issued within the source document, carried over to the new one
        ' below.
        lngMaxBkmkId = dbLookupLng("[DocBkmkIds]", "[LastBkmkId]", "[DocId] = " & lngOldId.ToString)
        frmNotify.Text = "Please stand by"
        frmNotify.TextBox1.Text = "Copying bookmark data..."
        frmNotify.Show()
        Try
            For Each drBkmk As DataRow In dtRecords.Rows
                lngNewLinkId += 1
                strOldBkmkId = drBkmk("BkmkName")
                ' Order: new key, new document id, then the source's BkmkId, name, description,
                ' topic and subtopic. Single quotes are doubled for the SQL text, and the owner
                ' becomes the current member rather than the source row's MemberId.
                strKeys = lngNewLinkId.ToString & strReplace & lngNewId.ToString & strReplace & _
                    drBkmk("BkmkId").ToString & strReplace & "'" & drBkmk("BkmkName").ToString.Replace("'", "''") & "'" & strReplace & _
                    "'" & drBkmk("BkmkDescr").ToString.Replace("'", "''") & "'" & strReplace & drBkmk("TopicId").ToString & strReplace & _
                    drBkmk("SubtopicId").ToString & strReplace & clsAppInit.MemberId.ToString
                ' A return of 0 from dbInsertRecord is treated as failure and stops the loop.
                If dbInsertRecord("[StudyBkmks]", strPkeys, strKeys) = 0 Then
                    booSuccess = False
                    Exit For
                End If
            Next
        Catch ex As Exception
            booSuccess = False
        End Try
        If Not booSuccess Then
            ' Removes every bookmark already inserted for the new id. The counter has not been
            ' advanced, so those keys are reused on the next attempt.
            DbDeleteRecords("[StudyBkmks]", "[DocId] = " & lngNewId.ToString)
            frmNotify.Dispose()
            Return False
        End If
        ' The counter is written back only after every bookmark insert has succeeded.
        If dbUpdateRecord("[AppTableIds]", "[BkmkId]", lngNewLinkId, "[PKeyId] = 1") = 0 Then
            DbDeleteRecords("[StudyBkmks]", "[DocId] = " & lngNewId.ToString)
            frmNotify.Dispose()
            Return False
        End If
        'add id rec for new doc
        If dbInsertRecord("[DocBkmkIds]", "[DocId], [LastBkmkId]", lngNewId.ToString & "," & lngMaxBkmkId.ToString) = 0 Then
            DbDeleteRecords("[StudyBkmks]", "[DocId] = " & lngNewId.ToString)
            frmNotify.Dispose()
            Return False
        End If

        ' Picks up links on either side of the source document, both those it points from and
        ' those pointing into it.
        dtRecords = modFuncts.dbGetDataTable("SELECT * FROM [StudyDocLinks] WHERE [LinkDocId] = " & lngOldId.ToString & _
                                       " OR [AnchorDocId] = " & lngOldId.ToString)
        strPkeys = "[PKeyId],[LinkDocId],[AnchorDocId],[JoinId],[AnchorBkmkId],[AnchorBkmkName],[LinkBkmkId]"
        'link records
        lngNewLinkId = dbLookupLng("[AppTableIds]", "[LinkIds]", "[PKeyId] = 1")
        lngLinkDocId = 0
        lngAnchorDocId = 0
        Try
            For Each drLink As DataRow In dtRecords.Rows
                lngNewLinkId += 1
                strOldBkmkId = drLink("AnchorBkmkName")
                ' Replaces the source id on whichever side it appears and keeps the other
                ' document. Copying from 5 to 12, a link from 5 to 9 becomes 12 to 9, and a self
                ' link 5 to 5 becomes 12 to 12.
                If drLink("LinkDocId") = lngOldId Then
                    lngLinkDocId = lngNewId
                Else
                    lngLinkDocId = drLink("LinkDocId")
                End If
                If drLink("AnchorDocId") = lngOldId Then
                    lngAnchorDocId = lngNewId
                Else
                    lngAnchorDocId = drLink("AnchorDocId")
                End If
                ' JoinId takes the same value as the new key. The bookmark ids and anchor name are
                ' copied unchanged, which matches the copied bookmarks because they kept their
                ' BkmkId.
                strKeys = lngNewLinkId.ToString & strReplace & _
                    lngLinkDocId.ToString & strReplace & lngAnchorDocId.ToString & strReplace & _
                    lngNewLinkId.ToString & strReplace & drLink("AnchorBkmkId").ToString & strReplace & _
                    "'" & drLink("AnchorBkmkName").ToString.Replace("'", "''") & "'" & strReplace & _
                    drLink("LinkBkmkId").ToString
                If dbInsertRecord("[StudyDocLinks]", strPkeys, strKeys) = 0 Then
                    booSuccess = False
                    Exit For
                End If
            Next
        Catch ex As Exception
            booSuccess = False
        End Try
        If booSuccess Then
            If dbUpdateRecord("[AppTableIds]", "[LinkIds]", lngNewLinkId, "[PKeyId] = 1") = 0 Then
                booSuccess = False
            End If
        Else
            ' The undo covers all three tables this method inserted into for the new id.
            DbDeleteRecords("[StudyBkmks]", "[DocId] = " & lngNewId.ToString)
            DbDeleteRecords("[DocBkmkIds]", "[DocId] = " & lngNewId.ToString)
            DbDeleteRecords("[StudyDocLinks]", "[AnchorDocId] = " & lngNewId.ToString & _
                " OR [LinkDocId] = " & lngNewId.ToString)
        End If
        frmNotify.Dispose()
        Return booSuccess
    End Function

    ''' <summary>
    ''' Writes the StudyDocs row from the form controls. Code "2" or a zero id adds a row through
    ''' AddDoc; otherwise all nine columns of the existing row are overwritten, whether changed or
    ''' not. Returns the row's id, or 0 after telling the user when the write fails or throws.
    ''' </summary>
    Private Function UpdateDocSpecs(ByVal strChoice As String) As Int64
        Dim lngSubtopicId As Int64
        Dim lngTaskId As Int64
        Dim strUpdFields As String = ""
        Dim strUpdValues As String = ""
        Dim strUpdWhere As String = ""
        Dim lngReturn As Int64
        Dim strSeperator As String

        strSeperator = Chr(176)
        lngReturn = lngDocId
        ' An empty list and no selection both store 0, so the id columns never receive -1.
        If cbSubtopics.Items.Count = 0 Then
            lngSubtopicId = 0
        ElseIf cbSubtopics.SelectedIndex = -1 Then
            lngSubtopicId = 0 'subtopic may be null so id would be -1
        Else
            lngSubtopicId = cbSubtopics.SelectedValue
        End If
        If cbTasks.Items.Count = 0 Then
            lngTaskId = 0
        ElseIf cbTasks.SelectedIndex = -1 Then
            lngTaskId = 0 'is just for different docs button
        Else
            lngTaskId = cbTasks.SelectedValue
        End If
        Try

            ' Code "2" adds a row even when lngDocId is set, which is how a copy keeps the source
            ' row.
            If (lngDocId = 0 Or strChoice = "2") Then 'means add
                'add main doc record
                lngReturn = AddDoc(lngSubtopicId, lngTaskId)
            Else
                'update record - check for changed fields
                If lngDocId > 0 Then
                    ' DocName receives the bare file name and TopicId the selected topic, so a
                    ' rename or topic move is recorded here before UpdateDocData moves the file.
                    strUpdFields = "[DocName]" & strSeperator & "[DocDescr]" & strSeperator & "[DocBibleRefs]" & _
                        strSeperator & "[DocKeywords]" & strSeperator & "[ProjId]" & strSeperator & _
                        "[SubtopicId]" & strSeperator & "[TaskId]" & strSeperator & "[TopicId]" & strSeperator & _
                        "[MemberId]"
                    strUpdValues = "'" & tbDocName.Text.Replace("'", "''") & "'" & strSeperator & _
                        "'" & tbDocDescr.Text.Replace("'", "''") & "'" & strSeperator & _
                        "'" & tbBibleRefs.Text.Replace("'", "''") & "'" & strSeperator & _
                        "'" & tbKeywords.Text.Replace("'", "''") & "'" & strSeperator & _
                        cbProjects.SelectedValue & strSeperator & _
                        lngSubtopicId.ToString & strSeperator & _
                        lngTaskId.ToString & strSeperator & _
                        cbTopics.SelectedValue & strSeperator & _
                        CInt(cbbMembers.SelectedValue)

                    strUpdWhere = "[DocId] = " & lngDocId.ToString
                    If dbUpdateRecord("StudyDocs", strUpdFields, strUpdValues, strUpdWhere) = 0 Then
                        MsgBox("Unable to update StudyDocs table", MsgBoxStyle.Exclamation, "Error on database update")
                        Return 0
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox("Error on save:" & vbCr & ex.Message & vbCr & "Can CANCEL save or edit data.")
            lngReturn = 0
        End Try
        Return lngReturn
    End Function

    ''' <summary>
    ''' Takes the next DocId from the AppTableIds counter, writes the counter back first, then
    ''' inserts the StudyDocs row. If the insert fails, the counter stays advanced and that id is
    ''' never used. Either failure returns 0. The local lngDocId hides the shared field of the same
    ''' name, so the form's id is not changed here.
    ''' </summary>
    Private Function AddDoc(ByVal lngSubtopicId As Int64, ByVal lngTaskId As Int64) As Int64
        'get id from AppTableIds and update it
        Dim lngDocId As Integer
        Dim REPL As String
        Dim FIELDS As String
        Dim VALUES As String

        lngDocId = dbLookupLng("[AppTableIds]", "[DocId]", "[PKeyId] = 1")
        lngDocId += 1
        If dbUpdateRecord("[AppTableIds]", "[DocId]", lngDocId.ToString, "[PKeyId] = 1") <= 0 Then
            MsgBox("Unable to update table id value.", MsgBoxStyle.Exclamation, "Error on database update.")
            Return 0
        End If
        REPL = Chr(176)
        FIELDS = "[DocId],[DocName],[DocDescr],[DocBibleRefs],[DocKeywords],[ProjId],[SubtopicId],[TaskId]," & _
            "[TopicId],[DocVersion],[MemberId]"
        ' Converts the field list to the same separator as the value list.
        FIELDS = FIELDS.Replace(",", REPL)
        ' DocVersion is stamped from clsAppInit only on a new row; the update in UpdateDocSpecs
        ' leaves it alone.
        VALUES = lngDocId.ToString & REPL & _
            "'" & tbDocName.Text.Replace("'", "''") & "'" & REPL & _
            "'" & tbDocDescr.Text.Replace("'", "''") & "'" & REPL & _
            "'" & tbBibleRefs.Text.Replace("'", "''") & "'" & REPL & _
            "'" & tbKeywords.Text.Replace("'", "''") & "'" & REPL & _
            cbProjects.SelectedValue & REPL & _
            lngSubtopicId.ToString & REPL & _
            lngTaskId.ToString & REPL & _
            cbTopics.SelectedValue & REPL & clsAppInit.DocVersion & REPL & _
            CInt(cbbMembers.SelectedValue)
        If dbInsertRecord("StudyDocs", FIELDS, VALUES) = 0 Then
            MsgBox("Unable to update StudyDocs table", MsgBoxStyle.Exclamation, _
                   "Error on database insert.")
            Return 0
        End If
        Return lngDocId
    End Function

    ''' <summary>
    ''' Prepares the form before it is shown. It points each table adapter at
    ''' clsAppInit.SqlConnectionString, fills the lookup tables, loads the current document's row
    ''' into drDocs, sets help and tooltips, and fills the owner list. Values are copied into the
    ''' controls later, in Shown.
    ''' </summary>
    Private Sub frmDefineNewDoc_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '20160710 populate project and task cbbs
        Me.StudySubtopicsTableAdapter.Connection.ConnectionString = clsAppInit.SqlConnectionString
        Me.StudySubtopicsTableAdapter.Fill(Me.MyBibleStudyDataDataSet.StudySubtopics)
        With Me.StudySubtopicsBindingSource
            .Sort = "SubtopicTitle"
        End With
        Me.StudyTopicsTableAdapter.Connection.ConnectionString = clsAppInit.SqlConnectionString
        Me.StudyTopicsTableAdapter.FillSortByName(Me.MyBibleStudyDataDataSet.StudyTopics)
        With Me.StudyTopicsBindingSource
            ' MemberRights 1 sees every member's topics; any other level sees only its own.
            ' Projects are filtered the same way below.
            If clsAppInit.MemberRights <> 1 Then
                .Filter = "[MemberId] = " & clsAppInit.MemberId.ToString
            End If
            .Sort = "TopicTitle"
        End With 'StudyTopicsBindingSource
        Me.StudyTasksTableAdapter.Connection.ConnectionString = clsAppInit.SqlConnectionString
        Me.StudyTasksTableAdapter.Fill(Me.MyBibleStudyDataDataSet.StudyTasks)
        With Me.StudyTasksBindingSource
            .Sort = "TaskName"
        End With
        Me.StudyProjsTableAdapter.Connection.ConnectionString = clsAppInit.SqlConnectionString
        Me.StudyProjsTableAdapter.FillSortByName(Me.MyBibleStudyDataDataSet.StudyProjs)
        With Me.StudyProjsBindingSource
            If clsAppInit.MemberRights <> 1 Then
                .Filter = "[MemberId] = " & clsAppInit.MemberId.ToString
            End If
            .Sort = "ProjName"
        End With
        SetPreferences(Me)
        Me.Refresh()
        Dim strOrigMember As String
        'get values of existing doc for changes
        taDocs.Connection.ConnectionString = clsAppInit.SqlConnectionString
        ' Fills the whole StudyDocs table and filters it in memory; with lngDocId 0 the Select
        ' returns no rows.
        taDocs.Fill(Me.MyBibleStudyDataDataSet.StudyDocs)
        Dim strDocFilter As String = "DocId = " & lngDocId.ToString
        drDocs = Me.MyBibleStudyDataDataSet.Tables("StudyDocs").Select(strDocFilter)
        'This is only process that alters doc name
        'set up tooltips
        HelpProvider1.HelpNamespace = Application.StartupPath & "\MBSAHelp.chm"
        HelpProvider1.SetHelpKeyword(Me, "DefineDocuments")
        Dim toolTip1 As New ToolTip()
        toolTip1.SetToolTip(cbbMembers, "Assign owner of document.  Defaults to current user.")
        toolTip1.SetToolTip(cbProjects, "Assign to a Project.")
        toolTip1.SetToolTip(cbTopics, "Assign to a Topic, also specifies folder name of document on disk.")
        toolTip1.SetToolTip(tbDocName, "Specify name of document.  Change name enables option to save as new doc or rename existing.")
        toolTip1.SetToolTip(tbDocDescr, "Describe this document.")
        toolTip1.SetToolTip(tbKeywords, "List keywords or phrases seperated by semi-colon.  Used when searching for documents.")
        toolTip1.SetToolTip(tbBibleRefs, "List Bible references or phrases seperated by semi-colon.  Used when searching for documents.")
        'FIll cbb of members and set to doc owner or current user if new doc
        tbDocName.ReadOnly = booNameReadonly
        dtMembers = modFuncts.dbGetDataTable("SELECT * FROM [Members]")
        cbbMembers.DataSource = dtMembers
        cbbMembers.ValueMember = "MemberId"
        cbbMembers.DisplayMember = "UserName"
        strOrigMember = ""
        ' An existing document keeps its stored owner; a new one defaults to the signed-in user
        ' name.
        If drDocs.Count > 0 Then
            strOrigMember = dbLookup("[Members]", "[UserName]", "[MemberId] = " & drDocs(0).Item("MemberId").ToString)
            ' FindStringExact returns -1 when no name matches, which leaves no owner selected.
            cbbMembers.SelectedIndex = cbbMembers.FindStringExact(strOrigMember)
        Else
            cbbMembers.SelectedIndex = cbbMembers.FindStringExact(clsAppInit.UserName)
        End If
    End Sub

    ''' <summary>
    ''' Selects topic, subtopic, project and task in the combos from drDocs(0). It reloads the
    ''' subtopic and task lists so they hold only the chosen topic's or project's rows before
    ''' selecting in them. Items are found with FindString, which picks the first entry whose text
    ''' starts with the title, ignoring case. Any error is shown in a message box and the remaining
    ''' selections are skipped; the return value is always -1.
    ''' </summary>
    Private Function SetComboboxes() As Integer
        Dim drTemp() As DataRow
        Dim strFilter As String

        Try 'set subtopic cbb
            'set topic cbb
            If drDocs(0)("TopicId") Is Nothing Or drDocs(0)("TopicId") = 0 Then
                cbTopics.SelectedIndex = cbTopics.FindString("NONE")
                cbSubtopics.SelectedIndex = cbSubtopics.FindString("NONE")
            Else
                strFilter = "TopicId = " & drDocs(0)("TopicId").ToString
                drTemp = MyBibleStudyDataDataSet.Tables("StudyTopics").Select(strFilter)
                ' FindString returns -1 when the title is not in the combo's filtered list, which
                ' leaves no topic selected.
                cbTopics.SelectedIndex = cbTopics.FindString(drTemp(0).Item("TopicTitle"))
                'this will force combobox to include subtopics for selected topic
                StudySubtopicsTableAdapter.FillByTopicId(Me.MyBibleStudyDataDataSet.StudySubtopics, _
                    cbTopics.SelectedValue.ToString)
                cbSubtopics.Refresh()
                If drDocs(0)("SubtopicId") Is Nothing Or drDocs(0)("SubtopicId") = 0 Then
                    cbSubtopics.SelectedIndex = cbSubtopics.FindString("NONE")
                Else
                    strFilter = "SubtopicId = " & drDocs(0)("SubtopicId").ToString
                    drTemp = MyBibleStudyDataDataSet.Tables("StudySubtopics").Select(strFilter)
                    cbSubtopics.SelectedIndex = cbSubtopics.FindString(drTemp(0).Item("SubtopicTitle"))
                End If
            End If
            'set project cbb
            If drDocs(0)("ProjId") Is Nothing Or drDocs(0)("ProjId") = 0 Then
                cbProjects.SelectedIndex = cbProjects.FindString("NONE")
                cbTasks.SelectedIndex = cbTasks.FindString("NONE")
            Else
                strFilter = "ProjId = " & drDocs(0)("ProjId").ToString
                drTemp = MyBibleStudyDataDataSet.Tables("StudyProjs").Select(strFilter)
                cbProjects.SelectedIndex = cbProjects.FindString(drTemp(0).Item("ProjName"))
                'this forces tasks cbb to have Project's tasks
                StudyTasksTableAdapter.FillByProjId(Me.MyBibleStudyDataDataSet.StudyTasks, _
                    cbProjects.SelectedValue.ToString)
                cbTasks.Refresh()
                'set task cbb
                If drDocs(0)("TaskId") Is Nothing Or drDocs(0)("TaskId") = 0 Then
                    cbTasks.SelectedIndex = cbTasks.FindString("NONE")
                Else
                    strFilter = "TaskId = " & drDocs(0)("TaskId").ToString
                    drTemp = MyBibleStudyDataDataSet.Tables("StudyTasks").Select(strFilter)
                    ' A task id with no row in the reloaded table is reported rather than
                    ' selected, so the user can pick another task.
                    If drTemp.Count > 0 Then
                        cbTasks.SelectedIndex = cbTasks.FindString(drTemp(0).Item("TaskName"))
                    Else
                        MsgBox("Task has been deleted.  Need to reassign.")
                    End If
                End If 'task
            End If 'project
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try

        Return -1
    End Function

    ''' <summary>
    ''' Runs when focus leaves an editable name box. An empty name keeps focus there, and any name
    ''' not ending in lower-case ".rtf" has it appended: "Psalm" becomes "Psalm.rtf" and "Psalm.RTF"
    ''' becomes "Psalm.RTF.rtf". OrElse keeps Substring from running on names shorter than four
    ''' characters.
    ''' </summary>
    Private Sub tbDocName_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tbDocName.Validating
        If tbDocName.ReadOnly Then Exit Sub
        If tbDocName.Text = "" Then
            MsgBox("Invalid file name")
            e.Cancel = True
            Exit Sub
        End If 'complete msg box forRTF name
        If tbDocName.Text.Length < 4 OrElse tbDocName.Text.Substring(tbDocName.Text.Length - 4, 4) <> ".rtf" Then
            tbDocName.Text = tbDocName.Text & ".rtf"
        End If

    End Sub

    ''' <summary>
    ''' Closes only after the user confirms. A LastFormProcessResult of 0 tells the caller nothing
    ''' was saved, and a No answer leaves the form open with its edits.
    ''' </summary>
    Private Sub butCancel_Click(sender As System.Object, e As System.EventArgs) Handles butCancel.Click
        If MsgBox("Are you sure you want to Cancel document definition?", MsgBoxStyle.YesNo, "Confirm Cancel Save") = MsgBoxResult.Yes Then
            clsAppInit.LastFormProcessResult = 0
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Copies the loaded values into the controls once the form is visible, after Load has filled
    ''' the lists they depend on.
    ''' </summary>
    Private Sub frmDefineNewDoc_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        If lngDocId <> 0 Then 'show existing data
            tbDocDescr.Text = drDocs(0)("DocDescr")
            tbBibleRefs.Text = drDocs(0)("DocBibleRefs")
            tbKeywords.Text = drDocs(0)("DocKeywords")
            ' Takes the text after the first backslash, e.g. "My Notes\Psalm.rtf" gives
            ' "Psalm.rtf". A path without a backslash is kept whole, because IndexOf returns -1
            ' and the substring starts at 0.
            If strDocName.Length > 0 Then
                tbDocName.Text = strDocName.Substring(strDocName.IndexOf("\") + 1)
            Else
                tbDocName.Text = drDocs(0)("DocName")
            End If
            ' The member's preference decides the starting focus. With UpdateDocSpecsOnExit off,
            ' the caret goes to the start of the description; with it on, the OK button takes
            ' focus.
            If Not CBool(dbLookup("[Members]", "[UpdateDocSpecsOnExit]", "[MemberId] = " _
                & clsAppInit.MemberId.ToString)) Then
                tbDocDescr.Focus()
                tbDocDescr.Select(0, 0)
            Else
                butOk.Focus()
            End If
            SetComboboxes() 'set values in cbbs to current values
        Else
            ' A new document always needs a name, so the box is unlocked whatever the shared flag
            ' says.
            If tbDocName.ReadOnly Then tbDocName.ReadOnly = False
            If strDocName = "" Then
                tbDocName.Text = ""
            ElseIf strDocName.IndexOf("\") >= 0 Then
                tbDocName.Text = strDocName.Substring(strDocName.IndexOf("\") + 1)
            Else
                tbDocName.Text = strDocName
            End If

            ' New documents start with every combo on its NONE entry. OK refuses the NONE topic,
            ' so the user must choose one.
            cbProjects.SelectedIndex = cbProjects.FindString("NONE")
            cbTopics.SelectedIndex = cbTopics.FindString("NONE")
            cbSubtopics.SelectedIndex = cbSubtopics.FindString("NONE")
            cbTasks.SelectedIndex = cbTasks.FindString("NONE")
        End If
    End Sub

    ''' <summary>
    ''' Reloads the task list with only the chosen project's tasks, then selects the binding
    ''' source's current row after the refill.
    ''' </summary>
    Private Sub cbProjects_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cbProjects.SelectionChangeCommitted
        'force fillbyid of tasks table
        'need to assign valuemember to target datamember of cbb
        StudyTasksTableAdapter.FillByProjId(Me.MyBibleStudyDataDataSet.StudyTasks, _
            cbProjects.SelectedValue.ToString)
        cbTasks.SelectedIndex = StudyTasksBindingSource.Position
        cbTasks.Refresh()
    End Sub

    ''' <summary>
    ''' Does the same for the chosen topic's subtopics, and sets booTopicChanged to record that the
    ''' user changed the topic.
    ''' </summary>
    Private Sub cbTopics_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cbTopics.SelectionChangeCommitted
        StudySubtopicsTableAdapter.FillByTopicId(Me.MyBibleStudyDataDataSet.StudySubtopics, _
            cbTopics.SelectedValue.ToString)
        cbSubtopics.SelectedIndex = StudySubtopicsBindingSource.Position
        cbSubtopics.Refresh()
        booTopicChanged = True
    End Sub

    ''' <summary>
    ''' Edits projects in a separate modal form, then refills projects and all tasks, not just the
    ''' selected project's, so new entries appear. The sort and filter set on the binding sources in
    ''' Load still apply.
    ''' </summary>
    Private Sub butAddProject_Click(sender As System.Object, e As System.EventArgs) Handles butAddProject.Click
        frmEditProjects.ShowDialog()
        frmEditProjects.Dispose()
        StudyProjsTableAdapter.Fill(Me.MyBibleStudyDataDataSet.StudyProjs)
        StudyProjsBindingSource.ResetBindings(False)
        StudyTasksTableAdapter.Fill(Me.MyBibleStudyDataDataSet.StudyTasks)
        StudyTasksBindingSource.ResetBindings(False)
    End Sub

    Private Sub butAddTopic_Click(sender As System.Object, e As System.EventArgs) Handles butAddTopic.Click
        frmEditTopics.ShowDialog()
        frmEditTopics.Dispose()
        StudyTopicsTableAdapter.Fill(Me.MyBibleStudyDataDataSet.StudyTopics)
        StudyTopicsBindingSource.ResetBindings(False)
        StudySubtopicsTableAdapter.Fill(Me.MyBibleStudyDataDataSet.StudySubtopics)
        StudySubtopicsBindingSource.ResetBindings(False)
        ' Clears the topic selection so the user picks again from the refreshed list.
        cbTopics.SelectedIndex = -1
        cbTopics.Focus()
    End Sub

    ''' <summary>
    ''' Checks for a file already at the target topic\name path. If one exists, the user may delete
    ''' it: the .rtf and its .bak are removed, along with any other StudyDocs row of the same name
    ''' and topic and that row's bookmark and link rows. Returns False only when the user keeps the
    ''' file.
    ''' </summary>
    Private Function CheckDocExists() As Boolean
        'verify that  file doesn't exist in specified topic
        Dim strName As String = ""
        Dim lngExistingDocId As Int64
        Dim strWhere As String
        Dim strDocId As String
        Dim strFullName As String

        strFullName = clsAppInit.DocFolder & cbTopics.Text & "\" & tbDocName.Text
        If File.Exists(strFullName) Then
            If MsgBox("Document already exists under specified topic." &
                      vbCrLf & _
                      "Delete the existing?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                'delete file and check for and update table records
                File.Delete(strFullName)
                strFullName = strFullName.Replace(".rtf", ".bak")
                If File.Exists(strFullName) Then
                    File.Delete(strFullName)
                End If
                strWhere = "[DocName] = '" & tbDocName.Text.Replace("'", "''") & "' AND [TopicId] = " & cbTopics.SelectedValue.ToString
                lngExistingDocId = dbLookupLng("[StudyDocs]", "[DocId]", strWhere)
                ' -1 from dbLookupLng means no row. The document being edited is never deleted, so
                ' saving it under its own name keeps its row.
                If lngExistingDocId <> -1 AndAlso lngDocId <> lngExistingDocId Then
                    'delete all related rows
                    strDocId = lngExistingDocId.ToString
                    DbDeleteRecords("[StudyDocs]", "[DocId] = " & strDocId)
                    DbDeleteRecords("[StudyBkmks]", "[DocId] = " & strDocId)
                    DbDeleteRecords("[StudyDocLinks]", "[AnchorDocId] = " & strDocId & _
                        " OR [LinkDocId] = " & strDocId)
                End If
            Else
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Moves this document's bookmarks from My topics to the matching MBIM topics. A title "My X"
    ''' maps to the topic "MBIM X" and to the subtopic of the same title under it. A missing topic
    ''' or subtopic falls back to "MBIM Doctrines of Faith" and the NONE subtopic, with a warning.
    ''' Bookmarks already under MBIM or NONE are left alone. Afterwards VerifyLinkAnchors reports
    ''' anchors outside MBIM. Returns False only when an exception is raised.
    ''' </summary>
    Private Function ChangeBkmkTopicsToMBSA(ByVal lngDocId As Int64) As Boolean
        Dim dtBkmks As DataTable
        Dim lngTopicId As Int64
        Dim strTopicTitle As String = ""
        Dim lngSubtopicId As Int64
        Dim strSubtopic As String = ""
        Dim strWhere As String = ""
        Dim intUpdReturn As Integer = 0
        Dim lngDefaultTopicId As Int64 = 0
        Dim lngDefaultSubtopicId As Int64 = 0
        Dim strUpdValues As String = ""
        Dim strUpdWhere As String = ""

        'called when checking myBible bookmarks for ones that previously had mbim topics

        dtBkmks = dbGetDataTable("SELECT * FROM StudyBkmks WHERE [DocId] = " & lngDocId.ToString)
        'assign new topic and subtopic ids
        lngDefaultTopicId = dbLookupLng("[StudyTopics]", "[TopicId]", "[TopicTitle] = '" & _
            "MBIM Doctrines of Faith" & "'")
        lngDefaultSubtopicId = dbLookupLng("[StudySubtopics]", "[SubtopicId]", "[SubtopicTitle] = 'NONE'")
        intUpdReturn = 0
        strSubtopic = ""
        Try

            For Each drBkmk As DataRow In dtBkmks.Rows
                'get the topic id for this bookmark
                intUpdReturn = -1 'reset to impossible condition
                strTopicTitle = dbLookup("[StudyTopics]", "[TopicTitle]", "[TopicId] = " &
                       drBkmk.Item("TopicId").ToString)
                ' An empty title means the bookmark's TopicId has no StudyTopics row.
                If strTopicTitle.Length = 0 Then
                    lngTopicId = lngDefaultTopicId
                    lngSubtopicId = lngDefaultSubtopicId
                    MsgBox("Bookmark assigned to topic that no longer exists Bkmk Keyid = " _
                           & drBkmk.Item("PKeyId").ToString, MsgBoxStyle.Exclamation, "Topic Error")
                ElseIf strTopicTitle.StartsWith("MBIM") Or strTopicTitle = "NONE" Then
                    ' 0 skips the update for bookmarks that need no change.
                    lngTopicId = 0
                ElseIf strTopicTitle.StartsWith("My ") Then
                    'change topic from mybible to mbim doctrines of faith
                    strTopicTitle = strTopicTitle.Replace("My ", "MBIM ")
                    strWhere = "[TopicTitle] = '" & strTopicTitle.Replace("'", "''") & "'"
                    lngTopicId = dbLookupLng("[StudyTopics]", "TopicId", strWhere)
                    If lngTopicId > 0 Then
                        strWhere = "[TopicId] = " & drBkmk("TopicId").ToString & _
                            " AND [SubtopicId] = " & drBkmk("SubtopicId").ToString
                        ' The subtopic title is read under the old topic and then looked up under
                        ' the new one, so subtopics are matched by title, not by id.
                        strSubtopic = dbLookup("[StudySubtopics]", "[SubtopicTitle]", strWhere)
                        strWhere = "[TopicId] = " & lngTopicId.ToString & " AND [SubtopicTitle] = '" & _
                            strSubtopic.Replace("'", "''") & "'"
                        lngSubtopicId = dbLookupLng("[StudySubtopics]", "[SubtopicId]", strWhere)
                        If lngSubtopicId = -1 Then
                            'assign 'NONE' as subtopic
                            lngSubtopicId = lngDefaultSubtopicId
                            MsgBox("Bookmark assigned to subtopic not found in MBIM SubtopicId = " _
                                   & drBkmk("SubtopicId").ToString & " Bkmk Keyid = " _
                                   & drBkmk("PKeyId").ToString, MsgBoxStyle.Exclamation, "Subtopic Error")
                        End If
                    Else
                        lngTopicId = lngDefaultTopicId
                        lngSubtopicId = lngDefaultSubtopicId
                        MsgBox("Bookmark assigned to topic not found in MBIM TopicId = " _
                               & drBkmk("TopicId").ToString & " Bookmark Keyid = " _
                                   & drBkmk("PKeyId").ToString, MsgBoxStyle.Exclamation, "Topic Error")
                    End If
                Else
                    lngTopicId = lngDefaultTopicId
                    lngSubtopicId = lngDefaultSubtopicId
                    MsgBox("Bookmark assigned to topic other than My or MBIM Bkmk Keyid = " & _
                        drBkmk("PKeyId").ToString, MsgBoxStyle.Exclamation, "Topic Error")
                End If
                ' A failed default-topic lookup gives -1, which also skips the update.
                If lngTopicId > 0 Then
                    strUpdValues = lngTopicId.ToString & "," & lngSubtopicId.ToString
                    strUpdWhere = "[PKeyId] = " & drBkmk("PKeyId").ToString
                    intUpdReturn = dbUpdateRecord("[StudyBkmks]", "[TopicId],[SubtopicId]", strUpdValues, strUpdWhere)
                End If
                ' The first failed update stops the loop. Earlier rows stay updated, and the
                ' method still goes on to verify links and return True.
                If intUpdReturn = 0 Then
                    MsgBox("Update bookmark Topic failed. " & vbCr & "Bookmark name: " & drBkmk("BkmkName").ToString & _
                           " Missing or invalid Topic for MBIM docs: " & strTopicTitle, MsgBoxStyle.Critical, "Database Error")
                    Exit For
                End If
            Next

            'verify each link saved still exists

            VerifyLinkAnchors(lngDocId)
        Catch ex As Exception
            dtBkmks.RejectChanges()
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Reports, without changing any data, each link from a bookmark in this document whose anchor
    ''' document's topic does not start with MBIM. Links are matched on LinkDocId and LinkBkmkId,
    ''' with one query per bookmark and one topic lookup per link.
    ''' </summary>
    Private Sub VerifyLinkAnchors(ByVal lngDocId As Int64)
        Dim dtBkmks As DataTable
        Dim dtLinks As DataTable
        Dim lngTopicId As Int64
        Dim strTopicTitle As String

        lngTopicId = 0
        strTopicTitle = ""
        dtBkmks = modFuncts.dbGetDataTable("SELECT * FROM [StudyBkmks] WHERE [DocId] = " & lngDocId.ToString)
        For Each drBkmk As DataRow In dtBkmks.Rows
            'verify links
            dtLinks = modFuncts.dbGetDataTable("SELECT * FROM StudyDocLinks WHERE [LinkDocId] = " _
                                               & lngDocId.ToString & " AND [LinkBkmkId] = " _
                                               & drBkmk.Item("BkmkId").ToString)
            For Each drLink As DataRow In dtLinks.Rows
                'verify anchors
                lngTopicId = modFuncts.dbLookupLng("[StudyDocs]", "[TopicId]", "[DocId] = " & _
                                                   drLink.Item("AnchorDocId").ToString)
                strTopicTitle = modFuncts.dbLookup("[StudyTopics]", "[TopicTitle]", "[TopicId] = " & _
                                                   lngTopicId.ToString)
                If Not strTopicTitle.StartsWith("MBIM") Then
                    'Something is wrong and need to repair link anchors 
                    MsgBox("Bookmark linked to anchor in non-MBIM doc" & _
                           "DocId = " & lngDocId.ToString & " BkmkId = " & _
                           drBkmk.Item("BkmkId").ToString, MsgBoxStyle.Exclamation, "Link Invalid")
                End If
            Next
        Next
    End Sub

End Class
