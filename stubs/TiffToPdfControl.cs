namespace Stubs {
    
    
    /// <summary>
    /// Stand-in for the native TiffToPdf ActiveX control, which can't be had here (nor COM). It
    /// carries the control's CLSID, so Stubs.AxHost creates it for AxTiffToPdf, and does the
    /// control's work: System.Drawing reads each picture and each page of a TIFF, PDFsharp writes
    /// the PDF with one page per picture page, sized to it.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("9484BFBF-5222-46FE-A47C-43DEABADEA24")]
    public class TiffToPdfControl : TiffToPdfLib._DTiffToPdf {
        
        private string xLicenseKey;
        
        private bool enabled = true;
        
        private string author;
        
        private string creator;
        
        private string dateTime;
        
        private string keyword;
        
        private string producer;
        
        private string subject;
        
        private string title;
        
        /// <summary>
        /// The document begun by NewMultipagePdf, and the path it is saved to.
        /// </summary>
        private PdfSharp.Pdf.PdfDocument document;
        
        private string documentPath;
        
        /// <summary>
        /// READYSTATE_COMPLETE: the control is loaded once it exists.
        /// </summary>
        public int ReadyState {
            get {
                return 4;
            }
        }
        
        /// <summary>
        /// Kept and returned as it was set; no key is made or checked.
        /// </summary>
        public string XLicenseKey {
            get {
                return this.xLicenseKey;
            }
            set {
                this.xLicenseKey = value;
            }
        }
        
        public bool Enabled {
            get {
                return this.enabled;
            }
            set {
                this.enabled = value;
            }
        }
        
        /// <summary>
        /// Adds every page of the picture to the document begun by NewMultipagePdf; false when none
        /// was begun or the file can't be read.
        /// </summary>
        public bool AppendPdfPage(string FilePath) {
            if ((this.document == null)) {
                return false;
            }
            try {
                AddPages(this.document, FilePath);
                return true;
            }
            catch (System.Exception ) {
                return false;
            }
        }
        
        /// <summary>
        /// Begins a new document, saved later as FilePath with ".pdf" appended.
        /// </summary>
        public void NewMultipagePdf(string FilePath) {
            this.document = new PdfSharp.Pdf.PdfDocument();
            this.documentPath = (FilePath + ".pdf");
        }
        
        public bool SaveAsMultipagePdf() {
            if (((this.document == null) 
                        || (this.document.PageCount == 0))) {
                return false;
            }
            return this.Save(this.document, this.documentPath);
        }
        
        public void SetPdfAuthor(string Author) {
            this.author = Author;
        }
        
        public void SetPdfCreator(string Creator) {
            this.creator = Creator;
        }
        
        public void SetPdfDateTime(string DateTime) {
            this.dateTime = DateTime;
        }
        
        public void SetPdfKeyword(string Keyword) {
            this.keyword = Keyword;
        }
        
        public void SetPdfProducer(string Producer) {
            this.producer = Producer;
        }
        
        public void SetPdfSubject(string Subject) {
            this.subject = Subject;
        }
        
        public void SetPdfTitle(string Title) {
            this.title = Title;
        }
        
        /// <summary>
        /// Writes every page of the TIFF into a new PDF at PdfFilePath; false when the TIFF can't
        /// be read or the PDF can't be saved.
        /// </summary>
        public bool TiffToPdf(string TiffFilePath, string PdfFilePath) {
            PdfSharp.Pdf.PdfDocument pdf = new PdfSharp.Pdf.PdfDocument();
            try {
                AddPages(pdf, TiffFilePath);
            }
            catch (System.Exception ) {
                return false;
            }
            return this.Save(pdf, PdfFilePath);
        }
        
        public int GetTiffPageCount(string FilePath) {
            using (System.Drawing.Image image = System.Drawing.Image.FromFile(FilePath)) {
                return image.GetFrameCount(System.Drawing.Imaging.FrameDimension.Page);
            }
        }
        
        public void AboutBox() {
            System.Windows.Forms.MessageBox.Show("TiffToPdf Control: turns images and multi-page TIFF files into PDF.", "About TiffToPdf");
        }
        
        /// <summary>
        /// Adds one page per page of the picture, each drawn over a page of the picture's size.
        /// PDFsharp imports only BMP and JPEG, so each page goes to it as a BMP.
        /// </summary>
        private static void AddPages(PdfSharp.Pdf.PdfDocument pdf, string filePath) {
            using (System.Drawing.Image image = System.Drawing.Image.FromFile(filePath)) {
                int count = image.GetFrameCount(System.Drawing.Imaging.FrameDimension.Page);
                for (int i = 0; (i < count); i = (i + 1)) {
                    image.SelectActiveFrame(System.Drawing.Imaging.FrameDimension.Page, i);
                    using (System.Drawing.Bitmap bitmap = new System.Drawing.Bitmap(image))
                    using (System.IO.MemoryStream stream = new System.IO.MemoryStream()) {
                        bitmap.Save(stream, System.Drawing.Imaging.ImageFormat.Bmp);
                        using (PdfSharp.Drawing.XImage picture = PdfSharp.Drawing.XImage.FromStream(stream)) {
                            PdfSharp.Pdf.PdfPage page = pdf.AddPage();
                            page.Width = PdfSharp.Drawing.XUnit.FromPoint(((image.Width * 72) / Dpi(image.HorizontalResolution)));
                            page.Height = PdfSharp.Drawing.XUnit.FromPoint(((image.Height * 72) / Dpi(image.VerticalResolution)));
                            using (PdfSharp.Drawing.XGraphics graphics = PdfSharp.Drawing.XGraphics.FromPdfPage(page)) {
                                graphics.DrawImage(picture, 0, 0, page.Width, page.Height);
                            }
                        }
                    }
                }
            }
        }
        
        /// <summary>
        /// libgdiplus gives 0 for a picture that names no resolution; it is taken at 72 dpi, a point
        /// a pixel.
        /// </summary>
        private static double Dpi(float resolution) {
            if ((resolution > 0)) {
                return resolution;
            }
            return 72;
        }
        
        /// <summary>
        /// Puts the PDF information set so far into the document and saves it; false when the save
        /// fails. The date-time goes in as the creation date when it reads as a date. PDFsharp
        /// writes its own Producer, with the one set here inside it.
        /// </summary>
        private bool Save(PdfSharp.Pdf.PdfDocument pdf, string path) {
            PdfSharp.Pdf.PdfDocumentInformation info = pdf.Info;
            if ((this.author != null)) {
                info.Author = this.author;
            }
            if ((this.creator != null)) {
                info.Creator = this.creator;
            }
            if ((this.keyword != null)) {
                info.Keywords = this.keyword;
            }
            if ((this.producer != null)) {
                info.Elements.SetString("/Producer", this.producer);
            }
            if ((this.subject != null)) {
                info.Subject = this.subject;
            }
            if ((this.title != null)) {
                info.Title = this.title;
            }
            System.DateTime date;
            if (System.DateTime.TryParse(this.dateTime, out date)) {
                info.CreationDate = date;
            }
            try {
                pdf.Save(path);
                return true;
            }
            catch (System.Exception ) {
                return false;
            }
        }
    }
}
