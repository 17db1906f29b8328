''' <summary>
''' The start: makes the database from the shipped schema when its file is missing, reads app.config
''' into clsAppInit, signs in the member and shows the document window.
''' </summary>
Module modMain

    Public Sub Main(ByVal astrArgs() As String)
        Application.EnableVisualStyles()
        If AppInit(If(astrArgs.Length > 0, astrArgs(0), "")) Then
            Application.Run(frmEditDoc)
        End If
    End Sub

    ''' <summary>
    ''' Signs in the member of that UserName, or the first member when it is "". |DataDirectory| in
    ''' app.config is the AppDomain's DataDirectory, else the program's folder. False when the
    ''' member is unknown.
    ''' </summary>
    Public Function AppInit(ByVal strUserName As String) As Boolean
        Dim strDataDir As String = If(AppDomain.CurrentDomain.GetData("DataDirectory"), AppDomain.CurrentDomain.BaseDirectory)
        Dim csbData As New Common.DbConnectionStringBuilder
        Dim taMembers As New myBibleStudyDataDataSetTableAdapters.MembersTableAdapter
        Dim drMembers() As DataRow

        clsAppInit.SqlConnectionString = My.MySettings.Default.myBibleStudyDataConnectionString.Replace("|DataDirectory|", strDataDir)
        csbData.ConnectionString = clsAppInit.SqlConnectionString
        If Not IO.File.Exists(csbData("Data Source")) Then
            Using conData As New SqlServerCe.SqlCeConnection(clsAppInit.SqlConnectionString)
                conData.Open()
                Dim cmdSchema As New SqlServerCe.SqlCeCommand(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "myBibleStudyData.sql")), conData)
                cmdSchema.ExecuteNonQuery()
            End Using
        End If
        clsAppInit.DocFolder = Configuration.ConfigurationManager.AppSettings("DocFolder").Replace("|DataDirectory|", strDataDir)
        clsAppInit.DocVersion = CInt(Configuration.ConfigurationManager.AppSettings("DocVersion"))
        clsAppInit.AppVersionLevel = CInt(Configuration.ConfigurationManager.AppSettings("AppVersionLevel"))
        clsAppInit.EditSysDocs = CBool(Configuration.ConfigurationManager.AppSettings("EditSysDocs"))

        taMembers.Connection.ConnectionString = clsAppInit.SqlConnectionString
        drMembers = taMembers.GetData().Select(If(strUserName = "", "", "[UserName] = '" & strUserName.Replace("'", "''") & "'"), "MemberId")
        If drMembers.Length = 0 Then
            MsgBox("Member '" & strUserName & "' is unknown.", MsgBoxStyle.Exclamation, "Sign in")
            Return False
        End If
        clsAppInit.MemberId = drMembers(0)("MemberId")
        clsAppInit.UserName = drMembers(0)("UserName")
        clsAppInit.MemberRights = drMembers(0)("AccessLevel")
        Return True
    End Function
End Module
