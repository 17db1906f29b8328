''' <summary>
''' Database helpers that every form calls. Table, field and where texts are SQL fragments built by
''' the callers, and values come as SQL literals, text already quoted.
''' </summary>
Module modFuncts

    ''' <summary>
    ''' The rows of a query, or Nothing when the query fails.
    ''' </summary>
    Public Function dbGetDataTable(ByVal strSql As String) As DataTable
        Dim dtData As New DataTable
        Try
            Using conData As New SqlServerCe.SqlCeConnection(clsAppInit.SqlConnectionString)
                Dim daData As New SqlServerCe.SqlCeDataAdapter
                daData.SelectCommand = New SqlServerCe.SqlCeCommand(strSql, conData)
                daData.Fill(dtData)
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
        Return dtData
    End Function

    ''' <summary>
    ''' The first row that matches, or Nothing when none does.
    ''' </summary>
    Public Function DBGetRow(ByVal strTable As String, ByVal strWhere As String) As DataRow
        Dim dtData As DataTable = dbGetDataTable("SELECT * FROM " & strTable & " WHERE " & strWhere)
        If dtData Is Nothing OrElse dtData.Rows.Count = 0 Then
            Return Nothing
        End If
        Return dtData.Rows(0)
    End Function

    ''' <summary>
    ''' The field of the first row that matches as text, or "" when none does.
    ''' </summary>
    Public Function dbLookup(ByVal strTable As String, ByVal strField As String, ByVal strWhere As String) As String
        Dim dtData As DataTable = dbGetDataTable("SELECT " & strField & " FROM " & strTable & " WHERE " & strWhere)
        If dtData Is Nothing OrElse dtData.Rows.Count = 0 Then
            Return ""
        End If
        Return dtData.Rows(0)(0).ToString
    End Function

    ''' <summary>
    ''' The field of the first row that matches as a number, or -1 when none does.
    ''' </summary>
    Public Function dbLookupLng(ByVal strTable As String, ByVal strField As String, ByVal strWhere As String) As Int64
        Dim strValue As String = dbLookup(strTable, strField, strWhere)
        If strValue = "" Then
            Return -1
        End If
        Return CLng(strValue)
    End Function

    ''' <summary>
    ''' The rows inserted, or 0 on failure. Fields and values are joined by "," or by Chr(176).
    ''' </summary>
    Public Function dbInsertRecord(ByVal strTable As String, ByVal strFields As String, ByVal strValues As String) As Integer
        Try
            Return dbExecute("INSERT INTO " & strTable & " (" & strFields.Replace(Chr(176), ",") & ") VALUES (" & _
                strValues.Replace(Chr(176), ",") & ")")
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' The rows changed, or -1 on failure. Fields are joined by "," or by Chr(176); values by
    ''' Chr(176), or by "," when there is no Chr(176). A value may be a number.
    ''' </summary>
    Public Function dbUpdateRecord(ByVal strTable As String, ByVal strFields As String, ByVal objValues As Object, ByVal strWhere As String) As Integer
        Dim astrFields() As String = strFields.Split(Chr(176), ","c)
        Dim strValues As String = CStr(objValues)
        ' Split no further than the number of fields, so one text value may hold commas.
        Dim astrValues() As String = Split(strValues, If(strValues.Contains(Chr(176)), Chr(176), ","), astrFields.Length)
        Dim strSet As String = ""
        Try
            For intField As Integer = 0 To astrFields.Length - 1
                If intField > 0 Then
                    strSet &= ", "
                End If
                strSet &= astrFields(intField) & " = " & astrValues(intField)
            Next
            Return dbExecute("UPDATE " & strTable & " SET " & strSet & " WHERE " & strWhere)
        Catch ex As Exception
            Return -1
        End Try
    End Function

    Public Sub DbDeleteRecords(ByVal strTable As String, ByVal strWhere As String)
        Try
            dbExecute("DELETE FROM " & strTable & " WHERE " & strWhere)
        Catch ex As Exception
            MsgBox("Delete failed: " & ex.Message, MsgBoxStyle.Exclamation, "Database Error")
        End Try
    End Sub

    ''' <summary>
    ''' Takes the next id from the AppTableIds counter in that field, or 0 when the counter cannot be
    ''' updated.
    ''' </summary>
    Friend Function dbNextTableId(ByVal strIdField As String) As Int64
        Dim lngId As Int64 = dbLookupLng("[AppTableIds]", strIdField, "[PKeyId] = 1") + 1
        If dbUpdateRecord("[AppTableIds]", strIdField, lngId, "[PKeyId] = 1") <= 0 Then
            MsgBox("Unable to update table id value.", MsgBoxStyle.Exclamation, "Error on database update.")
            Return 0
        End If
        Return lngId
    End Function

    Private Function dbExecute(ByVal strSql As String) As Integer
        Using conData As New SqlServerCe.SqlCeConnection(clsAppInit.SqlConnectionString)
            conData.Open()
            Return New SqlServerCe.SqlCeCommand(strSql, conData).ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' Applies the current member's colours: PageBackgroundColor to the form, ControlBackgroundColor
    ''' to its text and combo boxes. An empty colour leaves the designer's one.
    ''' </summary>
    Public Sub SetPreferences(ByVal frmTarget As Form)
        Dim drMember As DataRow = DBGetRow("[Members]", "[MemberId] = " & clsAppInit.MemberId.ToString)
        If drMember Is Nothing Then
            Exit Sub
        End If
        If drMember("PageBackgroundColor").ToString.Length > 0 Then
            frmTarget.BackColor = ColorTranslator.FromHtml(drMember("PageBackgroundColor"))
        End If
        If drMember("ControlBackgroundColor").ToString.Length > 0 Then
            SetControlColors(frmTarget.Controls, ColorTranslator.FromHtml(drMember("ControlBackgroundColor")))
        End If
    End Sub

    Private Sub SetControlColors(ByVal ctlsParent As Control.ControlCollection, ByVal clrControl As Color)
        For Each ctl As Control In ctlsParent
            If TypeOf ctl Is TextBoxBase OrElse TypeOf ctl Is ComboBox Then
                ctl.BackColor = clrControl
            End If
            SetControlColors(ctl.Controls, clrControl)
        Next
    End Sub
End Module
