' Holds a status string and raises PropertyChanged for rtbChangeStatus whenever its setter assigns
' a value, while SetInitialStatus stores a value without notifying.
Imports System.ComponentModel

Public Class rtbUIElems
    Implements INotifyPropertyChanged

    Private strStatus As String

    Public Sub SetInitialStatus(strInitialSetting As String)
        strStatus = strInitialSetting
    End Sub

    Public Property rtbChangeStatus As String
        Get
            Return strStatus
        End Get
        Set(value As String)
            strStatus = value
            OnStatusChanged()
        End Set
    End Property

    ''' <summary>
    ''' Private, so listeners can subscribe only through an INotifyPropertyChanged reference.
    ''' </summary>
    Private Event rtbStatusChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub OnStatusChanged()
        RaiseEvent rtbStatusChanged(Me, New PropertyChangedEventArgs("rtbChangeStatus"))
    End Sub
End Class
