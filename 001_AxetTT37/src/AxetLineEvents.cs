/*
 * Turns callbacks from the etTT37 line control into .NET events on an AxetLine.
 * AxetLineEventMulticaster implements etTT37.IetLineEvents, and each callback copies its
 * arguments, in order, into a new IetLineEvents_*Event object. It hands that object to the
 * parent's RaiseOnOn* method of the same name, with the parent as sender. Each event class only
 * holds public fields that mirror the callback parameters, and each is paired with a delegate type
 * that handlers subscribe with. The only state is the parent reference fixed at construction;
 * nothing is buffered, filtered or reordered, so every callback reaches the parent synchronously
 * on the thread the control calls it on.
 */
namespace AxetTT37 {
    
    /// <summary>
    /// Passes each event of the line control on to the AxetLine that created it: it builds the
    /// event object from the control's values and calls the parent's RaiseOnOn method.
    /// </summary>
    public class AxetLineEventMulticaster : etTT37.IetLineEvents {
        
        /// <summary>
        /// Assigned only by the constructor and never changed afterwards. Every callback
        /// dereferences it without a check, so a multicaster built with null throws
        /// NullReferenceException on the first event it receives.
        /// </summary>
        private AxetLine parent;
        
        /// <summary>
        /// The multicaster keeps no other state, so one instance can serve every callback of the
        /// control for as long as the parent lives.
        /// </summary>
        public AxetLineEventMulticaster(AxetLine parent) {
            this.parent = parent;
        }

        /// <summary>
        /// Every callback is virtual, so a subclass can override one to inspect, change or swallow
        /// an event before it reaches the parent. Calling base forwards the event unchanged.
        /// </summary>
        public virtual void OnAddressForward(int addressID) {
            IetLineEvents_OnAddressForwardEvent e = new IetLineEvents_OnAddressForwardEvent(addressID);
            // The parent, not this multicaster, is passed as sender, so handlers receive the
            // AxetLine they subscribed on and can read its properties directly.
            this.parent.RaiseOnOnAddressForward(this.parent, e);
        }

        /// <summary>
        /// The address state arrives as a raw int and is forwarded without any mapping or range
        /// check, so handlers see exactly the value the control reported.
        /// </summary>
        public virtual void OnAddressState(int addressID, int addressState) {
            IetLineEvents_OnAddressStateEvent e = new IetLineEvents_OnAddressStateEvent(addressID, addressState);
            this.parent.RaiseOnOnAddressState(this.parent, e);
        }

        /// <summary>
        /// Most call-level callbacks carry only the integer call handle chosen by the control.
        /// Handlers must use it to tell concurrent calls apart, because nothing here records which
        /// call is current.
        /// </summary>
        public virtual void OnBusy(int callHandle) {
            IetLineEvents_OnBusyEvent e = new IetLineEvents_OnBusyEvent(callHandle);
            this.parent.RaiseOnOnBusy(this.parent, e);
        }

        public virtual void OnCallBegin(int callHandle) {
            IetLineEvents_OnCallBeginEvent e = new IetLineEvents_OnCallBeginEvent(callHandle);
            this.parent.RaiseOnOnCallBegin(this.parent, e);
        }

        public virtual void OnCalledID(int callHandle) {
            IetLineEvents_OnCalledIDEvent e = new IetLineEvents_OnCalledIDEvent(callHandle);
            this.parent.RaiseOnOnCalledID(this.parent, e);
        }

        /// <summary>
        /// Call end is forwarded like any other event; the multicaster keeps no record of active
        /// calls, so an end for an unknown handle still reaches the parent.
        /// </summary>
        public virtual void OnCallEnd(int callHandle) {
            IetLineEvents_OnCallEndEvent e = new IetLineEvents_OnCallEndEvent(callHandle);
            this.parent.RaiseOnOnCallEnd(this.parent, e);
        }

        public virtual void OnCallerID(int callHandle) {
            IetLineEvents_OnCallerIDEvent e = new IetLineEvents_OnCallerIDEvent(callHandle);
            this.parent.RaiseOnOnCallerID(this.parent, e);
        }

