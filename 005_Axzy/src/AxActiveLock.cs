namespace Axzy {
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;
using System.Windows.Forms;

    /// <summary>
    /// An AxHost-derived class that wraps the ActiveLock ActiveX control. This file also contains the event classes,
    /// event delegates and the AxActiveLockEventMulticaster that passes the control's events to the subscribers.
    /// </summary>
    [
     DefaultEvent("Registration"),
     ClsidAttribute("{904cd1a7-6c21-4fbd-970e-1d2fb64b3254}"), 
     DesignTimeVisible(true)
    ]
    public class AxActiveLock : AxHost {

        /// <summary>
        /// Stays null until AttachInterfaces succeeds. Every member checks it first and throws
        /// InvalidActiveXStateException while it is null.
        /// </summary>
        private zalriza._ActiveLock ocx = null;

        /// <summary>
        /// Created in CreateSink, which also subscribes it to the control's event interface.
        /// </summary>
        private AxActiveLockEventMulticaster eventMulticaster = null;


        /// <summary>
        /// Occurs when the ActiveLock ActiveX control triggers it's Registration event.
        /// </summary>
        public event __ActiveLock_RegistrationEventHandler Registration;


        /// <summary>
        /// Occurs when the ActiveLock ActiveX control triggers it's Transference event.
        /// </summary>
        public event __ActiveLock_TransferenceEventHandler Transference;


        /// <summary>
        /// Occurs when the ActiveLock ActiveX control triggers it's InvalidDate event.
        /// </summary>
        public event System.EventHandler InvalidDate;
        
        
        /// <summary>
        /// Create a new AxActiveLock object.
        /// </summary>
        public AxActiveLock() : base("904cd1a7-6c21-4fbd-970e-1d2fb64b3254") {
            // Lets the designer's About verb show the control's own about box, through About
            // below.
            SetAboutBoxDelegate(new AboutBoxDelegate(About));
        }
		
		/// <summary>
		/// Each DispId must match the control's dispatch ID for the same member. A wrong number
		/// calls a different member or fails at run time.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027087)]
		public virtual zalriza.THastType HashAlgorithm { 
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("HashAlgorithm", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.HashAlgorithm;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("HashAlgorithm", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.HashAlgorithm = value;
			}
		}
		
		/// <summary>
		/// Write-only, so a stored key cannot be read back through this wrapper. Browsable(false)
		/// also keeps it out of the property grid.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027086)]
		public virtual System.String LiberationKey { 
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("LiberationKey", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.LiberationKey = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027085)]
		public virtual System.Boolean LockToComputerName { 
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("LockToComputerName", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.LockToComputerName;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("LockToComputerName", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.LockToComputerName = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027084)]
		public virtual System.Boolean LockToHardDrive { 
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("LockToHardDrive", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.LockToHardDrive;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("LockToHardDrive", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.LockToHardDrive = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027083)]
		public virtual System.Boolean LockToWindowsSerial { 
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("LockToWindowsSerial", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.LockToWindowsSerial;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("LockToWindowsSerial", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.LockToWindowsSerial = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027082)]
		public virtual System.Boolean LockToRandomNumber { 
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("LockToRandomNumber", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.LockToRandomNumber;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("LockToRandomNumber", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.LockToRandomNumber = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027081)]
		public virtual System.String RegistryPath { 
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("RegistryPath", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.RegistryPath;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("RegistryPath", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.RegistryPath = value;
			}
		}
		
		/// <summary>
		/// Read-only here, and hidden from the property grid.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027080), Browsable(false)]
		public virtual System.String SoftwareCode { 
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("SoftwareCode", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.SoftwareCode;
			}
		}
		
		/// <summary>
		/// Read-only values kept by the control, such as Counter, UsedDays, RegisteredUser and
		/// LastRunDate, have no setter, so the form can only query them.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027079)]
		public virtual System.Int32 Counter { 
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Counter", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Counter;
			}
		}
		
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027078)]
		public virtual System.Int32 UsedDays { 
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("UsedDays", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.UsedDays;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), DispId(1745027077)]
		public virtual System.Boolean RegisteredUser { 
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("RegisteredUser", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.RegisteredUser;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027076)]
		public virtual System.String SoftwareName { 
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("SoftwareName", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.SoftwareName;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("SoftwareName", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.SoftwareName = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027075)]
		public virtual System.String Salt { 
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Salt", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Salt;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Salt", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Salt = value;
			}
		}
		
		/// <summary>
		/// Int16 on the COM side, so values outside -32768..32767 cannot be passed.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027074)]
		public virtual System.Int16 LiberationKeyLength { 
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("LiberationKeyLength", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.LiberationKeyLength;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("LiberationKeyLength", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.LiberationKeyLength = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027073)]
		public virtual System.Int16 SoftwareCodeLength { 
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("SoftwareCodeLength", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.SoftwareCodeLength;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("SoftwareCodeLength", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.SoftwareCodeLength = value;
			}
		}
		
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027072)]
		public virtual System.DateTime LastRunDate { 
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("LastRunDate", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.LastRunDate;
			}
		}
		
		/// <summary>
		/// Like every method here, this throws InvalidActiveXStateException if called before the
		/// control is attached.
		/// </summary>
		public virtual void  Reset() {
			if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Reset", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Reset();
		}
		
		/// <summary>
		/// Passed by ref because the control's signature takes it by reference. The caller's string
		/// may come back changed.
		/// </summary>
		public virtual void  Transfer(ref string otherSoftwareCode) {
			if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Transfer", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Transfer(ref otherSoftwareCode);
		}
		
		/// <summary>
		/// Passed by ref for the same reason as Transfer. Whether the key succeeded is reported
		/// through the Registration event, not a return value.
		/// </summary>
		public virtual void  Register(ref string liberationKey) {
			if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Register", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Register(ref liberationKey);
		}
		
		public virtual void  About() {
			if (ocx == null) {
				throw new AxHost.InvalidActiveXStateException("About", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.About();
		}
		
		/// <summary>
		/// Holds the event connection for DetachSink. It is null if CreateSink failed before it was
		/// assigned.
		/// </summary>
		private AxHost.ConnectionPointCookie cookie;
		
		/// <summary>
		/// ActiveX Control Method. Creates a connection between the ActiveX control's source/event interface and the AxHost eventMulticaster.
		/// </summary>
		protected override void CreateSink() {
			try {
				eventMulticaster = new AxActiveLockEventMulticaster(this);
				// Any failure here is swallowed. The control still works, but Registration,
				// Transference and InvalidDate are then never raised, and cookie stays null.
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(zalriza.__ActiveLock));			
			}
			catch (Exception) {
			}
		}
		
		/// <summary>
		/// ActiveX Control Method. Disconnects the connection between the ActiveX control's source/event interface and the AxHost eventMulticaster.
		/// </summary>
		protected override void DetachSink() {
			try {
				// cookie is null when CreateSink failed. The resulting exception is caught here,
				// so detaching never throws.
				cookie.Disconnect();
			}
			catch (Exception) {
			}
		}
		
		/// <summary>
		/// ActiveX Control Method. Connects to the ActiveX control.
		/// </summary>
		protected override void AttachInterfaces() {
			try {
				// If the cast or GetOcx fails, ocx stays null. Every property and method then
				// throws InvalidActiveXStateException rather than a cast or null error.
				ocx = (zalriza._ActiveLock) GetOcx();				
			}
			catch (Exception) {
			}
		}
		
		/// <summary>
		/// An Event Multicaster method. Executes the subscribers delegate methods.
		/// </summary>
		internal void RaiseOnRegistration(object sender, __ActiveLock_RegistrationEvent e) {
			// Checked for null because an event with no subscribers has no delegate to call.
			if (Registration != null) Registration(sender, e);
		}

		/// <summary>
		/// An Event Multicaster method. Executes the subscribers delegate methods.
		/// </summary>
		internal void RaiseOnTransference(object sender, __ActiveLock_TransferenceEvent e) {
			if (Transference != null) Transference(sender, e);
		}

		/// <summary>
		/// An Event Multicaster method. Executes the subscribers delegate methods.
		/// </summary>
		internal void RaiseOnInvalidDate(object sender, System.EventArgs e) {
			// InvalidDate carries no data, so subscribers get an empty EventArgs.
			if (InvalidDate != null) InvalidDate(sender, e);
		}
	}

	
	/// <summary>
	/// Event delegate for the Registration event.
	/// </summary>
	public delegate void __ActiveLock_RegistrationEventHandler(object sender, __ActiveLock_RegistrationEvent e);

    /// <summary>
    /// Event class for the Registration event.
    /// </summary>
	public class __ActiveLock_RegistrationEvent {

		/// <summary>
		/// A public field, not a property, so handlers can assign it directly. The multicaster
		/// reads it back after the handlers return.
		/// </summary>
		public bool wasSuccessful;

		public __ActiveLock_RegistrationEvent(bool wasSuccessful) {
			this.wasSuccessful = wasSuccessful;
		}
	};


	/// <summary>
	/// Event delegate for the Transference event.
	/// </summary>
	public delegate void __ActiveLock_TransferenceEventHandler(object sender, __ActiveLock_TransferenceEvent e);

    /// <summary>
    /// Event class for the Transference event.
    /// </summary>
	public class __ActiveLock_TransferenceEvent {

		public bool wasSuccessful;

		/// <summary>
		/// Handlers may replace this value, and the replacement is returned to the control.
		/// </summary>
		public System.String liberationKey;

		public __ActiveLock_TransferenceEvent(bool wasSuccessful, System.String liberationKey) {
			this.wasSuccessful = wasSuccessful;
			this.liberationKey = liberationKey;
		}
	};

	/// <summary>
	/// This class implements the __ActiveLock interface. It receives the control's events
	/// and fires them while passing the AxActiveLock to the subscriber's delegate method.
	/// </summary>
	[
		ClassInterface(ClassInterfaceType.None)
	]
	public class AxActiveLockEventMulticaster : zalriza.__ActiveLock {

		/// <summary>
		/// A reference to the AxActiveLock object that created this class.
		/// </summary>
		private AxActiveLock parent;

		/// <summary>
		/// Creates a new AxActiveLockEventMulticaster instance.
		/// </summary>
		public AxActiveLockEventMulticaster(AxActiveLock parent) {
			// The parent is both the sender passed to subscribers and the owner of the events
			// raised.
			this.parent = parent;
		}
		
		/// <summary>
		/// This method converts the standard event into a AxActiveLock 
		/// event that provides a reference back to the AxHost
		/// that originated the event.
		/// </summary>
		public virtual void Registration(ref bool wasSuccessful) {
			// The event object is created before raising so that handlers share one mutable
			// instance. The last handler to write a field wins.
			__ActiveLock_RegistrationEvent e = new __ActiveLock_RegistrationEvent(wasSuccessful);
			parent.RaiseOnRegistration(parent, e);
			// Copy the flag back into the ref parameter so that a subscriber's change to
			// e.wasSuccessful reaches the control. With no subscribers, the control's own value
			// goes back unchanged.
			wasSuccessful = e.wasSuccessful;
		}

		/// <summary>
		/// This method converts the standard event into a AxActiveLock 
		/// event that provides a reference back to the AxHost
		/// that originated the event.
		/// </summary>
		public virtual void Transference(ref bool wasSuccessful, ref System.String liberationKey) {
			__ActiveLock_TransferenceEvent e = new __ActiveLock_TransferenceEvent(wasSuccessful, liberationKey);
			parent.RaiseOnTransference(parent, e);
			// Both ref values are written back after the handlers run, so a subscriber can
			// override the success flag and the liberation key that the control sees.
			wasSuccessful = e.wasSuccessful;
			// If a handler sets liberationKey to null, the control receives null.
			liberationKey = e.liberationKey;
		}

		/// <summary>
		/// This method converts the standard event into a AxActiveLock 
		/// event that provides a reference back to the AxHost
		/// that originated the event.
		/// </summary>
		public virtual void InvalidDate() {
			// A new EventArgs is used each time. Nothing is returned to the control for this
			// event.
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnInvalidDate(parent, e);
		}

	}
}
