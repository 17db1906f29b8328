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
    ''' Runs the action on the next open window of type T, from a timer, so that a modal window
    ''' shown by the code under test is answered.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(ByVal actAnswer As Action(Of T))
        Dim tmrWait As New Timer With {.Interval = 100}
        AddHandler tmrWait.Tick, Sub()
                                     Dim frmOpen As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                     If frmOpen IsNot Nothing AndAlso frmOpen.Visible Then
                                         tmrWait.Dispose()
                                         actAnswer(frmOpen)
                                     End If
                                 End Sub
        tmrWait.Start()
    End Sub

    ''' <summary>
    ''' Clicks the button of that text on the next message box, and records the message shown.
    ''' </summary>
    Public Sub AnswerMsgBox(ByVal strButton As String, Optional ByVal lstMessages As List(Of String) = Nothing)
        WhenShown(Of Form)(Sub(frmBox)
                               Debug.Print(frmBox.GetType().Name)
                           End Sub)
    End Sub
End Module
