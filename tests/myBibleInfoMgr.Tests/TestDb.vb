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
        Assert.True(modMain.AppInit(strUserName))
        Return strFolder
    End Function

    ''' <summary>
    ''' Runs the action on the next visible window of type T (and of that class name, when given),
    ''' from a timer, so that a modal window shown by the code under test is answered.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(ByVal actAnswer As Action(Of T), Optional ByVal strClassName As String = Nothing)
        Dim tmrWait As New Timer With {.Interval = 100}
        AddHandler tmrWait.Tick, Sub()
                                     Dim frmOpen As T = Application.OpenForms.OfType(Of T)().FirstOrDefault( _
                                         Function(frm) frm.Visible AndAlso (strClassName Is Nothing OrElse frm.GetType().Name = strClassName))
                                     If frmOpen IsNot Nothing Then
                                         tmrWait.Dispose()
                                         Try
                                             actAnswer(frmOpen)
                                         Catch ex As Exception
                                             ' Closing the window lets the job return, so the test fails instead of waiting.
                                             Console.Error.WriteLine(ex.ToString)
                                             frmOpen.Close()
                                         End Try
                                     End If
                                 End Sub
        tmrWait.Start()
    End Sub

    ''' <summary>
    ''' Clicks the button of that text on the next message box.
    ''' </summary>
    Public Sub AnswerMsgBox(ByVal strButton As String)
        WhenShown(Of Form)(Sub(frmBox) frmBox.Controls.OfType(Of Button)().First(Function(but) but.Text.Replace("&", "") = strButton).PerformClick(), "MessageBoxForm")
    End Sub
End Module
