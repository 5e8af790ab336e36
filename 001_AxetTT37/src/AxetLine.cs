namespace AxetTT37 {
    
    public partial class AxetLine : System.Windows.Forms.AxHost {
        
        private etTT37.IetLine ocx;
        
        private AxetLineEventMulticaster eventMulticaster;
        
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        private IetLineEvents_OnAddressForwardEventHandler a;
        private IetLineEvents_OnAddressStateEventHandler b;
        private IetLineEvents_OnBusyEventHandler c;
        private IetLineEvents_OnCallBeginEventHandler d;
        private IetLineEvents_OnCalledIDEventHandler f;
        private IetLineEvents_OnCallEndEventHandler g;
        private IetLineEvents_OnCallerIDEventHandler h;
        private IetLineEvents_OnCallInfoEventHandler i;
        private IetLineEvents_OnCallMediaModeChangeEventHandler j;
        private IetLineEvents_OnCallOwnerChangeEventHandler k;
        private IetLineEvents_OnCallStateEventHandler l;
        private IetLineEvents_OnConferencedEventHandler m;
        private IetLineEvents_OnConnectedEventHandler n;
        private IetLineEvents_OnConnectedIDEventHandler o;
        private IetLineEvents_OnDevSpecificEventHandler p;
        private IetLineEvents_OnDevSpecificFeatureEventHandler q;
        private IetLineEvents_OnDialingEventHandler r;
        private IetLineEvents_OnDialtoneEventHandler s;
        private IetLineEvents_OnDigitReceivedEventHandler t;
        private IetLineEvents_OnDigitsGatheredEventHandler u;
        private IetLineEvents_OnDigitsSentEventHandler v;
        private IetLineEvents_OnDisconnectedEventHandler w;
        private IetLineEvents_OnLineStateEventHandler ab;
        private IetLineEvents_OnProceedingEventHandler ac;
        private IetLineEvents_OnToneSentEventHandler ad;
        private IetLineEvents_OnIdleEventHandler ae;
        private System.EventHandler af;
        private System.EventHandler ag;
        private IetLineEvents_OnOfferingEventHandler ah;
        private IetLineEvents_OnRedirectingIDEventHandler ai;
        private IetLineEvents_OnRedirectionIDEventHandler aj;
        private IetLineEvents_OnRingEventHandler ak;
        private IetLineEvents_OnRingBackEventHandler al;
        private IetLineEvents_OnSilenceEventHandler am;
        private IetLineEvents_OnSpecialInfoEventHandler an;
        private IetLineEvents_OnTAPIMessageEventHandler ao;
        private IetLineEvents_OnTAPIReplyEventHandler ap;
        private IetLineEvents_OnLogEventHandler aq;
        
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
            if ((this.ocx == null)) {
                etTT37.etLine line = new etTT37.etLine();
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
                this.ocx.DeviceID = value;
            }
        }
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
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string DeviceName {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DeviceName;
            }
        }
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int DeviceCount {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DeviceCount;
            }
        }
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual StdVCL.IStrings DeviceList {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceList", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DeviceList;
            }
        }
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
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int CallOrigin {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallOrigin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallOrigin;
            }
        }
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int AddressCapabilitiesCallFeatures {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddressCapabilitiesCallFeatures", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AddressCapabilitiesCallFeatures;
            }
        }
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string TAPITSP {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TAPITSP", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TAPITSP;
            }
        }

        public event IetLineEvents_OnAddressForwardEventHandler OnAddressForward {
            add { this.a += value; }
            remove { this.a -= value; }
        }

        public event IetLineEvents_OnAddressStateEventHandler OnAddressState {
            add { this.b += value; }
            remove { this.b -= value; }
        }

        public event IetLineEvents_OnBusyEventHandler OnBusy {
            add { this.c += value; }
            remove { this.c -= value; }
        }

        public event IetLineEvents_OnCallBeginEventHandler OnCallBegin {
            add { this.d += value; }
            remove { this.d -= value; }
        }

        public event IetLineEvents_OnCalledIDEventHandler OnCalledID {
            add { this.f += value; }
            remove { this.f -= value; }
        }

        public event IetLineEvents_OnCallEndEventHandler OnCallEnd {
            add { this.g += value; }
            remove { this.g -= value; }
        }

        public event IetLineEvents_OnCallerIDEventHandler OnCallerID {
            add { this.h += value; }
            remove { this.h -= value; }
        }

        public event IetLineEvents_OnCallInfoEventHandler OnCallInfo {
            add { this.i += value; }
            remove { this.i -= value; }
        }

        public event IetLineEvents_OnCallMediaModeChangeEventHandler OnCallMediaModeChange {
            add { this.j += value; }
            remove { this.j -= value; }
        }

        public event IetLineEvents_OnCallOwnerChangeEventHandler OnCallOwnerChange {
            add { this.k += value; }
            remove { this.k -= value; }
        }

        public event IetLineEvents_OnCallStateEventHandler OnCallState {
            add { this.l += value; }
            remove { this.l -= value; }
        }

        public event IetLineEvents_OnConferencedEventHandler OnConferenced {
            add { this.m += value; }
            remove { this.m -= value; }
        }

        public event IetLineEvents_OnConnectedEventHandler OnConnected {
            add { this.n += value; }
            remove { this.n -= value; }
        }

        public event IetLineEvents_OnConnectedIDEventHandler OnConnectedID {
            add { this.o += value; }
            remove { this.o -= value; }
        }

        public event IetLineEvents_OnDevSpecificEventHandler OnDevSpecific {
            add { this.p += value; }
            remove { this.p -= value; }
        }

        public event IetLineEvents_OnDevSpecificFeatureEventHandler OnDevSpecificFeature {
            add { this.q += value; }
            remove { this.q -= value; }
        }

        public event IetLineEvents_OnDialingEventHandler OnDialing {
            add { this.r += value; }
            remove { this.r -= value; }
        }

        public event IetLineEvents_OnDialtoneEventHandler OnDialtone {
            add { this.s += value; }
            remove { this.s -= value; }
        }

        public event IetLineEvents_OnDigitReceivedEventHandler OnDigitReceived {
            add { this.t += value; }
            remove { this.t -= value; }
        }

        public event IetLineEvents_OnDigitsGatheredEventHandler OnDigitsGathered {
            add { this.u += value; }
            remove { this.u -= value; }
        }

        public event IetLineEvents_OnDigitsSentEventHandler OnDigitsSent {
            add { this.v += value; }
            remove { this.v -= value; }
        }

        public event IetLineEvents_OnDisconnectedEventHandler OnDisconnected {
            add { this.w += value; }
            remove { this.w -= value; }
        }

        internal void RaiseOnOnLineState(object sender, IetLineEvents_OnLineStateEvent e) {
            if (this.ab != null) {
                this.ab(sender, e);
            }
        }

        internal void RaiseOnOnProceeding(object sender, IetLineEvents_OnProceedingEvent e) {
            if (this.ac != null) {
                this.ac(sender, e);
            }
        }

        internal void RaiseOnOnToneSent(object sender, IetLineEvents_OnToneSentEvent e) {
            if (this.ad != null) {
                this.ad(sender, e);
            }
        }

        internal void RaiseOnOnIdle(object sender, IetLineEvents_OnIdleEvent e) {
            if (this.ae != null) {
                this.ae(sender, e);
            }
        }

        internal void RaiseOnOnMessageOff(object sender, System.EventArgs e) {
            if (this.af != null) {
                this.af(sender, e);
            }
        }

        internal void RaiseOnOnMessageOn(object sender, System.EventArgs e) {
            if (this.ag != null) {
                this.ag(sender, e);
            }
        }

        internal void RaiseOnOnOffering(object sender, IetLineEvents_OnOfferingEvent e) {
            if (this.ah != null) {
                this.ah(sender, e);
            }
        }

        internal void RaiseOnOnRedirectingID(object sender, IetLineEvents_OnRedirectingIDEvent e) {
            if (this.ai != null) {
                this.ai(sender, e);
            }
        }

        internal void RaiseOnOnRedirectionID(object sender, IetLineEvents_OnRedirectionIDEvent e) {
            if (this.aj != null) {
                this.aj(sender, e);
            }
        }

        internal void RaiseOnOnRing(object sender, IetLineEvents_OnRingEvent e) {
            if (this.ak != null) {
                this.ak(sender, e);
            }
        }

        internal void RaiseOnOnRingBack(object sender, IetLineEvents_OnRingBackEvent e) {
            if (this.al != null) {
                this.al(sender, e);
            }
        }

        internal void RaiseOnOnSilence(object sender, IetLineEvents_OnSilenceEvent e) {
            if (this.am != null) {
                this.am(sender, e);
            }
        }

        internal void RaiseOnOnSpecialInfo(object sender, IetLineEvents_OnSpecialInfoEvent e) {
            if (this.an != null) {
                this.an(sender, e);
            }
        }

        internal void RaiseOnOnTAPIMessage(object sender, IetLineEvents_OnTAPIMessageEvent e) {
            if (this.ao != null) {
                this.ao(sender, e);
            }
        }

        internal void RaiseOnOnTAPIReply(object sender, IetLineEvents_OnTAPIReplyEvent e) {
            if (this.ap != null) {
                this.ap(sender, e);
            }
        }

        internal void RaiseOnOnLog(object sender, IetLineEvents_OnLogEvent e) {
            if (this.aq != null) {
                this.aq(sender, e);
            }
        }
    }
}
