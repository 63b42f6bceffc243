''' <summary>
''' The wrapper's calls that Form1 does not make, on the control that Form1's designer code sets up.
''' </summary>
Public Class AxTiffToPdfTests
    Implements IDisposable

    Private ReadOnly form As New WindowsApplication1.Form1()
    ''' <summary>
    ''' Searches all nested controls for the name and takes the first match; a fresh form and
    ''' control come with each test instance, and the form is never shown.
    ''' </summary>
    Private ReadOnly control As AxTiffToPdfLib.AxTiffToPdf = CType(form.Controls.Find("TiffToPdf1", True)(0), AxTiffToPdfLib.AxTiffToPdf)

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    <Fact>
    Public Sub GetTiffPageCountCountsTheTiffPages()
        ' The pages.tif fixture in the working folder has three pages, the same count that the
        ' Form1 conversion test expects.
        Assert.Equal(3, control.GetTiffPageCount(IO.Path.GetFullPath("pages.tif")))
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTheControlsAboutBox()
        Dim button As New Button()
        ' Calling AboutBox from a click lets ClickAndAnswer read and close the modal box;
        ' Assert.Single needs exactly one message.
        AddHandler button.Click, Sub() control.AboutBox()
        Assert.Contains("TiffToPdf", Assert.Single(ClickAndAnswer(button)))
    End Sub

    <Fact>
    Public Sub PropertiesReadBackFromTheControl()
        Assert.Equal(4, control.ReadyState)
        control.XLicenseKey = "a key"
        Assert.Equal("a key", control.XLicenseKey)
        control.Enabled = False
        Assert.False(control.Enabled)
        ' The Enabled value set on the wrapper is also seen through the underlying control's own
        ' interface.
        Assert.False(CType(control.GetOcx(), TiffToPdfLib._DTiffToPdf).Enabled)
    End Sub

    <Fact>
    Public Sub EveryCallBeforeTheControlExistsThrows()
        ' This wrapper is never placed on a form, so its underlying control doesn't exist yet.
        Using early As New AxTiffToPdfLib.AxTiffToPdf()
            Assert.Throws(Of AxHost.InvalidActiveXStateException)(Function() early.ReadyState)
            Assert.Throws(Of AxHost.InvalidActiveXStateException)(Sub() early.XLicenseKey = "a key")
            Assert.Throws(Of AxHost.InvalidActiveXStateException)(Sub() early.AboutBox())
            Assert.Throws(Of AxHost.InvalidActiveXStateException)(Function() early.TiffToPdf("a.tif", "a.pdf"))
            Assert.Throws(Of AxHost.InvalidActiveXStateException)(Sub() early.NewMultipagePdf("a"))
            ' Enabled is the one member here that works before creation; it neither throws nor
            ' loses the value.
            early.Enabled = False
            Assert.False(early.Enabled)
        End Using
    End Sub

End Class
