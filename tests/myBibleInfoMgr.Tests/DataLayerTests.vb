''' <summary>
''' Each test calls NewDatabase first, then checks modFuncts: "", -1 and Nothing for a lookup that
''' finds no row, the splitting of fields and values on commas and Chr(176), 0 or -1 for a failing
''' statement, and the member's colours on a shown form. The expected counts of 1 rely on a topic 1,
''' a member 1 and an AppTableIds row with PKeyId 1.
''' </summary>
Public Class DataLayerTests
    <Fact>
    Public Sub LookupThatFindsNothing()
        NewDatabase()
        Assert.Equal("", modFuncts.dbLookup("[StudyTopics]", "[TopicTitle]", "[TopicId] = 99"))
        Assert.Equal(-1, modFuncts.dbLookupLng("[StudyTopics]", "[TopicId]", "[TopicTitle] = 'none such'"))
        Assert.Null(modFuncts.DBGetRow("[StudyTopics]", "[TopicId] = 99"))
    End Sub

    <Fact>
    Public Sub UpdateOfFieldsJoinedByCommaAndValuesByDegreeSign()
        NewDatabase()
        ' The values are split on Chr(176) because the text holds one, into at most two parts,
        ' "'Faith, Hope'" and "2"; the fields are split on the comma.
        Assert.Equal(1, modFuncts.dbUpdateRecord("[StudyTopics]", "[TopicTitle],[MemberId]", "'Faith, Hope'" & Chr(176) & "2", "[TopicId] = 1"))
        Assert.Equal("Faith, Hope", modFuncts.dbLookup("[StudyTopics]", "[TopicTitle]", "[TopicId] = 1"))
        Assert.Equal(2, modFuncts.dbLookupLng("[StudyTopics]", "[MemberId]", "[TopicId] = 1"))
    End Sub

    ''' <summary>
    ''' A single value is not split: a number, or a text holding a comma.
    ''' </summary>
    <Fact>
    Public Sub UpdateOfASingleValue()
        NewDatabase()
        ' CStr turns the number into "41"; with one field the split is limited to one part, which
        ' also keeps the comma of the later title.
        Assert.Equal(1, modFuncts.dbUpdateRecord("[AppTableIds]", "[LinkIds]", CLng(41), "[PKeyId] = 1"))
        Assert.Equal(41, modFuncts.dbLookupLng("[AppTableIds]", "[LinkIds]", "[PKeyId] = 1"))
        Assert.Equal(1, modFuncts.dbUpdateRecord("[StudyTopics]", "[TopicTitle]", "'Faith, Hope'", "[TopicId] = 1"))
        Assert.Equal("Faith, Hope", modFuncts.dbLookup("[StudyTopics]", "[TopicTitle]", "[TopicId] = 1"))
    End Sub

    <Fact>
    Public Sub InsertOfValuesHoldingACommaAndUpdateThatFails()
        NewDatabase()
        Assert.Equal(1, modFuncts.dbInsertRecord("[StudyTopics]", "[TopicId]" & Chr(176) & "[TopicTitle]" & Chr(176) & "[MemberId]", "9" & Chr(176) & "'Faith, Hope'" & Chr(176) & "1"))
        Assert.Equal("Faith, Hope", modFuncts.dbLookup("[StudyTopics]", "[TopicTitle]", "[TopicId] = 9"))
        ' A second row with TopicId 9 is expected to fail, and the Catch turns that into 0.
        Assert.Equal(0, modFuncts.dbInsertRecord("[StudyTopics]", "[TopicId],[TopicTitle]", "9,'Twice'"))
        Assert.Equal(-1, modFuncts.dbUpdateRecord("[StudyTopics]", "[NoSuchField]", "1", "[TopicId] = 9"))
    End Sub

    ''' <summary>
    ''' The member's colours go to the form and to its text and combo boxes.
    ''' </summary>
    <Fact>
    Public Sub PreferencesColourTheForm()
        NewDatabase()
        ' There is no Chr(176), so the values split on the comma into two parts; FromHtml also
        ' reads colour names.
        modFuncts.dbUpdateRecord("[Members]", "[PageBackgroundColor],[ControlBackgroundColor]", "'LightBlue','Ivory'", "[MemberId] = 1")
        Dim frmTopics As New frmEditTopics
        ' Show raises Load, which calls SetPreferences.
        frmTopics.Show()
        Assert.Equal(Drawing.Color.LightBlue.ToArgb, frmTopics.BackColor.ToArgb)
        Assert.Equal(Drawing.Color.Ivory.ToArgb, frmTopics.tbTitle.BackColor.ToArgb)
        frmTopics.Close()
    End Sub
End Class