        /// <summary>
        /// The two-value callbacks keep the control's argument order when building the event, for
        /// example (callHandle, callInfoState), so the event fields line up with the callback
        /// parameters.
        /// </summary>
        public virtual void OnCallInfo(int callHandle, int callInfoState) {
            IetLineEvents_OnCallInfoEvent e = new IetLineEvents_OnCallInfoEvent(callHandle, callInfoState);
            this.parent.RaiseOnOnCallInfo(this.parent, e);
        }

        public virtual void OnCallMediaModeChange(int callHandle, int mediaMode) {
            IetLineEvents_OnCallMediaModeChangeEvent e = new IetLineEvents_OnCallMediaModeChangeEvent(callHandle, mediaMode);
            this.parent.RaiseOnOnCallMediaModeChange(this.parent, e);
        }

        public virtual void OnCallOwnerChange(int callHandle) {
            IetLineEvents_OnCallOwnerChangeEvent e = new IetLineEvents_OnCallOwnerChangeEvent(callHandle);
            this.parent.RaiseOnOnCallOwnerChange(this.parent, e);
        }

        /// <summary>
        /// The callState integer is passed through untouched; any interpretation of it is left to
        /// the handler.
        /// </summary>
        public virtual void OnCallState(int callHandle, int callState) {
            IetLineEvents_OnCallStateEvent e = new IetLineEvents_OnCallStateEvent(callHandle, callState);
            this.parent.RaiseOnOnCallState(this.parent, e);
        }

        public virtual void OnConferenced(int callHandle) {
            IetLineEvents_OnConferencedEvent e = new IetLineEvents_OnConferencedEvent(callHandle);
            this.parent.RaiseOnOnConferenced(this.parent, e);
        }

        public virtual void OnConnected(int callHandle) {
            IetLineEvents_OnConnectedEvent e = new IetLineEvents_OnConnectedEvent(callHandle);
            this.parent.RaiseOnOnConnected(this.parent, e);
        }

        public virtual void OnConnectedID(int callHandle) {
            IetLineEvents_OnConnectedIDEvent e = new IetLineEvents_OnConnectedIDEvent(callHandle);
            this.parent.RaiseOnOnConnectedID(this.parent, e);
        }

        /// <summary>
        /// The three device-specific parameters are opaque here and are forwarded in their original
        /// order, param1 through param3.
        /// </summary>
        public virtual void OnDevSpecific(int param1, int param2, int param3) {
            IetLineEvents_OnDevSpecificEvent e = new IetLineEvents_OnDevSpecificEvent(param1, param2, param3);
            this.parent.RaiseOnOnDevSpecific(this.parent, e);
        }

        public virtual void OnDevSpecificFeature(int param1, int param2, int param3) {
            IetLineEvents_OnDevSpecificFeatureEvent e = new IetLineEvents_OnDevSpecificFeatureEvent(param1, param2, param3);
            this.parent.RaiseOnOnDevSpecificFeature(this.parent, e);
        }

        public virtual void OnDialing(int callHandle) {
            IetLineEvents_OnDialingEvent e = new IetLineEvents_OnDialingEvent(callHandle);
            this.parent.RaiseOnOnDialing(this.parent, e);
        }

        public virtual void OnDialtone(int callHandle) {
            IetLineEvents_OnDialtoneEvent e = new IetLineEvents_OnDialtoneEvent(callHandle);
            this.parent.RaiseOnOnDialtone(this.parent, e);
        }

        /// <summary>
        /// The digit string goes through unchecked, so null or an empty string from the control
        /// reaches the handler as is.
        /// </summary>
        public virtual void OnDigitReceived(int callHandle, string digit) {
            IetLineEvents_OnDigitReceivedEvent e = new IetLineEvents_OnDigitReceivedEvent(callHandle, digit);
            this.parent.RaiseOnOnDigitReceived(this.parent, e);
        }

        /// <summary>
        /// The gathered digits are passed as a single string in the form the control delivered it,
        /// with no trimming or validation.
        /// </summary>
        public virtual void OnDigitsGathered(int callHandle, string digits) {
            IetLineEvents_OnDigitsGatheredEvent e = new IetLineEvents_OnDigitsGatheredEvent(callHandle, digits);
            this.parent.RaiseOnOnDigitsGathered(this.parent, e);
        }

