/*
 * Exposes the hosted ActiveX line control's events and methods as members of AxetLine. Each event
 * accessor adds or removes handlers on a matching private delegate field. Each method first checks
 * that the ocx field holds the control's object. If it doesn't, the method throws
 * AxHost.InvalidActiveXStateException naming itself and MethodInvoke. Otherwise it forwards its
 * arguments unchanged and returns the control's result. No member here validates, converts or
 * keeps state of its own, so the one precondition shared by every method is that ocx is set.
 */
namespace AxetTT37 {
    using System;
    using System.Drawing.Design;
    using System.Windows.Forms.Design;
    using System.Windows.Forms;

    
    /// <summary>
    /// This class hosts the ActiveX control.  It is a wrapper for the ActiveX
    /// control methods and properties.
    /// </summary>
    public partial class AxetLine : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// Subscribing combines the handler into the onLineState delegate and unsubscribing removes
        /// it, following normal delegate rules. Adding the same handler twice makes it run twice
        /// per raise, and removal takes off only the last matching entry. So after two adds and one
        /// remove, the handler still runs once. Removing a handler that was never added leaves the
        /// delegate as it was and throws nothing.
        /// </summary>
        public event AxetTT37.IetLineEvents_OnLineStateEventHandler OnLineState {
			add { this.onLineState += value; }
			remove { this.onLineState -= value; }
		}

		/// <summary>
		/// Same add/remove forwarding as OnLineState; each event in this file has its own delegate
		/// field, so attaching to one event does not subscribe to any other.
		/// </summary>
		public event AxetTT37.IetLineEvents_OnProceedingEventHandler OnProceeding {
			add { this.onProceeding += value; }
			remove { this.onProceeding -= value; }
		}

		public event AxetTT37.IetLineEvents_OnToneSentEventHandler OnToneSent {
			add { this.onToneSent += value; }
			remove { this.onToneSent -= value; }
		}

		public event AxetTT37.IetLineEvents_OnIdleEventHandler OnIdle {
			add { this.onIdle += value; }
			remove { this.onIdle -= value; }
		}

		/// <summary>
		/// OnMessageOff and OnMessageOn use the plain System.EventHandler type, so their handlers
		/// receive only a sender and an EventArgs and get no event-specific data.
		/// </summary>
		public event System.EventHandler OnMessageOff {
			add { this.onMessageOff += value; }
			remove { this.onMessageOff -= value; }
		}

		public event System.EventHandler OnMessageOn {
			add { this.onMessageOn += value; }
			remove { this.onMessageOn -= value; }
		}

		public event AxetTT37.IetLineEvents_OnOfferingEventHandler OnOffering {
			add { this.onOffering += value; }
			remove { this.onOffering -= value; }
		}

		public event AxetTT37.IetLineEvents_OnRedirectingIDEventHandler OnRedirectingID {
			add { this.onRedirectingID += value; }
			remove { this.onRedirectingID -= value; }
		}

		public event AxetTT37.IetLineEvents_OnRedirectionIDEventHandler OnRedirectionID {
			add { this.onRedirectionID += value; }
			remove { this.onRedirectionID -= value; }
		}

		public event AxetTT37.IetLineEvents_OnRingEventHandler OnRing {
			add { this.onRing += value; }
			remove { this.onRing -= value; }
		}

		public event AxetTT37.IetLineEvents_OnRingBackEventHandler OnRingBack {
			add { this.onRingBack += value; }
			remove { this.onRingBack -= value; }
		}

		public event AxetTT37.IetLineEvents_OnSilenceEventHandler OnSilence {
			add { this.onSilence += value; }
			remove { this.onSilence -= value; }
		}

		public event AxetTT37.IetLineEvents_OnSpecialInfoEventHandler OnSpecialInfo {
			add { this.onSpecialInfo += value; }
			remove { this.onSpecialInfo -= value; }
		}

		/// <summary>
		/// OnTAPIMessage and OnTAPIReply follow the same pattern; the data a handler receives is
		/// fixed by their IetLineEvents_ delegate signatures, not by this file.
		/// </summary>
		public event AxetTT37.IetLineEvents_OnTAPIMessageEventHandler OnTAPIMessage {
			add { this.onTAPIMessage += value; }
			remove { this.onTAPIMessage -= value; }
		}

