''' <summary>
''' A small window, shown without waiting, that tells the user to stand by while a long step runs.
''' </summary>
Public Class frmNotify
End Class