        public virtual void OnDigitsSent(int callHandle) {
            IetLineEvents_OnDigitsSentEvent e = new IetLineEvents_OnDigitsSentEvent(callHandle);
            this.parent.RaiseOnOnDigitsSent(this.parent, e);
        }

        public virtual void OnDisconnected(int callHandle) {
            IetLineEvents_OnDisconnectedEvent e = new IetLineEvents_OnDisconnectedEvent(callHandle);
            this.parent.RaiseOnOnDisconnected(this.parent, e);
        }

        /// <summary>
        /// Line state concerns the whole line, so this event carries no call handle, only the state
        /// value.
        /// </summary>
        public virtual void OnLineState(int lineState) {
            IetLineEvents_OnLineStateEvent e = new IetLineEvents_OnLineStateEvent(lineState);
            this.parent.RaiseOnOnLineState(this.parent, e);
        }

        public virtual void OnProceeding(int callHandle) {
            IetLineEvents_OnProceedingEvent e = new IetLineEvents_OnProceedingEvent(callHandle);
            this.parent.RaiseOnOnProceeding(this.parent, e);
        }

        public virtual void OnToneSent(int callHandle) {
            IetLineEvents_OnToneSentEvent e = new IetLineEvents_OnToneSentEvent(callHandle);
            this.parent.RaiseOnOnToneSent(this.parent, e);
        }

        public virtual void OnIdle(int callHandle) {
            IetLineEvents_OnIdleEvent e = new IetLineEvents_OnIdleEvent(callHandle);
            this.parent.RaiseOnOnIdle(this.parent, e);
        }

        /// <summary>
        /// Message on and off carry no values, so the shared EventArgs.Empty instance is passed
        /// instead of allocating an event object; the matching parent raise methods therefore take
        /// EventArgs.
        /// </summary>
        public virtual void OnMessageOff() {
            this.parent.RaiseOnOnMessageOff(this.parent, System.EventArgs.Empty);
        }

        public virtual void OnMessageOn() {
            this.parent.RaiseOnOnMessageOn(this.parent, System.EventArgs.Empty);
        }

        public virtual void OnOffering(int callHandle) {
            IetLineEvents_OnOfferingEvent e = new IetLineEvents_OnOfferingEvent(callHandle);
            this.parent.RaiseOnOnOffering(this.parent, e);
        }

        public virtual void OnRedirectingID(int callHandle) {
            IetLineEvents_OnRedirectingIDEvent e = new IetLineEvents_OnRedirectingIDEvent(callHandle);
            this.parent.RaiseOnOnRedirectingID(this.parent, e);
        }

        public virtual void OnRedirectionID(int callHandle) {
            IetLineEvents_OnRedirectionIDEvent e = new IetLineEvents_OnRedirectionIDEvent(callHandle);
            this.parent.RaiseOnOnRedirectionID(this.parent, e);
        }

        /// <summary>
        /// Ring events report a ring count instead of a call handle, so a handler cannot tie a ring
        /// to a specific call from this event alone.
        /// </summary>
        public virtual void OnRing(int ringCount) {
            IetLineEvents_OnRingEvent e = new IetLineEvents_OnRingEvent(ringCount);
            this.parent.RaiseOnOnRing(this.parent, e);
        }

        public virtual void OnRingBack(int callHandle) {
            IetLineEvents_OnRingBackEvent e = new IetLineEvents_OnRingBackEvent(callHandle);
            this.parent.RaiseOnOnRingBack(this.parent, e);
        }

        public virtual void OnSilence(int callHandle) {
            IetLineEvents_OnSilenceEvent e = new IetLineEvents_OnSilenceEvent(callHandle);
            this.parent.RaiseOnOnSilence(this.parent, e);
        }

        public virtual void OnSpecialInfo(int callHandle) {
            IetLineEvents_OnSpecialInfoEvent e = new IetLineEvents_OnSpecialInfoEvent(callHandle);
            this.parent.RaiseOnOnSpecialInfo(this.parent, e);
        }

