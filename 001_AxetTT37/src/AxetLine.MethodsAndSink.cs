/*
 * Exposes the hosted ActiveX control's methods to .NET callers and passes its events on as .NET
 * events. Each public wrapper checks the ocx interface reference first. If it is missing, the
 * wrapper throws InvalidActiveXStateException naming itself. Otherwise it forwards its arguments
 * unchanged and returns the control's result where there is one. AttachInterfaces fills ocx from
 * GetOcx; CreateSink then registers an AxetLineEventMulticaster on the control's IetLineEvents
 * connection point using that same ocx, and DetachSink disconnects the resulting cookie. All three
 * overrides swallow every exception, and the internal RaiseOnOn methods fire their delegate field
 * only when a handler is subscribed.
 */
namespace AxetTT37
{
    public partial class AxetLine : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Virtual like every wrapper here, so a subclass can intercept or replace a call. The
        /// three strings reach the control untouched and the bool it returns comes back as is, with
        /// no local check for null or empty text.
        /// </summary>
        public virtual bool CallMonitorSilenceLogProperties(string title, string parentProp, string indent)
        {
            // ocx is assigned only in AttachInterfaces, which swallows its own failure (under Mono,
            // in CreateHandle; see AxetLine.cs). A null
            // here therefore covers both a control whose handle is not yet created and one whose
            // interface cast failed. Every wrapper below repeats this guard, so the failure
            // surfaces as an InvalidActiveXStateException naming the member rather than as a
            // NullReferenceException.
            if (ocx == null)
            {
                // ActiveXInvokeKind.MethodInvoke tells the exception that a method call failed
                // rather than a property get or set. The string beside it is the only thing
                // telling a caller which wrapper was hit.
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallMonitorSilenceLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CallMonitorSilenceLogProperties(title, parentProp, indent);
        }
        /// <summary>
        /// The LogProperties wrappers down to WaveRecordLogProperties share one signature of title,
        /// parentProp and indent. They differ only in which method of the control they call and
        /// which name the exception carries. Adding one means copying both the guard and its name
        /// string; a mismatched string would point whoever reads the exception at the wrong member.
        /// </summary>
        public virtual bool CallParametersLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallParametersLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Nothing is logged or stored on this side: whatever the control writes and the bool
            // it reports are both its own doing.
            return ocx.CallParametersLogProperties(title, parentProp, indent);
        }
        public virtual bool CallRedirectingIDLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallRedirectingIDLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CallRedirectingIDLogProperties(title, parentProp, indent);
        }
        public virtual bool CallRedirectionIDLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallRedirectionIDLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CallRedirectionIDLogProperties(title, parentProp, indent);
        }
        /// <summary>
        /// Same pattern as the wrappers around it; a false result is passed back, not turned into
        /// an exception, so callers must test it themselves.
        /// </summary>
        public virtual bool CommLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CommLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CommLogProperties(title, parentProp, indent);
        }
        public virtual bool ConferenceLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ConferenceLogProperties(title, parentProp, indent);
        }
        public virtual bool ConferenceParametersLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceParametersLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ConferenceParametersLogProperties(title, parentProp, indent);
        }
        public virtual bool DeviceLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DeviceLogProperties(title, parentProp, indent);
        }
        public virtual bool DeviceCapabilitiesLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceCapabilitiesLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DeviceCapabilitiesLogProperties(title, parentProp, indent);
        }
        public virtual bool DeviceMediaModesLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceMediaModesLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DeviceMediaModesLogProperties(title, parentProp, indent);
        }
        /// <summary>
        /// The name string in the guard must stay equal to the method name, because it is the only
        /// identification the exception carries.
        /// </summary>
        public virtual bool ErrorLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ErrorLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ErrorLogProperties(title, parentProp, indent);
        }
        public virtual bool LineLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LineLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.LineLogProperties(title, parentProp, indent);
        }
        public virtual bool PhoneLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PhoneLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.PhoneLogProperties(title, parentProp, indent);
        }
        public virtual bool PopupLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PopupLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.PopupLogProperties(title, parentProp, indent);
        }
        public virtual bool PrivilegeLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrivilegeLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.PrivilegeLogProperties(title, parentProp, indent);
        }
        /// <summary>
        /// Argument order is title, parentProp, indent on both sides of the call; swapping them
        /// here would compile and silently misplace the text.
        /// </summary>
        public virtual bool TAPILogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TAPILogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TAPILogProperties(title, parentProp, indent);
        }
        public virtual bool TerminalLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TerminalLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TerminalLogProperties(title, parentProp, indent);
        }
        public virtual bool TransferLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TransferLogProperties(title, parentProp, indent);
        }
        public virtual bool TransferParametersLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferParametersLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TransferParametersLogProperties(title, parentProp, indent);
        }
        public virtual bool WavePlayLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("WavePlayLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.WavePlayLogProperties(title, parentProp, indent);
        }
        /// <summary>
        /// Last of the LogProperties group; the general form, LogProperties itself, follows further
        /// down with the same three arguments.
        /// </summary>
        public virtual bool WaveRecordLogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("WaveRecordLogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.WaveRecordLogProperties(title, parentProp, indent);
        }
        /// <summary>
        /// Takes no arguments, so whatever it acts on is state already held inside the control;
        /// this class keeps none of its own.
        /// </summary>
        public virtual bool DeviceConfigure()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceConfigure", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DeviceConfigure();
        }
        /// <summary>
        /// Parameterless like CallDial; the control alone decides which call is meant, and its bool
        /// comes back unchanged.
        /// </summary>
        public virtual bool CallAnswer()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallAnswer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CallAnswer();
        }
        public virtual bool CallDial()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallDial", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CallDial();
        }
        /// <summary>
        /// sPhoneNumber is forwarded exactly as given; no format, empty or null check happens here,
        /// so any validation is left to the control.
        /// </summary>
        public virtual bool CallPark(string sPhoneNumber)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallPark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CallPark(sPhoneNumber);
        }
        /// <summary>
        /// Phone number goes first and group ID second, matching the control's parameter order;
        /// both strings pass through without checks.
        /// </summary>
        public virtual bool CallPickup(string sPhoneNumber, string sGroupID)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallPickup", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CallPickup(sPhoneNumber, sGroupID);
        }
        /// <summary>
        /// Like CallPark, the number is handed over unchanged and the bool result is the control's
        /// own.
        /// </summary>
        public virtual bool CallRedirect(string sPhoneNumber)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallRedirect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CallRedirect(sPhoneNumber);
        }
        /// <summary>
        /// Pairs by name with CallPark, but this class links the two in no way: each call is an
        /// independent trip into the control.
        /// </summary>
        public virtual bool CallUnpark(string sPhoneNumber)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallUnpark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CallUnpark(sPhoneNumber);
        }
        /// <summary>
        /// ConferenceDial, ConferenceSwapHold, ConferenceAddCall and ConferenceRemoveCall keep no
        /// conference state here. Any required order between them is enforced only inside the
        /// control, and a refused step shows up as a false return.
        /// </summary>
        public virtual bool ConferenceDial()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceDial", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ConferenceDial();
        }
        /// <summary>
        /// No arguments; the swap acts on whatever calls the control currently holds.
        /// </summary>
        public virtual bool ConferenceSwapHold()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceSwapHold", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ConferenceSwapHold();
        }
        public virtual bool ConferenceAddCall()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceAddCall", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ConferenceAddCall();
        }
        public virtual bool ConferenceRemoveCall()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceRemoveCall", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ConferenceRemoveCall();
        }
        /// <summary>
        /// The Transfer wrappers follow the same shape as the conference ones: no local state,
        /// parameterless, bool straight from the control.
        /// </summary>
        public virtual bool TransferDial()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferDial", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TransferDial();
        }
        public virtual bool TransferSwapHold()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferSwapHold", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TransferSwapHold();
        }
        /// <summary>
        /// A false result is the only signal of a refused completion; nothing here throws for it.
        /// </summary>
        public virtual bool TransferComplete()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferComplete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TransferComplete();
        }
        public virtual bool TransferThreeWay()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferThreeWay", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TransferThreeWay();
        }
        /// <summary>
        /// sApplication is forwarded as is; this wrapper does not check that the string is
        /// non-empty.
        /// </summary>
        public virtual bool CallHandOff(string sApplication)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallHandOff", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CallHandOff(sApplication);
        }
        /// <summary>
        /// General form of the specialised LogProperties wrappers above, with the same three
        /// strings passed straight through.
        /// </summary>
        public virtual bool LogProperties(string title, string parentProp, string indent)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LogProperties", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.LogProperties(title, parentProp, indent);
        }
        /// <summary>
        /// No arguments and a bool result; the control uses its own state, and nothing here changes
        /// before or after the call.
        /// </summary>
        public virtual bool SetLocation()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetLocation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetLocation();
        }
        /// <summary>
        /// Returns int rather than bool, unlike the call-control wrappers; the value comes straight
        /// from the control with no mapping or range check.
        /// </summary>
        public virtual int DevSpecificString(int addressID, int callHandle, string sParams)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DevSpecificString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DevSpecificString(addressID, callHandle, sParams);
        }
        /// <summary>
        /// feature and sParams go across in that order; the int result is returned untouched.
        /// </summary>
        public virtual int DevSpecificFeatureString(int feature, string sParams)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DevSpecificFeatureString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DevSpecificFeatureString(feature, sParams);
        }
        /// <summary>
        /// The only wrapper here that returns nothing, so its effect can be seen only through the
        /// control itself. lSetError is forwarded as given.
        /// </summary>
        public virtual void FillErrorStrings(int lSetError)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FillErrorStrings", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.FillErrorStrings(lSetError);
        }
        /// <summary>
        /// The StringLINE lookups from here down each take an int code and return the control's
        /// text for it. Nothing is cached, so every call crosses into the control again, and an
        /// unknown code yields whatever string the control chooses.
        /// </summary>
        public virtual string StringLINEERR(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINEERR", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINEERR(iValue);
        }
        public virtual string StringLINEBEARERMODE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINEBEARERMODE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINEBEARERMODE(iValue);
        }
        public virtual string StringLINETONEMODE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINETONEMODE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINETONEMODE(iValue);
        }
        /// <summary>
        /// Same lookup shape: one int in, the control's string out, with the guard run first.
        /// </summary>
        public virtual string StringLINEADDRCAP(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINEADDRCAP", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINEADDRCAP(iValue);
        }
        public virtual string StringLINECALLPARTYID(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINECALLPARTYID", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINECALLPARTYID(iValue);
        }
        public virtual string StringLINECALLINFOSTATE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINECALLINFOSTATE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINECALLINFOSTATE(iValue);
        }
        public virtual string StringLINECALLSTATE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINECALLSTATE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINECALLSTATE(iValue);
        }
        /// <summary>
        /// The only lookup taking two ints; iState goes first and iValue second, in the same order
        /// the control receives them.
        /// </summary>
        public virtual string StringLINECALLSTATEMODE(int iState, int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINECALLSTATEMODE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINECALLSTATEMODE(iState, iValue);
        }
        public virtual string StringLINEBUSYMODE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINEBUSYMODE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINEBUSYMODE(iValue);
        }
        public virtual string StringLINEDIALTONEMODE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINEDIALTONEMODE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINEDIALTONEMODE(iValue);
        }
        public virtual string StringLINEDISCONNECTMODE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINEDISCONNECTMODE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINEDISCONNECTMODE(iValue);
        }
        /// <summary>
        /// No bounds check on iValue happens here; negative or out-of-range codes are passed on as
        /// is.
        /// </summary>
        public virtual string StringLINESPECIALINFO(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINESPECIALINFO", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINESPECIALINFO(iValue);
        }
        public virtual string StringLINECALLORIGIN(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINECALLORIGIN", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINECALLORIGIN(iValue);
        }
        public virtual string StringLINECALLREASON(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINECALLREASON", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINECALLREASON(iValue);
        }
        /// <summary>
        /// Like the other lookups, the returned string is not copied or altered on this side.
        /// </summary>
        public virtual string StringLINEMEDIAMODE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINEMEDIAMODE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINEMEDIAMODE(iValue);
        }
        public virtual string StringLINETERMDEV(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINETERMDEV", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINETERMDEV(iValue);
        }
        public virtual string StringLINETERMMODE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINETERMMODE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINETERMMODE(iValue);
        }
        public virtual string StringLINETERMSHARING(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINETERMSHARING", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINETERMSHARING(iValue);
        }
        public virtual string StringLINEADDRESSSTATE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINEADDRESSSTATE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINEADDRESSSTATE(iValue);
        }
        public virtual string StringLINEREMOVEFROMCONF(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINEREMOVEFROMCONF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINEREMOVEFROMCONF(iValue);
        }
        public virtual string StringLINETRANSFERMODE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINETRANSFERMODE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINETRANSFERMODE(iValue);
        }
        public virtual string StringLINEPARKMODE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINEPARKMODE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINEPARKMODE(iValue);
        }
        public virtual string StringLINEFORWARDMODE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINEFORWARDMODE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINEFORWARDMODE(iValue);
        }
        /// <summary>
        /// Same forwarding shape; the name string in the guard matches the method so the exception
        /// points at it.
        /// </summary>
        public virtual string StringLINEADDRFEATURE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINEADDRFEATURE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINEADDRFEATURE(iValue);
        }
        public virtual string StringLINEANSWERMODE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINEANSWERMODE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINEANSWERMODE(iValue);
        }
        public virtual string StringLINECONNECTEDMODE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINECONNECTEDMODE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINECONNECTEDMODE(iValue);
        }
        public virtual string StringLINEOFFERINGMODE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINEOFFERINGMODE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINEOFFERINGMODE(iValue);
        }
        public virtual string StringLINEDEVCAPFLAGS(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINEDEVCAPFLAGS", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINEDEVCAPFLAGS(iValue);
        }
        public virtual string StringLINEDEVSTATE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINEDEVSTATE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINEDEVSTATE(iValue);
        }
        /// <summary>
        /// Last of the lookups; each one, this included, needs ocx set by AttachInterfaces before
        /// it can be used.
        /// </summary>
        public virtual string StringLINEFEATURE(int iValue)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StringLINEFEATURE", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.StringLINEFEATURE(iValue);
        }

        /// <summary>
        /// Uses ocx, so it depends on AttachInterfaces having set it first. eventMulticaster is
        /// assigned before the cookie is built, so it stays set even when the cookie step fails.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                eventMulticaster = new AxetLineEventMulticaster(this);
                // ConnectionPointCookie advises the multicaster on the control's IetLineEvents
                // connection point. If that constructor throws, the empty catch leaves cookie
                // without a new value, no sink is registered, and no error reaches the caller.
                cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(etTT37.IetLineEvents));
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// Every exception is swallowed, including a NullReferenceException when CreateSink never
        /// set cookie, so teardown of the control continues either way.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                // Disconnect ends the advise made in CreateSink; the cookie field itself is left
                // holding the disconnected object.
                cookie.Disconnect();
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// The result of GetOcx is cast to etTT37.IetLine, which throws InvalidCastException if the
        /// object lacks that interface. The catch then leaves ocx unchanged, and every wrapper and
        /// CreateSink depend on the value set here.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                ocx = (etTT37.IetLine)GetOcx();
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// First of the raise methods. A null delegate field means no subscriber, so the event is
        /// dropped quietly; otherwise sender and e go to the handlers unchanged. Being internal,
        /// only code in this assembly can fire it.
        /// </summary>
        internal void RaiseOnOnAddressForward(object sender, IetLineEvents_OnAddressForwardEvent e)
        {
            if (this.onAddressForward != null)
            {
                this.onAddressForward(sender, e);
            }
        }

        /// <summary>
        /// Follows the same null check; handlers run in the order they were subscribed.
        /// </summary>
        internal void RaiseOnOnAddressState(object sender, IetLineEvents_OnAddressStateEvent e)
        {
            if (this.onAddressState != null)
            {
                this.onAddressState(sender, e);
            }
        }

        /// <summary>
        /// If one handler throws, later handlers in the delegate's invocation list do not run and
        /// the exception propagates to whoever called this method.
        /// </summary>
        internal void RaiseOnOnBusy(object sender, IetLineEvents_OnBusyEvent e)
        {
            if (this.onBusy != null)
            {
                this.onBusy(sender, e);
            }
        }

        /// <summary>
        /// Same shape; the argument object is not copied, so every subscriber receives the same
        /// instance.
        /// </summary>
        internal void RaiseOnOnCallBegin(object sender, IetLineEvents_OnCallBeginEvent e)
        {
            if (this.onCallBegin != null)
            {
                this.onCallBegin(sender, e);
            }
        }

        internal void RaiseOnOnCalledID(object sender, IetLineEvents_OnCalledIDEvent e)
        {
            if (this.onCalledID != null)
            {
                this.onCalledID(sender, e);
            }
        }

        /// <summary>
        /// Adding or removing a handler changes only the delegate field read here; the connection
        /// point set up in CreateSink stays as it is.
        /// </summary>
        internal void RaiseOnOnCallEnd(object sender, IetLineEvents_OnCallEndEvent e)
        {
            if (this.onCallEnd != null)
            {
                this.onCallEnd(sender, e);
            }
        }

        internal void RaiseOnOnCallerID(object sender, IetLineEvents_OnCallerIDEvent e)
        {
            if (this.onCallerID != null)
            {
                this.onCallerID(sender, e);
            }
        }

        /// <summary>
        /// No subscriber means a silent no-op, with no logging and no exception.
        /// </summary>
        internal void RaiseOnOnCallInfo(object sender, IetLineEvents_OnCallInfoEvent e)
        {
            if (this.onCallInfo != null)
            {
                this.onCallInfo(sender, e);
            }
        }

        internal void RaiseOnOnCallMediaModeChange(object sender, IetLineEvents_OnCallMediaModeChangeEvent e)
        {
            if (this.onCallMediaModeChange != null)
            {
                this.onCallMediaModeChange(sender, e);
            }
        }

        internal void RaiseOnOnCallOwnerChange(object sender, IetLineEvents_OnCallOwnerChangeEvent e)
        {
            if (this.onCallOwnerChange != null)
            {
                this.onCallOwnerChange(sender, e);
            }
        }

        /// <summary>
        /// The same e reaches each subscriber in turn, so any change a handler makes to it is seen
        /// by the handlers after it.
        /// </summary>
        internal void RaiseOnOnCallState(object sender, IetLineEvents_OnCallStateEvent e)
        {
            if (this.onCallState != null)
            {
                this.onCallState(sender, e);
            }
        }

        internal void RaiseOnOnConferenced(object sender, IetLineEvents_OnConferencedEvent e)
        {
            if (this.onConferenced != null)
            {
                this.onConferenced(sender, e);
            }
        }

        internal void RaiseOnOnConnected(object sender, IetLineEvents_OnConnectedEvent e)
        {
            if (this.onConnected != null)
            {
                this.onConnected(sender, e);
            }
        }

        internal void RaiseOnOnConnectedID(object sender, IetLineEvents_OnConnectedIDEvent e)
        {
            if (this.onConnectedID != null)
            {
                this.onConnectedID(sender, e);
            }
        }

        /// <summary>
        /// Forwards sender as received rather than substituting this control.
        /// </summary>
        internal void RaiseOnOnDevSpecific(object sender, IetLineEvents_OnDevSpecificEvent e)
        {
            if (this.onDevSpecific != null)
            {
                this.onDevSpecific(sender, e);
            }
        }

        internal void RaiseOnOnDevSpecificFeature(object sender, IetLineEvents_OnDevSpecificFeatureEvent e)
        {
            if (this.onDevSpecificFeature != null)
            {
                this.onDevSpecificFeature(sender, e);
            }
        }

        internal void RaiseOnOnDialing(object sender, IetLineEvents_OnDialingEvent e)
        {
            if (this.onDialing != null)
            {
                this.onDialing(sender, e);
            }
        }

        internal void RaiseOnOnDialtone(object sender, IetLineEvents_OnDialtoneEvent e)
        {
            if (this.onDialtone != null)
            {
                this.onDialtone(sender, e);
            }
        }

        /// <summary>
        /// Same null check and invocation; nothing is queued, so the handlers run during this call.
        /// </summary>
        internal void RaiseOnOnDigitReceived(object sender, IetLineEvents_OnDigitReceivedEvent e)
        {
            if (this.onDigitReceived != null)
            {
                this.onDigitReceived(sender, e);
            }
        }

        /// <summary>
        /// Each raise method reads its own delegate field; they share no state with one another.
        /// </summary>
        internal void RaiseOnOnDigitsGathered(object sender, IetLineEvents_OnDigitsGatheredEvent e)
        {
            if (this.onDigitsGathered != null)
            {
                this.onDigitsGathered(sender, e);
            }
        }

        internal void RaiseOnOnDigitsSent(object sender, IetLineEvents_OnDigitsSentEvent e)
        {
            if (this.onDigitsSent != null)
            {
                this.onDigitsSent(sender, e);
            }
        }

        /// <summary>
        /// Last of the raise methods here. Adding an event means writing a method of this shape and
        /// the delegate field it reads.
        /// </summary>
        internal void RaiseOnOnDisconnected(object sender, IetLineEvents_OnDisconnectedEvent e)
        {
            if (this.onDisconnected != null)
            {
                this.onDisconnected(sender, e);
            }
        }
    }
}
