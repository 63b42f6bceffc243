/*
 * Wraps a COM ActiveX TIFF-to-PDF control in a Windows Forms host so .NET code can call it as a
 * control. AttachInterfaces casts the hosted object to _DTiffToPdf and stores it in ocx. Every
 * property and method except Enabled then forwards to ocx, and throws InvalidActiveXStateException
 * while ocx is null. CreateSink joins an AxTiffToPdfEventMulticaster to the control's
 * _DTiffToPdfEvents connection point and keeps the cookie that DetachSink later uses to
 * disconnect. All three hooks swallow every exception, so a failed attach or sink only shows up
 * later, as the state exception or as a missing sink.
 */
namespace AxTiffToPdfLib {
    
    
    /// <summary>
    /// ActiveX Control Host for the _DTiffToPdf Class
    /// </summary>
	[System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.Windows.Forms.AxHost.ClsidAttribute("{9484bfbf-5222-46fe-a47c-43deabadea24}")]
    public class AxTiffToPdf : Stubs.AxHost {
        
        /// <summary>
        /// Null until AttachInterfaces succeeds, and no member here clears it; the null check at
        /// the start of each forwarding member relies on this.
        /// </summary>
        private TiffToPdfLib._DTiffToPdf ocx;

        private AxTiffToPdfEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Set only by CreateSink. If the cookie constructor throws there, this stays null, and
        /// DetachSink's Disconnect call then raises a NullReferenceException that its catch
        /// absorbs.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;


        /// <summary>
        /// The CLSID passed to the base must match the one in ClsidAttribute above. Registering
        /// AboutBox as the about-box delegate routes the host's about-box request to the forwarding
        /// method below, which throws if the control is not attached.
        /// </summary>
        public AxTiffToPdf() : 
                base("9484bfbf-5222-46fe-a47c-43deabadea24") {
            this.SetAboutBoxDelegate(new Stubs.AxHost.AboutBoxDelegate(AboutBox));
        }

		/// <summary>
		/// -525 is the standard dispatch ID of the stock ReadyState property; Hidden keeps the
		/// designer from writing this value into generated code.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(-525)]
        public virtual int ReadyState {
            get {
                if ((this.ocx == null)) {
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadyState", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ReadyState;
            }
        }
		
        /// <summary>
        /// Hidden means the designer never serializes this value, so it has to be assigned in code
        /// after the control is attached, or the setter throws.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual string XLicenseKey {
            get {
                if ((this.ocx == null)) {
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("XLicenseKey", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.XLicenseKey;
            }
            set {
                if ((this.ocx == null)) {
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("XLicenseKey", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.XLicenseKey = value;
            }
        }
		
		[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(-514)]
        [System.ComponentModel.BrowsableAttribute(true)]
        public override bool Enabled {
            get {
                // The live control is asked only when it exists and the base reports its
                // properties valid; otherwise the host's own stored value is returned, so this
                // getter never throws the state exception.
                if (((this.ocx != null) 
                            && (base.PropsValid() == true))) {
                    return this.ocx.Enabled;
                }
                return base.Enabled;
            }
            set {
                // The base is updated first so the value is kept even while ocx is null. The
                // control is then updated when present, and neither case throws.
                base.Enabled = value;
                if ((this.ocx != null)) {
                    this.ocx.Enabled = value;
                }
            }
        }
		
        public virtual void AboutBox() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        
        public virtual int GetTiffPageCount(string filePath) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetTiffPageCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetTiffPageCount(filePath);
        }
        
        /// <summary>
        /// Returns whatever the control returns; the wrapper adds no path checks, so null or
        /// missing paths reach the control unchanged.
        /// </summary>
        public virtual bool TiffToPdf(string tiffFilePath, string pdfFilePath) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TiffToPdf", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.TiffToPdf(tiffFilePath, pdfFilePath);
        }
        
        /// <summary>
        /// Like the other SetPdf members, this only forwards the string and keeps no copy; how and
        /// when it reaches the output is decided by the control.
        /// </summary>
        public virtual void SetPdfTitle(string title) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPdfTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetPdfTitle(title);
        }
        
        public virtual void SetPdfSubject(string subject) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPdfSubject", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetPdfSubject(subject);
        }

        public virtual void SetPdfProducer(string producer) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPdfProducer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetPdfProducer(producer);
        }

        public virtual void SetPdfKeyword(string keyword) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPdfKeyword", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetPdfKeyword(keyword);
        }

        /// <summary>
        /// The string is passed as-is; any expected date format is checked, if at all, by the
        /// control.
        /// </summary>
        public virtual void SetPdfDateTime(string dateTime) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPdfDateTime", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetPdfDateTime(dateTime);
        }

        public virtual void SetPdfCreator(string creator) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPdfCreator", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetPdfCreator(creator);
        }

        public virtual void SetPdfAuthor(string author) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPdfAuthor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetPdfAuthor(author);
        }

        /// <summary>
        /// NewMultipagePdf, AppendPdfPage and this method are independent forwards. The wrapper
        /// tracks no document state and enforces no call order, so any sequencing rule lives in the
        /// control.
        /// </summary>
        public virtual bool SaveAsMultipagePdf() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveAsMultipagePdf", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SaveAsMultipagePdf();
        }
        
        public virtual void NewMultipagePdf(string filePath) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NewMultipagePdf", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.NewMultipagePdf(filePath);
        }
        
        public virtual bool AppendPdfPage(string filePath) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AppendPdfPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AppendPdfPage(filePath);
        }
        
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxTiffToPdfEventMulticaster(this);
                // ConnectionPointCookie looks up the control's _DTiffToPdfEvents connection point
                // and advises the multicaster on it. It uses ocx, so AttachInterfaces must have
                // run first, or the failure is silently caught below.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(TiffToPdfLib._DTiffToPdfEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        protected override void DetachSink() {
            try {
                // Unadvises the sink using the cookie saved by CreateSink.
                cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        protected override void AttachInterfaces() {
            try {
                // The cast throws InvalidCastException if the hosted object lacks _DTiffToPdf. The
                // catch then leaves ocx null, and every forwarding member throws from then on.
                this.ocx = ((TiffToPdfLib._DTiffToPdf)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        
	}
    
    /// <summary>
    /// The sink CreateSink connects to the control's _DTiffToPdfEvents connection point. The
    /// source interface declares no events, so there is nothing to pass on to the host.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxTiffToPdfEventMulticaster : TiffToPdfLib._DTiffToPdfEvents {
        
        /// <summary>
        /// Set once, from the host whose CreateSink built this sink.
        /// </summary>
        private AxTiffToPdf parent;
        
        public AxTiffToPdfEventMulticaster(AxTiffToPdf parent) {
            this.parent = parent;
        }
    }
}
