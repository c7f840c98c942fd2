Imports OPCR_Manager

Public Class UrlSnapshotTests

    <Fact>
    Public Sub CheckUrlHttpAcceptsOnlyWellFormedHttpLinks()
        Assert.True(CheckUrlHttp("http://camera.local/snap.jpg"))
        Assert.True(CheckUrlHttp("https://10.0.0.5:8080/image?x=1"))
        Assert.False(CheckUrlHttp(String.Empty))
        Assert.False(CheckUrlHttp("ftp://camera.local/snap.jpg"))
        Assert.False(CheckUrlHttp("camera.local/snap.jpg"))
        Assert.False(CheckUrlHttp("http://"))
    End Sub

    <Fact>
    Public Sub SnapshotLinkFromTheDeviceDialogGetsSchemeAndEncodedSpaces()
        Dim device As New FormDevice
        device.Show()
        Dialogs.Answer(Of FormUrlSnapshot)(Sub(popup)
                                               popup.TxbUrl.Text = "camera.local/snap shot.jpg"
                                               popup.TxbUrl.Focus()
                                               popup.BtnOk.Focus()
                                               popup.BtnOk.PerformClick()
                                               Console.WriteLine("after click: " & popup.TxbUrl.Text & " " & popup.PnlMessage.Visible & " " & popup.DialogResult.ToString)
                                           End Sub, Sub()
                                                                          device.BtnSnapshot.PerformClick()
                                                                          Console.WriteLine("returned")
                                                                      End Sub)
        Assert.Equal("http://camera.local/snap%20shot.jpg", device.BtnSnapshot.Text)
    End Sub

End Class
