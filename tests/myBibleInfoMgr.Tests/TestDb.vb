''' <summary>
''' Helpers of the tests: a fresh database made by the program's own start in a temp folder, and
''' answers to the modal windows that a job opens.
''' </summary>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
Public Module TestDb

    ''' <summary>
    ''' Points |DataDirectory| at a new temp folder and runs the start's own setup there.
    ''' </summary>
    Public Function NewDatabase(Optional ByVal strUserName As String = "") As String
        Dim strFolder As String = Path.Combine(Path.GetTempPath(), "mbim" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(strFolder)
        AppDomain.CurrentDomain.SetData("DataDirectory", strFolder)
        Messages.Clear()
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
        For Each tmrWait As Timer In lstWaiting
            tmrWait.Dispose()
        Next
        lstWaiting.Clear()
        WatchMsgBoxes()
        Assert.True(modMain.AppInit(strUserName))
        Return strFolder
    End Function

    ''' <summary>
    ''' Adds rows to a table of the test's database, each given as its SQL values.
    ''' </summary>
    Public Sub AddRows(ByVal strTable As String, ByVal strFields As String, ByVal ParamArray astrRows() As String)
        For Each strRow As String In astrRows
            Assert.Equal(1, modFuncts.dbInsertRecord(strTable, strFields, strRow))
        Next
    End Sub

    ''' <summary>
    ''' Selects the item of that text in a combo box and raises SelectionChangeCommitted, as a user's
    ''' pick does; setting SelectedIndex in code does not raise it.
    ''' </summary>
    Public Sub PickAsUser(ByVal cbBox As ComboBox, ByVal strItem As String)
        cbBox.SelectedIndex = cbBox.FindStringExact(strItem)
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(cbBox, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs the action on the next visible window of type T (and of that class name, when given),
    ''' from a timer, so that a modal window shown by the code under test is answered.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(ByVal actAnswer As Action(Of T), Optional ByVal strClassName As String = Nothing)
        Dim tmrWait As New Timer With {.Interval = 100}
        lstWaiting.Add(tmrWait)
        AddHandler tmrWait.Tick, Sub()
                                     Dim frmOpen As T = Application.OpenForms.OfType(Of T)().FirstOrDefault( _
                                         Function(frm) frm.Visible AndAlso (strClassName Is Nothing OrElse frm.GetType().Name = strClassName))
                                     If frmOpen IsNot Nothing Then
                                         tmrWait.Dispose()
                                         Try
                                             actAnswer(frmOpen)
                                         Catch ex As Exception
                                             ' The window is closed and the failure thrown on through the job to the test.
                                             frmOpen.Close()
                                             Throw
                                         End Try
                                     End If
                                 End Sub
        tmrWait.Start()
    End Sub

    ''' <summary>
    ''' The texts of the message boxes answered since the last NewDatabase.
    ''' </summary>
    Public ReadOnly Property Messages As New List(Of String)

    Private tmrWatch As Timer

    ''' <summary>
    ''' The answers not given yet; a new test drops those of the test before.
    ''' </summary>
    Private ReadOnly lstWaiting As New List(Of Timer)

    ''' <summary>
    ''' Closes a message box that no test answers within five seconds, keeping its message with
    ''' "Unanswered: " before it, so that a job that shows one fails instead of waiting.
    ''' </summary>
    Private Sub WatchMsgBoxes()
        Dim dicSeen As New Dictionary(Of Form, Date)
        If tmrWatch IsNot Nothing Then
            tmrWatch.Dispose()
        End If
        tmrWatch = New Timer With {.Interval = 500}
        AddHandler tmrWatch.Tick, Sub()
                                      For Each frmBox As Form In Application.OpenForms.OfType(Of Form)().Where(Function(frm) frm.Visible AndAlso frm.GetType().Name = "MessageBoxForm").ToList()
                                          If Not dicSeen.ContainsKey(frmBox) Then
                                              dicSeen(frmBox) = Now
                                          ElseIf Now - dicSeen(frmBox) > TimeSpan.FromSeconds(5) Then
                                              Messages.Add("Unanswered: " & MessageOf(frmBox))
                                              frmBox.Close()
                                          End If
                                      Next
                                  End Sub
        tmrWatch.Start()
    End Sub

    Private Function MessageOf(ByVal frmBox As Form) As String
        Return String.Join("|", frmBox.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Where(Function(fld) fld.FieldType Is GetType(String)).Select(Function(fld) fld.GetValue(frmBox)))
    End Function

    ''' <summary>
    ''' Clicks the button of that text on the next message box, after keeping its message.
    ''' </summary>
    Public Sub AnswerMsgBox(ByVal strButton As String)
        WhenShown(Of Form)(Sub(frmBox)
                               Messages.Add(MessageOf(frmBox))
                               frmBox.Controls.OfType(Of Button)().First(Function(but) but.Text.Replace("&", "") = strButton).PerformClick()
                           End Sub, "MessageBoxForm")
    End Sub
End Module
