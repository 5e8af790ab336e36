/*
 * Hosts the line control inside a Windows Forms AxHost and relays its notifications to .NET event
 * handlers. CreateHandle builds an etTT37.etLine once, joins an AxetLineEventMulticaster to it
 * through Advise, and keeps the line in ocx. Every property here and in the settings part reads
 * through ocx after a null check. Handlers added through the public event accessors are stored in
 * private delegate fields. The internal RaiseOnOn... methods call a field's delegate only when it
 * holds at least one handler. The handle must exist before any property is used, but handlers may
 * be added at any time, since they only touch the delegate fields.
 */
namespace AxetTT37 {
    
    public partial class AxetLine : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// This stays null until CreateHandle assigns it, and every property accessor tests it
        /// before use. It is typed as the interface, so all access goes through IetLine members.
        /// </summary>
        private etTT37.IetLine ocx;
        
        /// <summary>
        /// This is created in CreateHandle with a reference back to this AxetLine and passed to the
        /// line's Advise. It is assigned together with ocx and not replaced afterwards.
        /// </summary>
        private AxetLineEventMulticaster eventMulticaster;
        
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Each delegate field starts null. Adding the first handler makes it a single-handler
        /// delegate, and removing the last one sets it back to null, which is the state the Raise
        /// methods test for.
        /// </summary>
        private IetLineEvents_OnAddressForwardEventHandler onAddressForward;
        private IetLineEvents_OnAddressStateEventHandler onAddressState;
        private IetLineEvents_OnBusyEventHandler onBusy;
        private IetLineEvents_OnCallBeginEventHandler onCallBegin;
        private IetLineEvents_OnCalledIDEventHandler onCalledID;
        private IetLineEvents_OnCallEndEventHandler onCallEnd;
        private IetLineEvents_OnCallerIDEventHandler onCallerID;
        private IetLineEvents_OnCallInfoEventHandler onCallInfo;
        private IetLineEvents_OnCallMediaModeChangeEventHandler onCallMediaModeChange;
        private IetLineEvents_OnCallOwnerChangeEventHandler onCallOwnerChange;
        private IetLineEvents_OnCallStateEventHandler onCallState;
        private IetLineEvents_OnConferencedEventHandler onConferenced;
        private IetLineEvents_OnConnectedEventHandler onConnected;
        private IetLineEvents_OnConnectedIDEventHandler onConnectedID;
        private IetLineEvents_OnDevSpecificEventHandler onDevSpecific;
        private IetLineEvents_OnDevSpecificFeatureEventHandler onDevSpecificFeature;
        private IetLineEvents_OnDialingEventHandler onDialing;
        private IetLineEvents_OnDialtoneEventHandler onDialtone;
        private IetLineEvents_OnDigitReceivedEventHandler onDigitReceived;
        private IetLineEvents_OnDigitsGatheredEventHandler onDigitsGathered;
        private IetLineEvents_OnDigitsSentEventHandler onDigitsSent;
        private IetLineEvents_OnDisconnectedEventHandler onDisconnected;
        private IetLineEvents_OnLineStateEventHandler onLineState;
        private IetLineEvents_OnProceedingEventHandler onProceeding;
        private IetLineEvents_OnToneSentEventHandler onToneSent;
        private IetLineEvents_OnIdleEventHandler onIdle;
        /// <summary>
        /// These two fields use the plain System.EventHandler with EventArgs, unlike the others,
        /// which each have their own handler and event-argument types.
        /// </summary>
        private System.EventHandler onMessageOff;
        private System.EventHandler onMessageOn;
        private IetLineEvents_OnOfferingEventHandler onOffering;
        private IetLineEvents_OnRedirectingIDEventHandler onRedirectingID;
        private IetLineEvents_OnRedirectionIDEventHandler onRedirectionID;
        private IetLineEvents_OnRingEventHandler onRing;
        private IetLineEvents_OnRingBackEventHandler onRingBack;
        private IetLineEvents_OnSilenceEventHandler onSilence;
        private IetLineEvents_OnSpecialInfoEventHandler onSpecialInfo;
        private IetLineEvents_OnTAPIMessageEventHandler onTAPIMessage;
        private IetLineEvents_OnTAPIReplyEventHandler onTAPIReply;
        private IetLineEvents_OnLogEventHandler onLog;
        