        /// <summary>
        /// The raw message number is forwarded without being decoded.
        /// </summary>
        public virtual void OnTAPIMessage(int message) {
            IetLineEvents_OnTAPIMessageEvent e = new IetLineEvents_OnTAPIMessageEvent(message);
            this.parent.RaiseOnOnTAPIMessage(this.parent, e);
        }

        /// <summary>
        /// The requestID lets a handler match this result to the asynchronous request that produced
        /// it. Both values are forwarded without interpretation.
        /// </summary>
        public virtual void OnTAPIReply(int requestID, int result) {
            IetLineEvents_OnTAPIReplyEvent e = new IetLineEvents_OnTAPIReplyEvent(requestID, result);
            this.parent.RaiseOnOnTAPIReply(this.parent, e);
        }

        /// <summary>
        /// Log text from the control is forwarded verbatim, including null or empty strings.
        /// </summary>
        public virtual void OnLog(string text) {
            IetLineEvents_OnLogEvent e = new IetLineEvents_OnLogEvent(text);
            this.parent.RaiseOnOnLog(this.parent, e);
        }

    }

    /// <summary>
    /// Each event class has public, writable fields and no base type. Each callback builds a fresh
    /// instance, so values from one event never carry over into another.
    /// </summary>
    public class IetLineEvents_OnAddressForwardEvent {
        
        /// <summary>
        /// The address identifier exactly as the control supplied it.
        /// </summary>
        public int addressID;
        
        public IetLineEvents_OnAddressForwardEvent(int addressID) {
            this.addressID = addressID;
        }
    }
    
    /// <summary>
    /// Unlike EventHandler&lt;T&gt;, the second parameter type does not derive from EventArgs;
    /// subscribers must use this delegate's exact signature.
    /// </summary>
    public delegate void IetLineEvents_OnAddressForwardEventHandler(object sender, IetLineEvents_OnAddressForwardEvent e);

    public class IetLineEvents_OnAddressStateEvent {
        
        public int addressID;
        public int addressState;
        
        public IetLineEvents_OnAddressStateEvent(int addressID, int addressState) {
            this.addressID = addressID;
            this.addressState = addressState;
        }
    }
    
    public delegate void IetLineEvents_OnAddressStateEventHandler(object sender, IetLineEvents_OnAddressStateEvent e);

    public class IetLineEvents_OnBusyEvent {
        
        /// <summary>
        /// The call handle exactly as the control supplied it; nothing checks that it is non-zero
        /// or refers to a known call.
        /// </summary>
        public int callHandle;
        
        public IetLineEvents_OnBusyEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnBusyEventHandler(object sender, IetLineEvents_OnBusyEvent e);

    public class IetLineEvents_OnCallBeginEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnCallBeginEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnCallBeginEventHandler(object sender, IetLineEvents_OnCallBeginEvent e);

    public class IetLineEvents_OnCalledIDEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnCalledIDEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnCalledIDEventHandler(object sender, IetLineEvents_OnCalledIDEvent e);

    public class IetLineEvents_OnCallEndEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnCallEndEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnCallEndEventHandler(object sender, IetLineEvents_OnCallEndEvent e);

    public class IetLineEvents_OnCallerIDEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnCallerIDEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnCallerIDEventHandler(object sender, IetLineEvents_OnCallerIDEvent e);

    public class IetLineEvents_OnCallInfoEvent {
        
        public int callHandle;
        /// <summary>
        /// The call-info state value, paired with the call it belongs to.
        /// </summary>
        public int callInfoState;
        
        public IetLineEvents_OnCallInfoEvent(int callHandle, int callInfoState) {
            this.callHandle = callHandle;
            this.callInfoState = callInfoState;
        }
    }
    
    public delegate void IetLineEvents_OnCallInfoEventHandler(object sender, IetLineEvents_OnCallInfoEvent e);

    public class IetLineEvents_OnCallMediaModeChangeEvent {
        