		public event AxetTT37.IetLineEvents_OnTAPIReplyEventHandler OnTAPIReply {
			add { this.onTAPIReply += value; }
			remove { this.onTAPIReply -= value; }
		}

		public event AxetTT37.IetLineEvents_OnLogEventHandler OnLog {
			add { this.onLog += value; }
			remove { this.onLog -= value; }
		}

		/// <summary>
		/// Every method below has this shape. The null check must come first, because otherwise the
		/// forward on the next line would fail with a NullReferenceException that says nothing
		/// about the control's state. With ocx set, any COM error from the control propagates out,
		/// since nothing here catches it.
		/// </summary>
		public virtual void DesignerUpdate() {
			if ((this.ocx == null)) {
				// The string is the public method name, and MethodInvoke marks the failure as a
				// method call rather than a property access. When a method is renamed, its string
				// has to change with it so the exception still names the right member.
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DesignerUpdate", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.DesignerUpdate();
		}
		
		/// <summary>
		/// The int comes straight from the control; the wrapper doesn't interpret the flag bits, so
		/// callers decode them against the control's own definitions.
		/// </summary>
		public virtual int DrawTextBiDiModeFlagsReadingOnly() {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawTextBiDiModeFlagsReadingOnly", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.DrawTextBiDiModeFlagsReadingOnly();
		}
		
		public virtual void InitiateAction() {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InitiateAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.InitiateAction();
		}
		
		/// <summary>
		/// IsRightToLeft, UseRightToLeftReading and UseRightToLeftScrollBar each return the
		/// control's bool as is; they query the hosted control through ocx, not this AxHost's
		/// RightToLeft property.
		/// </summary>
		public virtual bool IsRightToLeft() {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsRightToLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.IsRightToLeft();
		}
		
		public virtual bool UseRightToLeftReading() {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UseRightToLeftReading", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.UseRightToLeftReading();
		}
		
		public virtual bool UseRightToLeftScrollBar() {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UseRightToLeftScrollBar", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.UseRightToLeftScrollBar();
		}
		
		/// <summary>
		/// iValue reaches the control unchanged and its string is returned directly; with no range
		/// check here, only the control decides what an unexpected value yields.
		/// </summary>
		public virtual string StringLINECALLFEATURES(int iValue) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINECALLFEATURES", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.StringLINECALLFEATURES(iValue);
		}
		