        /// <summary>
        /// The string is passed to AxHost as the class identifier of the control. Nothing else is
        /// set up here, and ocx stays null until CreateHandle.
        /// </summary>
        public AxetLine() : 
                base("2a5fd440-deca-4546-8901-da0e773822d3") {
        }
        
        /// <summary>
        /// Mono's AxHost creates no ActiveX control (its CreateHandle throws), so the line control
        /// (the stand-in etTT37.etLine) is created here, ocx is assigned and the multicaster is
        /// joined to the control directly. AxHost's own creation never runs, and so neither does
        /// CreateSink, whose ConnectionPointCookie would end the process under Mono.
        /// </summary>
        protected override void CreateHandle() {
            // This check makes creation happen only once. A later CreateHandle call, for example
            // when the handle is recreated, keeps the existing line, multicaster and subscriptions
            // instead of building a second set.
            if ((this.ocx == null)) {
                etTT37.etLine line = new etTT37.etLine();
                // The multicaster is created and advised before ocx is assigned, so ocx becomes
                // non-null only after the line is wired for events. If Advise throws, ocx is still
                // null and the next CreateHandle starts over with a new line.
                this.eventMulticaster = new AxetLineEventMulticaster(this);
                line.Advise(this.eventMulticaster);
                this.ocx = line;
            }
        }
        
        /// <summary>
        /// Mono's AxHost throws on any Visible change; the control stays hidden anyway, so the
        /// designers' Visible = false is taken and ignored.
        /// </summary>
        protected override void SetVisibleCore(bool value) {
        }
        
