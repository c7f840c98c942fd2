Imports OPCR_Manager

''' <summary>The snapshot link dialog, opened from the device dialog.</summary>
Public Class UrlSnapshotTests
    Inherits ProgramTest

    <Fact>
    Public Sub CheckUrlHttpAcceptsOnlyWellFormedHttpLinks()
        ' Each accepted link has an http or https scheme and a host. Empty text, other schemes, a
        ' missing scheme and a scheme with no host are refused.
        Assert.True(CheckUrlHttp("http://camera.local/snap.jpg"))
        Assert.True(CheckUrlHttp("https://10.0.0.5:8080/image?x=1"))
        Assert.False(CheckUrlHttp(String.Empty))
        Assert.False(CheckUrlHttp("ftp://camera.local/snap.jpg"))
        Assert.False(CheckUrlHttp("camera.local/snap.jpg"))
        Assert.False(CheckUrlHttp("http://"))
    End Sub

    ''' <summary>Types link in the snapshot dialog and presses OK as a user does.</summary>
    Private Shared Sub TypeLink(ByVal popup As FormUrlSnapshot, ByVal link As String)
        ' Focus moves from the text box to the button before the click, so that handlers tied to
        ' leaving the box run as when a user tabs away.
        popup.TxbUrl.Text = link
        popup.TxbUrl.Focus()
        popup.BtnOk.Focus()
        popup.BtnOk.PerformClick()
    End Sub

    <Fact>
    Public Sub LinkGetsSchemeAndEncodedSpacesInvalidShowsTheHintEmptyClears()
        ' The device dialog is used on its own, without FormMain. Its snapshot button opens the
        ' link dialog and shows the saved link as its text: here the scheme is added and the space
        ' becomes %20.
        Using device As New FormDevice
            device.Show()
            Dialogs.Answer(Of FormUrlSnapshot)(Sub(popup) TypeLink(popup, "camera.local/snap shot.jpg"), Sub() device.BtnSnapshot.PerformClick())
            Assert.Equal("http://camera.local/snap%20shot.jpg", device.BtnSnapshot.Text)

            ' When the dialog reopens, it is filled with the saved link. An invalid link shows the
            ' message panel and keeps the dialog open, and Cancel leaves the saved link unchanged.
            Dialogs.Answer(Of FormUrlSnapshot)(Sub(popup)
                                                   Assert.Equal("http://camera.local/snap%20shot.jpg", popup.TxbUrl.Text)
                                                   TypeLink(popup, "http://camera local:80:90")
                                                   Assert.True(popup.PnlMessage.Visible)
                                                   Assert.True(popup.Visible)
                                                   popup.BtnCancel.PerformClick()
                                               End Sub, Sub() device.BtnSnapshot.PerformClick())
            Assert.Equal("http://camera.local/snap%20shot.jpg", device.BtnSnapshot.Text)

            ' An empty link clears the saved one and the button shows the empty-link text.
            Dialogs.Answer(Of FormUrlSnapshot)(Sub(popup) TypeLink(popup, String.Empty), Sub() device.BtnSnapshot.PerformClick())
            Assert.Equal("NESSUNA...", device.BtnSnapshot.Text)
        End Using
    End Sub

End Class
