namespace Stubs {
    
    
    /// <summary>
    /// Stand-in for System.Windows.Forms.AxHost, the base of the ActiveX wrapper AxTiffToPdf.
    /// Mono's AxHost hosts no ActiveX on Linux: setting Visible, PropsValid and CreateHandle throw,
    /// GetOcx stays null and its ConnectionPointCookie throws even in its finalizer. There is no COM
    /// here, so this control "creates" the control class registered for its CLSID, which is the
    /// class of this assembly carrying that Guid, and hands it to the wrapper through GetOcx and
    /// AttachInterfaces. It holds only what AxTiffToPdf and Form1's designer code use of AxHost. It
    /// calls no CreateSink: there are no connection points to connect a sink to.
    /// </summary>
    public class AxHost : System.Windows.Forms.Control, System.ComponentModel.ISupportInitialize {
        
        private System.Guid clsid;
        
        private object instance;
        
        public delegate void AboutBoxDelegate();
        
        protected AxHost(string clsid) {
            this.clsid = new System.Guid(clsid);
        }
        
        /// <summary>
        /// Kept as the designer code sets it; the stand-in control has no persisted state to load.
        /// </summary>
        public System.Windows.Forms.AxHost.State OcxState { get; set; }
        
        public virtual new bool Enabled {
            get {
                return base.Enabled;
            }
            set {
                base.Enabled = value;
            }
        }
        
        /// <summary>
        /// AxHost offers the delegate as the designer's About verb; there is no designer here.
        /// </summary>
        protected void SetAboutBoxDelegate(AboutBoxDelegate d) {
        }
        
        /// <summary>
        /// The control's properties can be read once the control exists.
        /// </summary>
        protected bool PropsValid() {
            return (this.instance != null);
        }
        
        public object GetOcx() {
            return this.instance;
        }
        
        protected virtual void AttachInterfaces() {
        }
        
        protected virtual void CreateSink() {
        }
        
        protected virtual void DetachSink() {
        }
        
        public void BeginInit() {
        }
        
        /// <summary>
        /// The designer code ends initialisation with this call; an invisible control gets no handle
        /// on Mono, so the control is created here.
        /// </summary>
        public void EndInit() {
            this.CreateInstance();
        }
        
        protected override void OnHandleCreated(System.EventArgs e) {
            base.OnHandleCreated(e);
            this.CreateInstance();
        }
        
        /// <summary>
        /// Creates the class of this assembly whose Guid is the CLSID, once, and lets the wrapper
        /// attach to it.
        /// </summary>
        private void CreateInstance() {
            if ((this.instance != null)) {
                return;
            }
            foreach (System.Type type in typeof(AxHost).Assembly.GetTypes()) {
                if ((type.IsClass && (type.GUID == this.clsid))) {
                    this.instance = System.Activator.CreateInstance(type);
                    this.AttachInterfaces();
                }
            }
        }
    }
}