        /// <summary>
        /// Unlike the settings part, these properties carry no DispId attribute. The null check and
        /// pass-through behave the same way.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int DeviceID {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceID", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DeviceID;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceID", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The device number is forwarded as given. The wrapper does not compare it with
                // DeviceCount, so a number outside the listed devices is left for the control to
                // handle.
                this.ocx.DeviceID = value;
            }
        }
        /// <summary>
        /// This bool is forwarded with no ordering rule in the wrapper. Code that sets DeviceID and
        /// DeviceActive decides the order itself.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool DeviceActive {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceActive", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DeviceActive;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceActive", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DeviceActive = value;
            }
        }
        /// <summary>
        /// This property has only a getter, so an assignment fails at compile time and the
        /// exception here can only carry PropertyGet.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string DeviceName {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DeviceName;
            }
        }
        /// <summary>
        /// This read-only count comes from the control on each read and is not cached.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int DeviceCount {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DeviceCount;
            }
        }
        /// <summary>
        /// The IStrings object is returned as the control hands it back. The wrapper adds no
        /// wrapping or copying of its own.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual StdVCL.IStrings DeviceList {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceList", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DeviceList;
            }
        }
        /// <summary>
        /// This is a read-write string passed through unchanged. It is not checked against
        /// DeviceUnformatPhoneNumber or DeviceTranslatePhoneNumber here.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string CallPhoneNumber {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallPhoneNumber", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallPhoneNumber;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallPhoneNumber", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallPhoneNumber = value;
            }
        }
        /// <summary>
        /// This is a read-only integer. Its meaning is set by the control, and the wrapper maps no
        /// names onto it.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int CallOrigin {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallOrigin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallOrigin;
            }
        }
        /// <summary>
        /// This read-only integer is returned as the control reports it, with no bits masked.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int AddressCapabilitiesCallFeatures {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddressCapabilitiesCallFeatures", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AddressCapabilitiesCallFeatures;
            }
        }
        /// <summary>
        /// This is a read-only string, read fresh from the control each time.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string TAPITSP {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TAPITSP", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TAPITSP;
            }
        }

        /// <summary>
        /// These accessors store handlers in the private fields above. Adding the same handler
        /// twice makes it run twice, and one removal takes away one occurrence.
        /// </summary>
        public event IetLineEvents_OnAddressForwardEventHandler OnAddressForward {
            add { this.onAddressForward += value; }
            remove { this.onAddressForward -= value; }
        }

        public event IetLineEvents_OnAddressStateEventHandler OnAddressState {
            add { this.onAddressState += value; }
            remove { this.onAddressState -= value; }
        }

        public event IetLineEvents_OnBusyEventHandler OnBusy {
            add { this.onBusy += value; }
            remove { this.onBusy -= value; }
        }

        public event IetLineEvents_OnCallBeginEventHandler OnCallBegin {
            add { this.onCallBegin += value; }
            remove { this.onCallBegin -= value; }
        }

        public event IetLineEvents_OnCalledIDEventHandler OnCalledID {
            add { this.onCalledID += value; }
            remove { this.onCalledID -= value; }
        }

        public event IetLineEvents_OnCallEndEventHandler OnCallEnd {
            add { this.onCallEnd += value; }
            remove { this.onCallEnd -= value; }
        }

        public event IetLineEvents_OnCallerIDEventHandler OnCallerID {
            add { this.onCallerID += value; }
            remove { this.onCallerID -= value; }
        }

        public event IetLineEvents_OnCallInfoEventHandler OnCallInfo {
            add { this.onCallInfo += value; }
            remove { this.onCallInfo -= value; }
        }

        public event IetLineEvents_OnCallMediaModeChangeEventHandler OnCallMediaModeChange {
            add { this.onCallMediaModeChange += value; }
            remove { this.onCallMediaModeChange -= value; }
        }

        public event IetLineEvents_OnCallOwnerChangeEventHandler OnCallOwnerChange {
            add { this.onCallOwnerChange += value; }
            remove { this.onCallOwnerChange -= value; }
        }

        public event IetLineEvents_OnCallStateEventHandler OnCallState {
            add { this.onCallState += value; }
            remove { this.onCallState -= value; }
        }

        public event IetLineEvents_OnConferencedEventHandler OnConferenced {
            add { this.onConferenced += value; }
            remove { this.onConferenced -= value; }
        }

        public event IetLineEvents_OnConnectedEventHandler OnConnected {
            add { this.onConnected += value; }
            remove { this.onConnected -= value; }
        }

        public event IetLineEvents_OnConnectedIDEventHandler OnConnectedID {
            add { this.onConnectedID += value; }
            remove { this.onConnectedID -= value; }
        }

        public event IetLineEvents_OnDevSpecificEventHandler OnDevSpecific {
            add { this.onDevSpecific += value; }
            remove { this.onDevSpecific -= value; }
        }

        public event IetLineEvents_OnDevSpecificFeatureEventHandler OnDevSpecificFeature {
            add { this.onDevSpecificFeature += value; }
            remove { this.onDevSpecificFeature -= value; }
        }

        public event IetLineEvents_OnDialingEventHandler OnDialing {
            add { this.onDialing += value; }
            remove { this.onDialing -= value; }
        }

        public event IetLineEvents_OnDialtoneEventHandler OnDialtone {
            add { this.onDialtone += value; }
            remove { this.onDialtone -= value; }
        }

        public event IetLineEvents_OnDigitReceivedEventHandler OnDigitReceived {
            add { this.onDigitReceived += value; }
            remove { this.onDigitReceived -= value; }
        }

        public event IetLineEvents_OnDigitsGatheredEventHandler OnDigitsGathered {
            add { this.onDigitsGathered += value; }
            remove { this.onDigitsGathered -= value; }
        }

        public event IetLineEvents_OnDigitsSentEventHandler OnDigitsSent {
            add { this.onDigitsSent += value; }
            remove { this.onDigitsSent -= value; }
        }

        public event IetLineEvents_OnDisconnectedEventHandler OnDisconnected {
            add { this.onDisconnected += value; }
            remove { this.onDisconnected -= value; }
        }

        /// <summary>
        /// With no handlers the call does nothing. Otherwise each handler runs synchronously in the
        /// order added, and an exception from one stops the later ones and reaches whoever called
        /// this method.
        /// </summary>
        internal void RaiseOnOnLineState(object sender, IetLineEvents_OnLineStateEvent e) {
            if (this.onLineState != null) {
                this.onLineState(sender, e);
            }
        }

        internal void RaiseOnOnProceeding(object sender, IetLineEvents_OnProceedingEvent e) {
            if (this.onProceeding != null) {
                this.onProceeding(sender, e);
            }
        }

        internal void RaiseOnOnToneSent(object sender, IetLineEvents_OnToneSentEvent e) {
            if (this.onToneSent != null) {
                this.onToneSent(sender, e);
            }
        }

        internal void RaiseOnOnIdle(object sender, IetLineEvents_OnIdleEvent e) {
            if (this.onIdle != null) {
                this.onIdle(sender, e);
            }
        }

        /// <summary>
        /// This passes the caller's sender and EventArgs straight through, with no event-argument
        /// object of its own.
        /// </summary>
        internal void RaiseOnOnMessageOff(object sender, System.EventArgs e) {
            if (this.onMessageOff != null) {
                this.onMessageOff(sender, e);
            }
        }

        /// <summary>
        /// This is the counterpart of RaiseOnOnMessageOff, and it also uses plain EventArgs.
        /// </summary>
        internal void RaiseOnOnMessageOn(object sender, System.EventArgs e) {
            if (this.onMessageOn != null) {
                this.onMessageOn(sender, e);
            }
        }

        /// <summary>
        /// This invokes onOffering only when at least one handler is attached. The event object e
        /// is handed on unchanged.
        /// </summary>
        internal void RaiseOnOnOffering(object sender, IetLineEvents_OnOfferingEvent e) {
            if (this.onOffering != null) {
                this.onOffering(sender, e);
            }
        }

        internal void RaiseOnOnRedirectingID(object sender, IetLineEvents_OnRedirectingIDEvent e) {
            if (this.onRedirectingID != null) {
                this.onRedirectingID(sender, e);
            }
        }

        internal void RaiseOnOnRedirectionID(object sender, IetLineEvents_OnRedirectionIDEvent e) {
            if (this.onRedirectionID != null) {
                this.onRedirectionID(sender, e);
            }
        }

        internal void RaiseOnOnRing(object sender, IetLineEvents_OnRingEvent e) {
            if (this.onRing != null) {
                this.onRing(sender, e);
            }
        }

        internal void RaiseOnOnRingBack(object sender, IetLineEvents_OnRingBackEvent e) {
            if (this.onRingBack != null) {
                this.onRingBack(sender, e);
            }
        }

        internal void RaiseOnOnSilence(object sender, IetLineEvents_OnSilenceEvent e) {
            if (this.onSilence != null) {
                this.onSilence(sender, e);
            }
        }

        internal void RaiseOnOnSpecialInfo(object sender, IetLineEvents_OnSpecialInfoEvent e) {
            if (this.onSpecialInfo != null) {
                this.onSpecialInfo(sender, e);
            }
        }

        /// <summary>
        /// This behaves like the other Raise methods. The sender and event object come from the
        /// caller, and nothing is logged or filtered here.
        /// </summary>
        internal void RaiseOnOnTAPIMessage(object sender, IetLineEvents_OnTAPIMessageEvent e) {
            if (this.onTAPIMessage != null) {
                this.onTAPIMessage(sender, e);
            }
        }

        internal void RaiseOnOnTAPIReply(object sender, IetLineEvents_OnTAPIReplyEvent e) {
            if (this.onTAPIReply != null) {
                this.onTAPIReply(sender, e);
            }
        }

        /// <summary>
        /// This is the last relay in the class. A null onLog means the call is dropped without
        /// error.
        /// </summary>
        internal void RaiseOnOnLog(object sender, IetLineEvents_OnLogEvent e) {
            if (this.onLog != null) {
                this.onLog(sender, e);
            }
        }
    }
}
