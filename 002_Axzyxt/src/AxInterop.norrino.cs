namespace Axzyxt {
    
    
    /// <summary>
    /// Registration is the event the designer wires up when the control is double-clicked.
    /// </summary>
    [System.ComponentModel.DefaultEvent("Registration")]
    [System.ComponentModel.DesignTimeVisible(true)]
    [System.Windows.Forms.AxHost.ClsidAttribute("{ecaa2b2f-0537-4d7a-958b-6a536be8f899}")]
    public class Axzyjb : System.Windows.Forms.AxHost {
        private norrino._zyjb ocx;

        private AxzyjbEventMulticaster eventMulticaster;

        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;

        private __zyjb_RegistrationEventHandler registrationHandler;

        private __zyjb_TransferenceEventHandler transferenceHandler;

        private System.EventHandler invalidDateHandler;
        
        /// <summary>
        /// The string passed to base must stay the same CLSID as the ClsidAttribute above. AxHost
        /// uses it to create the control.
        /// </summary>
        public Axzyjb() : 
                base("ecaa2b2f-0537-4d7a-958b-6a536be8f899") {
            // The designer's About box routes to About(). That method throws if the control is not
            // yet attached.
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.About));
        }
        
        /// <summary>
        /// Hidden from designer serialization. The value lives inside the control, so writing it to
        /// InitializeComponent would set it before ocx exists.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1745027090)]
        public virtual norrino.THastType HashAlgorithm {
            get {
                // Each member repeats this guard. ocx is null until AttachInterfaces runs after
                // the control's handle is created, and again if that attach failed. Touching a
                // member too early throws instead of failing inside COM.
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HashAlgorithm", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HashAlgorithm;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HashAlgorithm", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HashAlgorithm = value;
            }
        }
        
        [System.Runtime.InteropServices.DispId(1745027089)]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string LiberationKey {
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LiberationKey", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LiberationKey = value;
            }
        }
        
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1745027088)]
        public virtual bool LockToComputerName {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LockToComputerName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LockToComputerName;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LockToComputerName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LockToComputerName = value;
            }
        }
        
        [System.Runtime.InteropServices.DispId(1745027087)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool LockToHardDrive {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LockToHardDrive", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LockToHardDrive;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LockToHardDrive", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LockToHardDrive = value;
            }
        }
        
        [System.Runtime.InteropServices.DispId(1745027086)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool LockToWindowsSerial {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LockToWindowsSerial", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LockToWindowsSerial;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LockToWindowsSerial", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LockToWindowsSerial = value;
            }
        }
        
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1745027085)]
        public virtual bool LockToRandomNumber {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LockToRandomNumber", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LockToRandomNumber;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LockToRandomNumber", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LockToRandomNumber = value;
            }
        }
        
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1745027084)]
        public virtual string RegistryPath {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RegistryPath", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RegistryPath;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RegistryPath", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RegistryPath = value;
            }
        }
        
        [System.Runtime.InteropServices.DispId(1745027083)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string SoftwareCode {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SoftwareCode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SoftwareCode;
            }
        }
        
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        [System.Runtime.InteropServices.DispId(1745027082)]
        public virtual string SoftwareCode_jm {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SoftwareCode_jm", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SoftwareCode_jm;
            }
        }
        
        [System.Runtime.InteropServices.DispId(1745027081)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual int Counter {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Counter", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Counter;
            }
        }
        
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1745027080)]
        public virtual int UsedDays {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UsedDays", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.UsedDays;
            }
        }
        
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1745027079)]
        public virtual int UsedDays_zc {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UsedDays_zc", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.UsedDays_zc;
            }
        }
        
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        [System.Runtime.InteropServices.DispId(1745027078)]
        public virtual bool RegisteredUser {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RegisteredUser", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RegisteredUser;
            }
        }
        
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1745027077)]
        public virtual string SoftwareName {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SoftwareName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SoftwareName;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SoftwareName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SoftwareName = value;
            }
        }
        
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1745027076)]
        public virtual string Salt {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Salt", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Salt;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Salt", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Salt = value;
            }
        }
        
        [System.Runtime.InteropServices.DispId(1745027075)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short LiberationKeyLength {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LiberationKeyLength", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LiberationKeyLength;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LiberationKeyLength", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LiberationKeyLength = value;
            }
        }
        
        [System.Runtime.InteropServices.DispId(1745027074)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short SoftwareCodeLength {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SoftwareCodeLength", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SoftwareCodeLength;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SoftwareCodeLength", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SoftwareCodeLength = value;
            }
        }
        
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1745027073)]
        public virtual System.DateTime LastRunDate {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LastRunDate", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LastRunDate;
            }
        }
        
        [System.Runtime.InteropServices.DispId(1745027072)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual object InitialDate1 {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InitialDate1", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.InitialDate1;
            }
        }
        
        public event __zyjb_RegistrationEventHandler Registration {
            add {
                __zyjb_RegistrationEventHandler current = this.registrationHandler;
                __zyjb_RegistrationEventHandler previous;
                do {
                    previous = current;
                    __zyjb_RegistrationEventHandler combined = ((__zyjb_RegistrationEventHandler)(System.Delegate.Combine(previous, value)));
                    // Lock-free add. The loop reads the handler, builds the combined delegate, and
                    // stores it only if the field still holds the value that was read. If another
                    // thread subscribed in between, CompareExchange returns that newer value and
                    // the loop retries, so no subscription is lost.
                    current = System.Threading.Interlocked.CompareExchange(ref this.registrationHandler, combined, previous);
                }
                while ((current != previous));
            }
            remove {
                __zyjb_RegistrationEventHandler current = this.registrationHandler;
                __zyjb_RegistrationEventHandler previous;
                do {
                    previous = current;
                    __zyjb_RegistrationEventHandler combined = ((__zyjb_RegistrationEventHandler)(System.Delegate.Remove(previous, value)));
                    // Lock-free remove, with the same retry rule as the add. Delegate.Remove with
                    // a handler that is not in the list returns the list unchanged, so the loop
                    // ends after one pass.
                    current = System.Threading.Interlocked.CompareExchange(ref this.registrationHandler, combined, previous);
                }
                while ((current != previous));
            }
        }
        
        public event __zyjb_TransferenceEventHandler Transference {
            add {
                __zyjb_TransferenceEventHandler current = this.transferenceHandler;
                __zyjb_TransferenceEventHandler previous;
                do {
                    previous = current;
                    __zyjb_TransferenceEventHandler combined = ((__zyjb_TransferenceEventHandler)(System.Delegate.Combine(previous, value)));
                    // Same compare-and-swap pattern as Registration. Delegates are immutable, so
                    // each pass builds a new list and never changes one that another thread may be
                    // invoking.
                    current = System.Threading.Interlocked.CompareExchange(ref this.transferenceHandler, combined, previous);
                }
                while ((current != previous));
            }
            remove {
                __zyjb_TransferenceEventHandler current = this.transferenceHandler;
                __zyjb_TransferenceEventHandler previous;
                do {
                    previous = current;
                    __zyjb_TransferenceEventHandler combined = ((__zyjb_TransferenceEventHandler)(System.Delegate.Remove(previous, value)));
                    current = System.Threading.Interlocked.CompareExchange(ref this.transferenceHandler, combined, previous);
                }
                while ((current != previous));
            }
        }
        
        public event System.EventHandler InvalidDate {
            add {
                System.EventHandler current = this.invalidDateHandler;
                System.EventHandler previous;
                do {
                    previous = current;
                    System.EventHandler combined = ((System.EventHandler)(System.Delegate.Combine(previous, value)));
                    // Same compare-and-swap pattern. When the last handler is removed, the field
                    // goes back to null, which the raise method checks for.
                    current = System.Threading.Interlocked.CompareExchange(ref this.invalidDateHandler, combined, previous);
                }
                while ((current != previous));
            }
            remove {
                System.EventHandler current = this.invalidDateHandler;
                System.EventHandler previous;
                do {
                    previous = current;
                    System.EventHandler combined = ((System.EventHandler)(System.Delegate.Remove(previous, value)));
                    current = System.Threading.Interlocked.CompareExchange(ref this.invalidDateHandler, combined, previous);
                }
                while ((current != previous));
            }
        }
        
        /// <summary>
        /// Forwards directly to the control. What gets cleared is decided by the control, not by
        /// this wrapper.
        /// </summary>
        public virtual void Reset() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Reset", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Reset();
        }
        
        /// <summary>
        /// ref because the control's dispatch signature takes the string by reference. The control
        /// may write back into the caller's variable. The result of a transfer is reported through
        /// the Transference event.
        /// </summary>
        public virtual void Transfer(ref string otherSoftwareCode) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Transfer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Transfer(ref otherSoftwareCode);
        }
        
        /// <summary>
        /// ref for the same reason as Transfer. Success or failure is reported through the
        /// Registration event with wasSuccessful, not by a return value or an exception from this
        /// call.
        /// </summary>
        public virtual void Register(ref string liberationKey) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Register", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Register(ref liberationKey);
        }
        
        public virtual void About() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("About", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.About();
        }

        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxzyjbEventMulticaster(this);
                // The multicaster is the COM sink that receives the control's events and forwards
                // them to the Raise methods below. Any exception here is swallowed. The control
                // then still works through its properties and methods, but Registration,
                // Transference and InvalidDate are never raised.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(norrino.__zyjb));
            }
            catch (System.Exception ) {
            }
        }

        protected override void DetachSink() {
            try {
                // Runs during AxHost teardown. If CreateSink failed, cookie is still null here,
                // and the resulting exception is swallowed like any other disconnect failure.
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }

        /// <summary>
        /// The control does not exist, and Mono's AxHost.CreateHandle throws NotSupportedException,
        /// so no window is made: the stand-in of stubs/LicenseControlStandIn.cs becomes the control.
        /// Under Mono this runs when the form is shown, before its Load.
        /// </summary>
        protected override void CreateHandle() {
            if ((this.ocx == null)) {
                this.ocx = new zyjbStandIn();
            }
        }

        /// <summary>
        /// The stand-in control has no mnemonic to take. Mono's AxHost.ProcessMnemonic throws
        /// NotImplementedException, and the form offers it every key its focused control leaves.
        /// </summary>
        protected override bool ProcessMnemonic(char charCode) {
            return false;
        }

        protected override void AttachInterfaces() {
            try {
                // Casts the raw control to its dispatch interface. If the cast throws, ocx stays
                // null, and every property and method in this class then throws
                // InvalidActiveXStateException instead of calling into COM.
                this.ocx = ((norrino._zyjb)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Called by the event multicaster when the control fires. sender and e are passed on
        /// unchanged. With no subscribers the event is dropped.
        /// </summary>
        internal void RaiseOnRegistration(object sender, __zyjb_RegistrationEvent e) {
            if ((this.registrationHandler != null)) {
                this.registrationHandler(sender, e);
            }
        }
        
        /// <summary>
        /// Forwards a transfer result to subscribers. The event's liberationKey carries the string
        /// the control reported.
        /// </summary>
        internal void RaiseOnTransference(object sender, __zyjb_TransferenceEvent e) {
            if ((this.transferenceHandler != null)) {
                this.transferenceHandler(sender, e);
            }
        }
        
        /// <summary>
        /// Forwards the control's invalid-date notification. The control supplies no data with it,
        /// so the args are plain EventArgs.
        /// </summary>
        internal void RaiseOnInvalidDate(object sender, System.EventArgs e) {
            if ((this.invalidDateHandler != null)) {
                this.invalidDateHandler(sender, e);
            }
        }
    }
    
    /// <summary>
    /// Event payload built by the multicaster. Fields are public so handlers can read them
    /// directly.
    /// </summary>
    public class __zyjb_RegistrationEvent {
        
        public bool wasSuccessful;
        
        public __zyjb_RegistrationEvent(bool wasSuccessful) {
            this.wasSuccessful = wasSuccessful;
        }
    }
    
    /// <summary>
    /// Transfer payload. liberationKey is whatever string the control reported and is not checked
    /// here.
    /// </summary>
    public class __zyjb_TransferenceEvent {
        
        public bool wasSuccessful;
        
        public string liberationKey;
        
        public __zyjb_TransferenceEvent(bool wasSuccessful, string liberationKey) {
            this.wasSuccessful = wasSuccessful;
            this.liberationKey = liberationKey;
        }
    }

    /// <summary>
    /// Signatures match the payload classes above. Changing them breaks the multicaster, which
    /// constructs these delegates' arguments.
    /// </summary>
    public delegate void __zyjb_RegistrationEventHandler(object sender, __zyjb_RegistrationEvent e);

    public delegate void __zyjb_TransferenceEventHandler(object sender, __zyjb_TransferenceEvent e);
}