		public virtual string StringLINECALLFEATURES2(int iValue) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINECALLFEATURES2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.StringLINECALLFEATURES2(iValue);
		}
		
		/// <summary>
		/// The arguments are forwarded without checks, including null or empty strings for sBitMap
		/// and sControlName.
		/// </summary>
		public virtual void InitCtrl(int iControlType, string sBitMap, string sControlName) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InitCtrl", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.InitCtrl(iControlType, sBitMap, sControlName);
		}
		
		/// <summary>
		/// The bool is the control's own result. A false return is passed back rather than turned
		/// into an exception, so callers must test it.
		/// </summary>
		public virtual bool CallHangup() {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallHangup", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.CallHangup();
		}
		
		public virtual bool CallHold() {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallHold", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.CallHold();
		}
		
		/// <summary>
		/// sDigits and dwDuration pass through untouched; an empty string or a zero or negative
		/// duration is not screened here, and the pulse variant below behaves the same.
		/// </summary>
		public virtual bool CallSendDigits(string sDigits, int dwDuration) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallSendDigits", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.CallSendDigits(sDigits, dwDuration);
		}
		
		public virtual bool CallSendPulseDigits(string sDigits, int dwDuration) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallSendPulseDigits", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.CallSendPulseDigits(sDigits, dwDuration);
		}
		
		public virtual bool CallSendTone(int iTone, int dwDuration) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallSendTone", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.CallSendTone(iTone, dwDuration);
		}
		
		public virtual bool CallTransfer() {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallTransfer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.CallTransfer();
		}
		
		public virtual bool CallUnhold() {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallUnhold", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.CallUnhold();
		}
		
		public virtual bool CallGetInfo() {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallGetInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.CallGetInfo();
		}
		
		/// <summary>
		/// time and newStr are passed as given; the wrapper adds no timestamp itself, so any timing
		/// in the log comes from the control.
		/// </summary>
		public virtual bool TeleScopeLogAdd(bool time, string newStr) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeLogAdd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.TeleScopeLogAdd(time, newStr);
		}
		
		public virtual bool TeleScopeLogClear() {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeLogClear", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.TeleScopeLogClear();
		}
		
		public virtual bool TeleScopeLogCopy() {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeLogCopy", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.TeleScopeLogCopy();
		}
		
		public virtual bool TeleScopeLogPrint() {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeLogPrint", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.TeleScopeLogPrint();
		}
		
		public virtual bool TeleScopeLogUpdate(string newStr) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeLogUpdate", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.TeleScopeLogUpdate(newStr);
		}
		
		/// <summary>
		/// From here on, the LogProperties methods share the (title, parentProp, indent) signature
		/// and forward all three strings in order. Because all three are strings, swapping two
		/// arguments compiles silently and shows up only in what the control does with them.
		/// </summary>
		public virtual bool TeleScopeLogProperties(string title, string parentProp, string indent) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.TeleScopeLogProperties(title, parentProp, indent);
		}
		
		public virtual bool TeleScopeLogLogProperties(string title, string parentProp, string indent) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeLogLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.TeleScopeLogLogProperties(title, parentProp, indent);
		}
		
		/// <summary>
		/// AboutLogProperties and the Address variants differ only in which control method they
		/// reach; the guard and pass-through are identical.
		/// </summary>
		public virtual bool AboutLogProperties(string title, string parentProp, string indent) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.AboutLogProperties(title, parentProp, indent);
		}
		
		public virtual bool AddressLogProperties(string title, string parentProp, string indent) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddressLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.AddressLogProperties(title, parentProp, indent);
		}
		
		public virtual bool AddressCapabilitiesLogProperties(string title, string parentProp, string indent) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddressCapabilitiesLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.AddressCapabilitiesLogProperties(title, parentProp, indent);
		}
		
		public virtual bool AddressForwardLogProperties(string title, string parentProp, string indent) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddressForwardLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.AddressForwardLogProperties(title, parentProp, indent);
		}
		
		public virtual bool AddressForwardParametersLogProperties(string title, string parentProp, string indent) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddressForwardParametersLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.AddressForwardParametersLogProperties(title, parentProp, indent);
		}
		
		/// <summary>
		/// The Call variants likewise each reach a separate control method and return its bool
		/// unchanged.
		/// </summary>
		public virtual bool CallLogProperties(string title, string parentProp, string indent) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.CallLogProperties(title, parentProp, indent);
		}
		
		public virtual bool CallCalledIDLogProperties(string title, string parentProp, string indent) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallCalledIDLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.CallCalledIDLogProperties(title, parentProp, indent);
		}
		
		public virtual bool CallCallerIDLogProperties(string title, string parentProp, string indent) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallCallerIDLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.CallCallerIDLogProperties(title, parentProp, indent);
		}
		
		public virtual bool CallConnectedIDLogProperties(string title, string parentProp, string indent) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallConnectedIDLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.CallConnectedIDLogProperties(title, parentProp, indent);
		}
		
		public virtual bool CallGatherDigitsLogProperties(string title, string parentProp, string indent) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallGatherDigitsLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.CallGatherDigitsLogProperties(title, parentProp, indent);
		}
		
		public virtual bool CallMonitorDigitsLogProperties(string title, string parentProp, string indent) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallMonitorDigitsLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.CallMonitorDigitsLogProperties(title, parentProp, indent);
		}
		
		/// <summary>
		/// Like every method in this file, it holds no state of its own, so these calls can be made
		/// in any order the control accepts.
		/// </summary>
		public virtual bool CallMonitorMediaModesLogProperties(string title, string parentProp, string indent) {
			if ((this.ocx == null)) {
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallMonitorMediaModesLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.CallMonitorMediaModesLogProperties(title, parentProp, indent);
		}
    }
}
