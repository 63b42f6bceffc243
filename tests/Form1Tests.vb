Imports PdfSharp.Pdf.IO

''' <summary>
''' Drives Form1 through its buttons, uses ClickAndAnswer to answer the dialogs those buttons open,
''' and reads the written PDFs back with PdfSharp.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New WindowsApplication1.Form1()
    Private ReadOnly tiff As String = IO.Path.GetFullPath("pages.tif")

    Public Sub New()
        ' The form is shown and its messages pumped before any test clicks. Deleting the PDFs
        ' first stops a file left by an earlier run from passing a test.
        form.Show()
        Application.DoEvents()
        DeletePdfs()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        DeletePdfs()
    End Sub

    ''' <summary>
    ''' The program folder of a test run is the test host's: no test finds or leaves there the PDFs
    ''' that Form1 writes.
    ''' </summary>
    Private Shared Sub DeletePdfs()
        ' File.Delete does nothing when the file is missing, so this runs both before and after a
        ' test.
        IO.File.Delete(Pdf("TiffToPdf"))
        IO.File.Delete(Pdf("NewMultipageImage"))
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Function Pdf(name As String) As String
        ' This matches the folder in the asserted "Save ... is Completed!" text, which joins
        ' StartupPath and the name with a backslash.
        Return IO.Path.Combine(Application.StartupPath, name & ".pdf")
    End Function

    ''' <summary>
    ''' Writes a blank bitmap of the given size and format to the working folder. Its width and
    ''' height later fix the aspect ratio of its PDF page.
    ''' </summary>
    Private Shared Function Picture(name As String, width As Integer, height As Integer, format As Drawing.Imaging.ImageFormat) As String
        Dim path = IO.Path.GetFullPath(name)
        Using bitmap As New Drawing.Bitmap(width, height)
            bitmap.Save(path, format)
        End Using
        Return path
    End Function

    Private Sub FillPdfInformation()
        Find(Of TextBox)("txtPdfAuthor").Text = "An Author"
        Find(Of TextBox)("txtPdfProducer").Text = "A Producer"
        Find(Of TextBox)("txtPdfCreator").Text = "A Creator"
        Find(Of TextBox)("txtPdfSubject").Text = "A Subject"
        ' Read back at the assertion as 17 May 2020, 10:30:00.
        Find(Of TextBox)("txtPdfDateTime").Text = "2020-05-17 10:30:00"
        Find(Of TextBox)("txtPdfTitle").Text = "A Title"
        Find(Of TextBox)("txtPdfKeyword").Text = "some keywords"
    End Sub

    Private Shared Sub AssertPdfInformation(document As PdfSharp.Pdf.PdfDocument)
        Assert.Equal("An Author", document.Info.Author)
        ' Contains, unlike the other fields, lets the producer pass as long as it includes the
        ' typed text.
        Assert.Contains("A Producer", document.Info.Producer)
        Assert.Equal("A Creator", document.Info.Creator)
        Assert.Equal("A Subject", document.Info.Subject)
        Assert.Equal(New DateTime(2020, 5, 17, 10, 30, 0), document.Info.CreationDate)
        Assert.Equal("A Title", document.Info.Title)
        Assert.Equal("some keywords", document.Info.Keywords)
    End Sub

    <Fact>
    Public Sub OpensWithItsFourGroups()
        Dim groups = form.Controls.OfType(Of GroupBox)().Select(Function(g) g.Text)
        ' Sorting the captions makes the check independent of control order. The captions must
        ' match the form's own spelling.
        Assert.Equal({"Convert Multi-page TIFF to PDF", "Create new Muti-page PDF", "Set PDF Information", "Steps"}, groups.OrderBy(Function(s) s))
        Assert.False(Find(Of Control)("TiffToPdf1").Visible)
        Assert.False(Find(Of TextBox)("Text1").Enabled)
    End Sub

    <Fact>
    Public Sub BrowsePutsTheChosenTiffIntoTheBoxAndCancelChangesNothing()
        ClickAndAnswer(Find(Of Button)("cmdBrowse"), tiff)
        Assert.Equal(tiff, Find(Of TextBox)("Text1").Text)
        ' With no path, ClickAndAnswer clicks Cancel, and the box must keep the path chosen
        ' before.
        ClickAndAnswer(Find(Of Button)("cmdBrowse"))
        Assert.Equal(tiff, Find(Of TextBox)("Text1").Text)
    End Sub

    <Fact>
    Public Sub ConvertWritesOnePagePerTiffPageWithThePdfInformation()
        ' The path box is disabled for the user, so the test sets its text directly.
        Find(Of TextBox)("Text1").Text = tiff
        FillPdfInformation()
        Assert.Equal({"Save " & Application.StartupPath & "\TiffToPdf.pdf is Completed!"}, ClickAndAnswer(Find(Of Button)("cmdConvertPdf")))
        Using document = PdfReader.Open(Pdf("TiffToPdf"), PdfDocumentOpenMode.ReadOnly)
            ' One PDF page for each of the TIFF's three pages.
            Assert.Equal(3, document.PageCount)
            AssertPdfInformation(document)
        End Using
    End Sub

    <Fact>
    Public Sub ConvertFailsOnAFileThatIsNotAnImageAndDoesNothingWithoutAPath()
        ' With the path box empty, the click shows no message and writes no file.
        Assert.Empty(ClickAndAnswer(Find(Of Button)("cmdConvertPdf")))
        Assert.False(IO.File.Exists(Pdf("TiffToPdf")))
        Dim text = IO.Path.GetFullPath("text.tif")
        ' The .tif extension is kept on purpose, so only the content makes the conversion report
        ' Failed.
        IO.File.WriteAllText(text, "not an image")
        Find(Of TextBox)("Text1").Text = text
        Assert.Equal({"Save " & Application.StartupPath & "\TiffToPdf.pdf is Failed!"}, ClickAndAnswer(Find(Of Button)("cmdConvertPdf")))
    End Sub

    <Fact>
    Public Sub AddAppendsTheChosenPictureAndRemoveTakesOnlyTheSelectedOne()
        Dim list = Find(Of ListBox)("List1")
        Dim png = Picture("add.png", 4, 4, Drawing.Imaging.ImageFormat.Png)
        ClickAndAnswer(Find(Of Button)("cmdAdd"), tiff)
        ClickAndAnswer(Find(Of Button)("cmdAdd"), png)
        Assert.Equal({tiff, png}, list.Items.Cast(Of String)())
        ' No item is selected yet, so this click must remove nothing.
        Find(Of Button)("cmdDel").PerformClick()
        Assert.Equal(2, list.Items.Count)
        list.SelectedIndex = 0
        Find(Of Button)("cmdDel").PerformClick()
        Assert.Equal({png}, list.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub SaveWritesTheListInOrderWithThePdfInformation()
        Dim list = Find(Of ListBox)("List1")
        list.Items.Add(Picture("wide.bmp", 40, 10, Drawing.Imaging.ImageFormat.Bmp))
        list.Items.Add(tiff)
        list.Items.Add(Picture("square.jpg", 10, 10, Drawing.Imaging.ImageFormat.Jpeg))
        list.Items.Add(Picture("tall.gif", 10, 20, Drawing.Imaging.ImageFormat.Gif))
        FillPdfInformation()
        Assert.Equal({"Save " & Application.StartupPath & "\NewMultipageImage.pdf is Completed!"}, ClickAndAnswer(Find(Of Button)("cmdSavePdf")))
        Using document = PdfReader.Open(Pdf("NewMultipageImage"), PdfDocumentOpenMode.ReadOnly)
            ' Each ratio is width over height, rounded to two places and taken in list order.
            ' wide.bmp at 40×10 gives 4.0, the TIFF's three pages give 2.0 each, square.jpg at
            ' 10×10 gives 1.0, and tall.gif at 10×20 gives 0.5, for six pages in all.
            Assert.Equal({4.0, 2.0, 2.0, 2.0, 1.0, 0.5}, document.Pages.Cast(Of PdfSharp.Pdf.PdfPage)().Select(Function(p) Math.Round(p.Width.Point / p.Height.Point, 2)))
            AssertPdfInformation(document)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWithAnEmptyListAsksForAnImage()
        ' An empty list yields exactly this one message and no file.
        Assert.Equal({"Please Add Image first!"}, ClickAndAnswer(Find(Of Button)("cmdSavePdf")))
        Assert.False(IO.File.Exists(Pdf("NewMultipageImage")))
    End Sub

End Class