        public int callHandle;
        /// <summary>
        /// The new media mode, kept as the raw integer the control sent.
        /// </summary>
        public int mediaMode;
        
        public IetLineEvents_OnCallMediaModeChangeEvent(int callHandle, int mediaMode) {
            this.callHandle = callHandle;
            this.mediaMode = mediaMode;
        }
    }
    
    public delegate void IetLineEvents_OnCallMediaModeChangeEventHandler(object sender, IetLineEvents_OnCallMediaModeChangeEvent e);

    public class IetLineEvents_OnCallOwnerChangeEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnCallOwnerChangeEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnCallOwnerChangeEventHandler(object sender, IetLineEvents_OnCallOwnerChangeEvent e);

    public class IetLineEvents_OnCallStateEvent {
        
        public int callHandle;
        /// <summary>
        /// The raw call state; handlers interpret it together with callHandle.
        /// </summary>
        public int callState;
        
        public IetLineEvents_OnCallStateEvent(int callHandle, int callState) {
            this.callHandle = callHandle;
            this.callState = callState;
        }
    }
    
    public delegate void IetLineEvents_OnCallStateEventHandler(object sender, IetLineEvents_OnCallStateEvent e);

    public class IetLineEvents_OnConferencedEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnConferencedEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnConferencedEventHandler(object sender, IetLineEvents_OnConferencedEvent e);

    public class IetLineEvents_OnConnectedEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnConnectedEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnConnectedEventHandler(object sender, IetLineEvents_OnConnectedEvent e);

    public class IetLineEvents_OnConnectedIDEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnConnectedIDEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnConnectedIDEventHandler(object sender, IetLineEvents_OnConnectedIDEvent e);

    public class IetLineEvents_OnDevSpecificEvent {
        
        /// <summary>
        /// Three device-specific values stored in the order they were received.
        /// </summary>
        public int param1;
        public int param2;
        public int param3;
        
        public IetLineEvents_OnDevSpecificEvent(int param1, int param2, int param3) {
            this.param1 = param1;
            this.param2 = param2;
            this.param3 = param3;
        }
    }
    
    public delegate void IetLineEvents_OnDevSpecificEventHandler(object sender, IetLineEvents_OnDevSpecificEvent e);

    public class IetLineEvents_OnDevSpecificFeatureEvent {
        
        public int param1;
        public int param2;
        public int param3;
        
        public IetLineEvents_OnDevSpecificFeatureEvent(int param1, int param2, int param3) {
            this.param1 = param1;
            this.param2 = param2;
            this.param3 = param3;
        }
    }
    
    public delegate void IetLineEvents_OnDevSpecificFeatureEventHandler(object sender, IetLineEvents_OnDevSpecificFeatureEvent e);

    public class IetLineEvents_OnDialingEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnDialingEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnDialingEventHandler(object sender, IetLineEvents_OnDialingEvent e);

    public class IetLineEvents_OnDialtoneEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnDialtoneEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnDialtoneEventHandler(object sender, IetLineEvents_OnDialtoneEvent e);

    public class IetLineEvents_OnDigitReceivedEvent {
        
        public int callHandle;
        /// <summary>
        /// A string rather than a char, so it can hold whatever the control sends, including null
        /// or several characters.
        /// </summary>
        public string digit;
        
        public IetLineEvents_OnDigitReceivedEvent(int callHandle, string digit) {
            this.callHandle = callHandle;
            this.digit = digit;
        }
    }
    
    public delegate void IetLineEvents_OnDigitReceivedEventHandler(object sender, IetLineEvents_OnDigitReceivedEvent e);

    public class IetLineEvents_OnDigitsGatheredEvent {
        
        public int callHandle;
        /// <summary>
        /// The gathered digits as one string, possibly empty or null.
        /// </summary>
        public string digits;
        
        public IetLineEvents_OnDigitsGatheredEvent(int callHandle, string digits) {
            this.callHandle = callHandle;
            this.digits = digits;
        }
    }
    
    public delegate void IetLineEvents_OnDigitsGatheredEventHandler(object sender, IetLineEvents_OnDigitsGatheredEvent e);

