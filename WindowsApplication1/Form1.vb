' Converts image files to PDF through the TiffToPdf1 component on a Windows form. There are two
' paths. The single-file path converts one chosen TIFF to TiffToPdf.pdf in the application startup
' folder. The multipage path starts a document named NewMultipageImage, appends each file
' collected in List1, then saves. Both paths call SetPdfInformation before writing, so whatever is
' in the metadata text boxes applies to that output.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private m_strFilePath As String
    ''' <summary>
    ''' Copies each non-empty metadata text box into the component; an empty box makes no call for
    ''' its field.
    ''' </summary>
    Private Sub SetPdfInformation()
        If Me.txtPdfAuthor.Text <> "" Then Me.TiffToPdf1.SetPdfAuthor(Me.txtPdfAuthor.Text)
        If Me.txtPdfCreator.Text <> "" Then Me.TiffToPdf1.SetPdfCreator(Me.txtPdfCreator.Text)
        If Me.txtPdfDateTime.Text <> "" Then Me.TiffToPdf1.SetPdfDateTime(Me.txtPdfDateTime.Text)
        If Me.txtPdfKeyword.Text <> "" Then Me.TiffToPdf1.SetPdfKeyword(Me.txtPdfKeyword.Text)
        If Me.txtPdfProducer.Text <> "" Then Me.TiffToPdf1.SetPdfProducer(Me.txtPdfProducer.Text)
        If Me.txtPdfSubject.Text <> "" Then Me.TiffToPdf1.SetPdfSubject(Me.txtPdfSubject.Text)
        If Me.txtPdfTitle.Text <> "" Then Me.TiffToPdf1.SetPdfTitle(Me.txtPdfTitle.Text)
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        OpenFileDialog1.Filter = "TIFF Images(*.tif,*.tiff)|*.tif;*.tiff"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Guards against an OK result with no file name, leaving the text box's previous path
            ' in place.
            If Len(OpenFileDialog1.FileName) = 0 Then Exit Sub
            Me.Text1.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub cmdConvertPdf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConvertPdf.Click
        ' With no path chosen the click does nothing and shows no message.
        If Me.Text1.Text <> "" Then
            SetPdfInformation()
            ' The output name is fixed, so every single-file conversion writes to the same path in
            ' the startup folder.
            If Me.TiffToPdf1.TiffToPdf(Me.Text1.Text, Application.StartupPath & "\TiffToPdf.pdf") Then
                MsgBox("Save " & Application.StartupPath & "\TiffToPdf.pdf is Completed!")
            Else
                MsgBox("Save " & Application.StartupPath & "\TiffToPdf.pdf is Failed!")
            End If
        End If
    End Sub

    Private Sub cmdSavePdf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSavePdf.Click
        Dim i As Integer

        If Me.List1.Items.Count = 0 Then
            MsgBox("Please Add Image first!")
            Exit Sub
        End If

        ' The path is passed without an extension, whereas the completion message names
        ' NewMultipageImage.pdf.
        Me.TiffToPdf1.NewMultipagePdf(Application.StartupPath & "\NewMultipageImage")

        SetPdfInformation()

        ' Pages are appended in list order, index 0 first, each item being a file path string.
        For i = 0 To Me.List1.Items.Count - 1
            TiffToPdf1.AppendPdfPage(CType(Me.List1.Items.Item(i), String))
        Next

        TiffToPdf1.SaveAsMultipagePdf()

        MsgBox("Save " & Application.StartupPath & "\NewMultipageImage.pdf is Completed!")
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        OpenFileDialog1.Filter = "All Picture Types|*.bmp;*.dib;*.gif;*.png;*.jpg;*.jpe;*.jpeg;*.tif;*.tiff;*.wmf;*.emf|Bitmaps (*.bmp;*.dib)|*.bmp;*.dib|GIF Images (*.gif)|*.gif|PNG Images (*.png)|*.png|JPEG Images (*.jpg;*jpe;*.jpeg)|*.jpg;*.jpe;*.jpeg|TIFF Images(*.tif,*.tiff)|*.tif;*.tiff|Metafiles (*.wmf;*emf)|*.wmf;*emf|All Files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            If Len(OpenFileDialog1.FileName) = 0 Then Exit Sub
            ' Duplicates are allowed, so adding the same file twice gives two pages.
            Me.List1.Items.Add(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub cmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDel.Click
        ' SelectedIndex is -1 when nothing is selected, and then the click removes nothing.
        If Me.List1.SelectedIndex <> -1 Then Me.List1.Items.RemoveAt(Me.List1.SelectedIndex)
    End Sub

End Class
