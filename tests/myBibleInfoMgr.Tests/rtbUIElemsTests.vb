Public Class rtbUIElemsTests
    ''' <summary>
    ''' SetInitialStatus sets the starting status without the event; setting rtbChangeStatus raises it once, after
    ''' the new value is stored, naming that property.
    ''' </summary>
    <Fact>
    Public Sub StatusChangeRaisesPropertyChanged()
        Dim objStatus As New MBSAControlLibrary.rtbUIElems
        Dim lstSeen As New List(Of String)
        AddHandler CType(objStatus, ComponentModel.INotifyPropertyChanged).PropertyChanged, Sub(sender, e) lstSeen.Add(e.PropertyName & "=" & objStatus.rtbChangeStatus)
        objStatus.SetInitialStatus("Saved")
        Assert.Empty(lstSeen)
        Assert.Equal("Saved", objStatus.rtbChangeStatus)
        objStatus.rtbChangeStatus = "Changed"
        Assert.Equal({"rtbChangeStatus=Changed"}, lstSeen)
    End Sub
End Class