    public class IetLineEvents_OnDigitsSentEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnDigitsSentEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnDigitsSentEventHandler(object sender, IetLineEvents_OnDigitsSentEvent e);

    public class IetLineEvents_OnDisconnectedEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnDisconnectedEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnDisconnectedEventHandler(object sender, IetLineEvents_OnDisconnectedEvent e);

    public class IetLineEvents_OnLineStateEvent {
        
        /// <summary>
        /// The line state value; it carries no call handle because it describes the whole line.
        /// </summary>
        public int lineState;
        
        public IetLineEvents_OnLineStateEvent(int lineState) {
            this.lineState = lineState;
        }
    }
    
    public delegate void IetLineEvents_OnLineStateEventHandler(object sender, IetLineEvents_OnLineStateEvent e);

    public class IetLineEvents_OnProceedingEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnProceedingEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnProceedingEventHandler(object sender, IetLineEvents_OnProceedingEvent e);

    public class IetLineEvents_OnToneSentEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnToneSentEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnToneSentEventHandler(object sender, IetLineEvents_OnToneSentEvent e);

    public class IetLineEvents_OnIdleEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnIdleEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnIdleEventHandler(object sender, IetLineEvents_OnIdleEvent e);

    public class IetLineEvents_OnOfferingEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnOfferingEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnOfferingEventHandler(object sender, IetLineEvents_OnOfferingEvent e);

    public class IetLineEvents_OnRedirectingIDEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnRedirectingIDEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnRedirectingIDEventHandler(object sender, IetLineEvents_OnRedirectingIDEvent e);

    public class IetLineEvents_OnRedirectionIDEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnRedirectionIDEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnRedirectionIDEventHandler(object sender, IetLineEvents_OnRedirectionIDEvent e);

    public class IetLineEvents_OnRingEvent {
        
        /// <summary>
        /// The number of rings so far, as reported by the control.
        /// </summary>
        public int ringCount;
        
        public IetLineEvents_OnRingEvent(int ringCount) {
            this.ringCount = ringCount;
        }
    }
    
    public delegate void IetLineEvents_OnRingEventHandler(object sender, IetLineEvents_OnRingEvent e);

    public class IetLineEvents_OnRingBackEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnRingBackEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnRingBackEventHandler(object sender, IetLineEvents_OnRingBackEvent e);

    public class IetLineEvents_OnSilenceEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnSilenceEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnSilenceEventHandler(object sender, IetLineEvents_OnSilenceEvent e);

    public class IetLineEvents_OnSpecialInfoEvent {
        
        public int callHandle;
        
        public IetLineEvents_OnSpecialInfoEvent(int callHandle) {
            this.callHandle = callHandle;
        }
    }
    
    public delegate void IetLineEvents_OnSpecialInfoEventHandler(object sender, IetLineEvents_OnSpecialInfoEvent e);

    public class IetLineEvents_OnTAPIMessageEvent {
        
        /// <summary>
        /// The raw message number, left undecoded.
        /// </summary>
        public int message;
        
        public IetLineEvents_OnTAPIMessageEvent(int message) {
            this.message = message;
        }
    }
    
    public delegate void IetLineEvents_OnTAPIMessageEventHandler(object sender, IetLineEvents_OnTAPIMessageEvent e);

    public class IetLineEvents_OnTAPIReplyEvent {
        
        /// <summary>
        /// Identifies the request this reply answers; result holds that request's outcome.
        /// </summary>
        public int requestID;
        public int result;
        
        public IetLineEvents_OnTAPIReplyEvent(int requestID, int result) {
            this.requestID = requestID;
            this.result = result;
        }
    }
    
    public delegate void IetLineEvents_OnTAPIReplyEventHandler(object sender, IetLineEvents_OnTAPIReplyEvent e);

    public class IetLineEvents_OnLogEvent {
        
        /// <summary>
        /// The log message text, which may be null or empty.
        /// </summary>
        public string text;
        
        public IetLineEvents_OnLogEvent(string text) {
            this.text = text;
        }
    }
    
    public delegate void IetLineEvents_OnLogEventHandler(object sender, IetLineEvents_OnLogEvent e);

}
