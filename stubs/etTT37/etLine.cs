// Stand-in for the TAPI line control (an ActiveX control in a Windows DLL, not to be had here).
// A plain device stand-in, not a TAPI rebuild: its lines are the names in the environment
// variable ETLINE_LINES, separated by ';'. The far end of an open line is driven through the
// static OfferCall, AnswerCall and EndCall. Members no job uses keep a set value or throw
// NotSupportedException naming themselves.
using System;
using System.Collections.Generic;
using System.Linq;

namespace etTT37
{
    public class etLine : IetLine
    {
        const int LINEERR_BADDEVICEID = unchecked((int)0x80000002);
        const int LINEERR_INVALADDRESS = unchecked((int)0x80000010);
        const int LINEERR_INVALCALLHANDLE = unchecked((int)0x80000018);
        const int LINEERR_INVALLINEHANDLE = unchecked((int)0x8000002B);
        const int LINECALLORIGIN_OUTBOUND = 0x1;
        const int LINECALLORIGIN_INBOUND = 0x80;

        class Call
        {
            public etLine Line;
            public int Handle, Origin;
            public string Number, CallerID = "", ConnectedID = "";
            public bool Active, Ended;
        }

        class Strings : StdVCL.IStrings
        {
            readonly string[] items;
            public Strings(string[] items) { this.items = items; }
            public string this[int index] => items[index];
        }

        /// <summary>
        /// These three statics are shared by every etLine in the process. Call handles are numbered
        /// 1, 2, 3 and onward across all controls, unlike TAPI's opaque call handles. An open line
        /// is found by name across all controls.
        /// </summary>
        static int lastHandle;
        static readonly Dictionary<int, Call> calls = new Dictionary<int, Call>();
        static readonly List<etLine> openLines = new List<etLine>();

        /// <summary>
        /// The list is read once, when the control is made, so later changes to ETLINE_LINES are
        /// not seen by that control. TAPI, by contrast, can report line devices added while it
        /// runs.
        /// </summary>
        readonly string[] lines = (Environment.GetEnvironmentVariable("ETLINE_LINES") ?? "")
            .Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries);
        /// <summary>
        /// There is room for one sink only, so a second Advise replaces the first. A COM connection
        /// point keeps each advised sink and returns a cookie for Unadvise.
        /// </summary>
        IetLineEvents events;
        int deviceID;
        string openLine;
        Call current;

        /// <summary>Joins the event sink (AxetLine's multicaster) to this control.</summary>
        public void Advise(IetLineEvents sink) { events = sink; }

        public int ErrorNumber { get; private set; }
        public string ErrorText { get; private set; } = "";

        bool Fail(int number, string text)
        {
            ErrorNumber = number;
            ErrorText = text;
            return number == 0;
        }

        public int DeviceCount => lines.Length;
        public StdVCL.IStrings DeviceList => new Strings(lines);
        public string DeviceName => openLine ?? "";

        public int DeviceID
        {
            get => deviceID;
            set
            {
                deviceID = value;
                if (value >= 0 && value < lines.Length) Fail(0, "");
                else Fail(LINEERR_BADDEVICEID, "LINEERR_BADDEVICEID: no line " + value);
            }
        }

        /// <summary>True opens the line that DeviceID selects; read back, it tells whether it opened.</summary>
        public bool DeviceActive
        {
            get => openLine != null;
            set
            {
                openLines.Remove(this);
                openLine = null;
                if (!value) return;
                if (deviceID < 0 || deviceID >= lines.Length)
                {
                    Fail(LINEERR_BADDEVICEID, "LINEERR_BADDEVICEID: no line " + deviceID);
                    return;
                }
                openLine = lines[deviceID];
                openLines.Add(this);
                Fail(0, "");
            }
        }

        public string AboutLevel { get; set; }
        public string TAPITSP { get; set; } = "";
        public int AddressCapabilitiesCallFeatures { get; set; }

        public string CallPhoneNumber { get; set; } = "";
        public int CallHandle
        {
            get => current?.Handle ?? 0;
            set => current = calls.TryGetValue(value, out Call call) && call.Line == this ? call : null;
        }
        public string CallCallerIDNumber => current?.CallerID ?? "";
        public string CallConnectedIDNumber => current?.ConnectedID ?? "";
        public int CallOrigin => current?.Origin ?? 0;
        public bool CallActive
        {
            get => current != null && current.Active;
            set => throw new NotSupportedException(nameof(CallActive));
        }

        Call NewCall(string number, int origin)
        {
            Call call = new Call { Line = this, Handle = ++lastHandle, Number = number, Origin = origin };
            calls.Add(call.Handle, call);
            return call;
        }

        /// <summary>Places an outgoing call to CallPhoneNumber on the open line and makes it current.</summary>
        public bool CallDial()
        {
            if (openLine == null) return Fail(LINEERR_INVALLINEHANDLE, "LINEERR_INVALLINEHANDLE: line not open");
            if (string.IsNullOrEmpty(CallPhoneNumber)) return Fail(LINEERR_INVALADDRESS, "LINEERR_INVALADDRESS: no number");
            // The call is made at once, with no event, and it stays inactive until AnswerCall.
            // TAPI's lineMakeCall completes asynchronously and reports dialing, proceeding and
            // connected states. Here, only AnswerCall or EndCall on the far end produce events for
            // an outgoing call.
            current = NewCall(CallPhoneNumber, LINECALLORIGIN_OUTBOUND);
            return Fail(0, "");
        }

        /// <summary>Drops the current call; false when there is none.</summary>
        public bool CallHangup()
        {
            if (current == null || current.Ended) return Fail(LINEERR_INVALCALLHANDLE, "LINEERR_INVALCALLHANDLE: no call");
            End(current);
            return Fail(0, "");
        }

        void End(Call call)
        {
            // Only OnCallEnd is raised, synchronously, on the thread that ended the call. The call
            // never passes through disconnected and idle states, so OnDisconnected, OnIdle and
            // OnCallState never fire here. A TAPI call reports those states.
            call.Active = false;
            call.Ended = true;
            events?.OnCallEnd(call.Handle);
        }

        static Call Find(int handle)
        {
            if (!calls.TryGetValue(handle, out Call call)) throw new ArgumentException("No call " + handle, nameof(handle));
            return call;
        }

        /// <summary>Far end: offers a call from callerNumber to the line opened last under that name; returns its handle.
        /// The line's current call stays as it was: OnOffering names the new one.</summary>
        public static int OfferCall(string line, string callerNumber)
        {
            etLine target = openLines.LastOrDefault(l => l.openLine == line);
            if (target == null) throw new ArgumentException("No open line " + line, nameof(line));
            // Only OnOffering is raised, with no OnRing, OnCallerID or OnCallState. The caller
            // number is already readable as CallCallerIDNumber once the control makes the new
            // handle current through CallHandle.
            Call call = target.NewCall(callerNumber, LINECALLORIGIN_INBOUND);
            call.CallerID = callerNumber;
            target.events?.OnOffering(call.Handle);
            return call.Handle;
        }

        /// <summary>Far end: the call is answered; it becomes active and connected to its number.</summary>
        public static void AnswerCall(int handle)
        {
            Call call = Find(handle);
            // CallAnswer on the control throws here. So this is the only way an offered call
            // becomes active, and the same holds for an outgoing call from CallDial. OnConnected
            // is raised before OnConnectedID, both synchronously, inside this method.
            call.Active = true;
            call.ConnectedID = call.Number;
            call.Line.events?.OnConnected(handle);
            call.Line.events?.OnConnectedID(handle);
        }

        /// <summary>Far end: hangs up the call.</summary>
        public static void EndCall(int handle)
        {
            Call call = Find(handle);
            // A call that has already ended is left alone, so ending it twice raises OnCallEnd
            // once. CallDisconnectMode throws, so the control cannot tell a far-end hang-up from
            // its own CallHangup.
            if (!call.Ended) call.Line.End(call);
        }

        public int AddressCapabilitiesMaxNumTransConf => throw new NotSupportedException(nameof(AddressCapabilitiesMaxNumTransConf));
        public int AddressCapabilitiesRemoveFromConfCaps => throw new NotSupportedException(nameof(AddressCapabilitiesRemoveFromConfCaps));
        public int AddressCapabilitiesRemoveFromConfState => throw new NotSupportedException(nameof(AddressCapabilitiesRemoveFromConfState));
        public int AddressCapabilitiesTransferModes => throw new NotSupportedException(nameof(AddressCapabilitiesTransferModes));
        public int AddressCapabilitiesParkModes => throw new NotSupportedException(nameof(AddressCapabilitiesParkModes));
        public int AddressCapabilitiesForwardModes => throw new NotSupportedException(nameof(AddressCapabilitiesForwardModes));
        public int AddressCapabilitiesMaxForwardEntries => throw new NotSupportedException(nameof(AddressCapabilitiesMaxForwardEntries));
        public int AddressCapabilitiesMaxSpecificEntries => throw new NotSupportedException(nameof(AddressCapabilitiesMaxSpecificEntries));
        public int AddressCapabilitiesMinFwdNumRings => throw new NotSupportedException(nameof(AddressCapabilitiesMinFwdNumRings));
        public int AddressCapabilitiesMaxFwdNumRings => throw new NotSupportedException(nameof(AddressCapabilitiesMaxFwdNumRings));
        public int AddressCapabilitiesFeatures => throw new NotSupportedException(nameof(AddressCapabilitiesFeatures));
        public int AddressCapabilitiesMaxNoAnswerTimeout => throw new NotSupportedException(nameof(AddressCapabilitiesMaxNoAnswerTimeout));
        public int AddressCapabilitiesConnectedModes => throw new NotSupportedException(nameof(AddressCapabilitiesConnectedModes));
        public int AddressCapabilitiesOfferingModes => throw new NotSupportedException(nameof(AddressCapabilitiesOfferingModes));
        public int CallAddress => throw new NotSupportedException(nameof(CallAddress));
        public int CallBearerMode { get; set; }
        public DateTime CallBegan => throw new NotSupportedException(nameof(CallBegan));
        public int CallBusyMode => throw new NotSupportedException(nameof(CallBusyMode));
        public bool CallCalledIDBlocked => throw new NotSupportedException(nameof(CallCalledIDBlocked));
        public int CallCalledIDFlags => throw new NotSupportedException(nameof(CallCalledIDFlags));
        public string CallCalledIDName => throw new NotSupportedException(nameof(CallCalledIDName));
        public string CallCalledIDNumber => throw new NotSupportedException(nameof(CallCalledIDNumber));
        public bool CallCalledIDOutOfArea => throw new NotSupportedException(nameof(CallCalledIDOutOfArea));
        public bool CallCallerIDBlocked => throw new NotSupportedException(nameof(CallCallerIDBlocked));
        public int CallCallerIDFlags => throw new NotSupportedException(nameof(CallCallerIDFlags));
        public string CallCallerIDName => throw new NotSupportedException(nameof(CallCallerIDName));
        public bool CallCallerIDOutOfArea => throw new NotSupportedException(nameof(CallCallerIDOutOfArea));
        public DateTime CallConnected => throw new NotSupportedException(nameof(CallConnected));
        public bool CallConnectedIDBlocked => throw new NotSupportedException(nameof(CallConnectedIDBlocked));
        public int CallConnectedIDFlags => throw new NotSupportedException(nameof(CallConnectedIDFlags));
        public string CallConnectedIDName => throw new NotSupportedException(nameof(CallConnectedIDName));
        public bool CallConnectedIDOutOfArea => throw new NotSupportedException(nameof(CallConnectedIDOutOfArea));
        public int CallCount => throw new NotSupportedException(nameof(CallCount));
        public int CallDialToneMode => throw new NotSupportedException(nameof(CallDialToneMode));
        public DateTime CallDisconnected => throw new NotSupportedException(nameof(CallDisconnected));
        public int CallDisconnectMode => throw new NotSupportedException(nameof(CallDisconnectMode));
        public DateTime CallEnded => throw new NotSupportedException(nameof(CallEnded));
        public bool CallGatherDigitsActive { get; set; }
        public int CallGatherDigitsCount { get; set; }
        public string CallGatherDigitsTerminate { get; set; }
        public int CallGatherDigitsTimeOut { get; set; }
        public int CallID => throw new NotSupportedException(nameof(CallID));
        public StdVCL.IStrings CallList => throw new NotSupportedException(nameof(CallList));
        public int CallMediaMode { get; set; }
        public int CallMonitors => throw new NotSupportedException(nameof(CallMonitors));
        public bool CallConnectedIDFormatName { get; set; }
        public string CallConnectedIDMaskNumber { get; set; }
        public bool CallMonitorDigitsActive { get; set; }
        public bool CallMonitorMediaModesActive { get; set; }
        public int CallMonitorMediaModesMediaModes { get; set; }
        public bool CallMonitorSilenceActive { get; set; }
        public int CallMonitorSilenceDuration { get; set; }
        public int CallParametersAddressID { get; set; }
        public int CallParametersBearerMode { get; set; }
        public int CallParametersFlags { get; set; }
        public bool CallParametersDefaults { get; set; }
        public int CallParametersMediaMode { get; set; }
        public int CallParametersNoAnswerTimeout { get; set; }
        public bool CallRedirectingIDEventFilter { get; set; }
        public bool CallRedirectingIDFormatName { get; set; }
        public string CallRedirectingIDMaskNumber { get; set; }
        public bool CallRedirectionIDEventFilter { get; set; }
        public bool CallRedirectionIDFormatName { get; set; }
        public string CallRedirectionIDMaskNumber { get; set; }
        public int ConferenceParametersAddressID { get; set; }
        public int ConferenceParametersBearerMode { get; set; }
        public int ConferenceParametersFlags { get; set; }
        public bool ConferenceParametersDefaults { get; set; }
        public int ConferenceParametersMediaMode { get; set; }
        public int ConferenceParametersNoAnswerTimeout { get; set; }
        public bool CommEnabled { get; set; }
        public string CommDeviceClass { get; set; }
        public int DeviceIdleDelay { get; set; }
        public bool DeviceUnformatPhoneNumber { get; set; }
        public bool DeviceTranslatePhoneNumber { get; set; }
        public string PhoneDeviceClass { get; set; }
        public bool PrivilegeMonitor { get; set; }
        public bool PrivilegeNone { get; set; }
        public bool PrivilegeOwner { get; set; }
        public int TAPIReplyTimeout { get; set; }
        public int TransferParametersAddressID { get; set; }
        public int TransferParametersBearerMode { get; set; }
        public int TransferParametersFlags { get; set; }
        public bool TransferParametersDefaults { get; set; }
        public int TransferParametersMediaMode { get; set; }
        public int TransferParametersNoAnswerTimeout { get; set; }
        public string WavePlayDeviceClass { get; set; }
        public string WaveRecordDeviceClass { get; set; }
        public string ErrorHex => throw new NotSupportedException(nameof(ErrorHex));
        public bool TeleScopeEvents { get; set; }
        public int TeleScopeHeight { get; set; }
        public int TeleScopeLeft { get; set; }
        public int TeleScopeTop { get; set; }
        public int TeleScopeWidth { get; set; }
        public TxWindowState TeleScopeWindowState { get; set; }
        public int ID => throw new NotSupportedException(nameof(ID));
        public string AboutCompany { get; set; }
        public bool AboutLoadSerialNumber { get; set; }
        public string AboutLines { get; set; }
        public string AboutName { get; set; }
        public string AboutSerialNumber { get; set; }
        public string AboutUser { get; set; }
        public string AboutVersion { get; set; }
        public bool TeleScopeLogActive { get; set; }
        public int TeleScopeLogCount { get; set; }
        public StdVCL.IStrings TeleScopeLogLines { get; set; }
        public bool TeleScopeLogTimeStamp { get; set; }
        public TxDevEnv TeleScopeDevEnv { get; set; }
        public bool TeleScopeStayOnTop { get; set; }
        public bool TeleScopeVisible { get; set; }
        public bool DoubleBuffered { get; set; }
        public int VisibleDockClientCount => throw new NotSupportedException(nameof(VisibleDockClientCount));
        public bool Visible { get; set; }
        public short Cursor { get; set; }
        public int AddressCapabilitiesDevSpecific => throw new NotSupportedException(nameof(AddressCapabilitiesDevSpecific));
        public int DeviceCapabilitiesDevSpecific => throw new NotSupportedException(nameof(DeviceCapabilitiesDevSpecific));
        public bool PopupOnConferenced { get; set; }
        public int AddressCapabilitiesCallFeatures2 => throw new NotSupportedException(nameof(AddressCapabilitiesCallFeatures2));
        public int CallFeatures => throw new NotSupportedException(nameof(CallFeatures));
        public int CallFeatures2 => throw new NotSupportedException(nameof(CallFeatures2));
        public bool CallMonitorSilenceLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(CallMonitorSilenceLogProperties));
        public bool CallParametersLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(CallParametersLogProperties));
        public bool CallRedirectingIDLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(CallRedirectingIDLogProperties));
        public bool CallRedirectionIDLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(CallRedirectionIDLogProperties));
        public bool CommLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(CommLogProperties));
        public bool ConferenceLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(ConferenceLogProperties));
        public bool ConferenceParametersLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(ConferenceParametersLogProperties));
        public bool DeviceLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(DeviceLogProperties));
        public bool DeviceCapabilitiesLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(DeviceCapabilitiesLogProperties));
        public bool DeviceMediaModesLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(DeviceMediaModesLogProperties));
        public bool ErrorLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(ErrorLogProperties));
        public bool LineLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(LineLogProperties));
        public bool PhoneLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(PhoneLogProperties));
        public bool PopupLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(PopupLogProperties));
        public bool PrivilegeLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(PrivilegeLogProperties));
        public bool TAPILogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(TAPILogProperties));
        public bool TerminalLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(TerminalLogProperties));
        public bool TransferLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(TransferLogProperties));
        public bool TransferParametersLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(TransferParametersLogProperties));
        public bool WavePlayLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(WavePlayLogProperties));
        public bool WaveRecordLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(WaveRecordLogProperties));
        public bool DeviceConfigure() => throw new NotSupportedException(nameof(DeviceConfigure));
        public bool CallAnswer() => throw new NotSupportedException(nameof(CallAnswer));
        public bool CallPark(string sPhoneNumber) => throw new NotSupportedException(nameof(CallPark));
        public bool CallPickup(string sPhoneNumber, string sGroupID) => throw new NotSupportedException(nameof(CallPickup));
        public bool CallRedirect(string sPhoneNumber) => throw new NotSupportedException(nameof(CallRedirect));
        public bool CallUnpark(string sPhoneNumber) => throw new NotSupportedException(nameof(CallUnpark));
        public bool ConferenceDial() => throw new NotSupportedException(nameof(ConferenceDial));
        public bool ConferenceSwapHold() => throw new NotSupportedException(nameof(ConferenceSwapHold));
        public bool ConferenceAddCall() => throw new NotSupportedException(nameof(ConferenceAddCall));
        public bool ConferenceRemoveCall() => throw new NotSupportedException(nameof(ConferenceRemoveCall));
        public bool TransferDial() => throw new NotSupportedException(nameof(TransferDial));
        public bool TransferSwapHold() => throw new NotSupportedException(nameof(TransferSwapHold));
        public bool TransferComplete() => throw new NotSupportedException(nameof(TransferComplete));
        public bool TransferThreeWay() => throw new NotSupportedException(nameof(TransferThreeWay));
        public bool CallHandOff(string sApplication) => throw new NotSupportedException(nameof(CallHandOff));
        public bool LogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(LogProperties));
        public bool SetLocation() => throw new NotSupportedException(nameof(SetLocation));
        public int DevSpecificString(int addressID, int callHandle, string sParams) => throw new NotSupportedException(nameof(DevSpecificString));
        public int DevSpecificFeatureString(int feature, string sParams) => throw new NotSupportedException(nameof(DevSpecificFeatureString));
        public void FillErrorStrings(int lSetError) => throw new NotSupportedException(nameof(FillErrorStrings));
        public string StringLINEERR(int iValue) => throw new NotSupportedException(nameof(StringLINEERR));
        public string StringLINEBEARERMODE(int iValue) => throw new NotSupportedException(nameof(StringLINEBEARERMODE));
        public string StringLINETONEMODE(int iValue) => throw new NotSupportedException(nameof(StringLINETONEMODE));
        public string StringLINEADDRCAP(int iValue) => throw new NotSupportedException(nameof(StringLINEADDRCAP));
        public string StringLINECALLPARTYID(int iValue) => throw new NotSupportedException(nameof(StringLINECALLPARTYID));
        public string StringLINECALLINFOSTATE(int iValue) => throw new NotSupportedException(nameof(StringLINECALLINFOSTATE));
        public string StringLINECALLSTATE(int iValue) => throw new NotSupportedException(nameof(StringLINECALLSTATE));
        public string StringLINECALLSTATEMODE(int iState, int iValue) => throw new NotSupportedException(nameof(StringLINECALLSTATEMODE));
        public string StringLINEBUSYMODE(int iValue) => throw new NotSupportedException(nameof(StringLINEBUSYMODE));
        public string StringLINEDIALTONEMODE(int iValue) => throw new NotSupportedException(nameof(StringLINEDIALTONEMODE));
        public string StringLINEDISCONNECTMODE(int iValue) => throw new NotSupportedException(nameof(StringLINEDISCONNECTMODE));
        public string StringLINESPECIALINFO(int iValue) => throw new NotSupportedException(nameof(StringLINESPECIALINFO));
        public string StringLINECALLORIGIN(int iValue) => throw new NotSupportedException(nameof(StringLINECALLORIGIN));
        public string StringLINECALLREASON(int iValue) => throw new NotSupportedException(nameof(StringLINECALLREASON));
        public string StringLINEMEDIAMODE(int iValue) => throw new NotSupportedException(nameof(StringLINEMEDIAMODE));
        public string StringLINETERMDEV(int iValue) => throw new NotSupportedException(nameof(StringLINETERMDEV));
        public string StringLINETERMMODE(int iValue) => throw new NotSupportedException(nameof(StringLINETERMMODE));
        public string StringLINETERMSHARING(int iValue) => throw new NotSupportedException(nameof(StringLINETERMSHARING));
        public string StringLINEADDRESSSTATE(int iValue) => throw new NotSupportedException(nameof(StringLINEADDRESSSTATE));
        public string StringLINEREMOVEFROMCONF(int iValue) => throw new NotSupportedException(nameof(StringLINEREMOVEFROMCONF));
        public string StringLINETRANSFERMODE(int iValue) => throw new NotSupportedException(nameof(StringLINETRANSFERMODE));
        public string StringLINEPARKMODE(int iValue) => throw new NotSupportedException(nameof(StringLINEPARKMODE));
        public string StringLINEFORWARDMODE(int iValue) => throw new NotSupportedException(nameof(StringLINEFORWARDMODE));
        public string StringLINEADDRFEATURE(int iValue) => throw new NotSupportedException(nameof(StringLINEADDRFEATURE));
        public string StringLINEANSWERMODE(int iValue) => throw new NotSupportedException(nameof(StringLINEANSWERMODE));
        public string StringLINECONNECTEDMODE(int iValue) => throw new NotSupportedException(nameof(StringLINECONNECTEDMODE));
        public string StringLINEOFFERINGMODE(int iValue) => throw new NotSupportedException(nameof(StringLINEOFFERINGMODE));
        public string StringLINEDEVCAPFLAGS(int iValue) => throw new NotSupportedException(nameof(StringLINEDEVCAPFLAGS));
        public string StringLINEDEVSTATE(int iValue) => throw new NotSupportedException(nameof(StringLINEDEVSTATE));
        public string StringLINEFEATURE(int iValue) => throw new NotSupportedException(nameof(StringLINEFEATURE));
        public void DesignerUpdate() => throw new NotSupportedException(nameof(DesignerUpdate));
        public int DrawTextBiDiModeFlagsReadingOnly() => throw new NotSupportedException(nameof(DrawTextBiDiModeFlagsReadingOnly));
        public void InitiateAction() => throw new NotSupportedException(nameof(InitiateAction));
        public bool IsRightToLeft() => throw new NotSupportedException(nameof(IsRightToLeft));
        public bool UseRightToLeftReading() => throw new NotSupportedException(nameof(UseRightToLeftReading));
        public bool UseRightToLeftScrollBar() => throw new NotSupportedException(nameof(UseRightToLeftScrollBar));
        public string StringLINECALLFEATURES(int iValue) => throw new NotSupportedException(nameof(StringLINECALLFEATURES));
        public string StringLINECALLFEATURES2(int iValue) => throw new NotSupportedException(nameof(StringLINECALLFEATURES2));
        public void InitCtrl(int iControlType, string sBitMap, string sControlName) => throw new NotSupportedException(nameof(InitCtrl));
        public bool CallHold() => throw new NotSupportedException(nameof(CallHold));
        public bool CallSendDigits(string sDigits, int dwDuration) => throw new NotSupportedException(nameof(CallSendDigits));
        public bool CallSendPulseDigits(string sDigits, int dwDuration) => throw new NotSupportedException(nameof(CallSendPulseDigits));
        public bool CallSendTone(int iTone, int dwDuration) => throw new NotSupportedException(nameof(CallSendTone));
        public bool CallTransfer() => throw new NotSupportedException(nameof(CallTransfer));
        public bool CallUnhold() => throw new NotSupportedException(nameof(CallUnhold));
        public bool CallGetInfo() => throw new NotSupportedException(nameof(CallGetInfo));
        public bool TeleScopeLogAdd(bool time, string newStr) => throw new NotSupportedException(nameof(TeleScopeLogAdd));
        public bool TeleScopeLogClear() => throw new NotSupportedException(nameof(TeleScopeLogClear));
        public bool TeleScopeLogCopy() => throw new NotSupportedException(nameof(TeleScopeLogCopy));
        public bool TeleScopeLogPrint() => throw new NotSupportedException(nameof(TeleScopeLogPrint));
        public bool TeleScopeLogUpdate(string newStr) => throw new NotSupportedException(nameof(TeleScopeLogUpdate));
        public bool TeleScopeLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(TeleScopeLogProperties));
        public bool TeleScopeLogLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(TeleScopeLogLogProperties));
        public bool AboutLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(AboutLogProperties));
        public bool AddressLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(AddressLogProperties));
        public bool AddressCapabilitiesLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(AddressCapabilitiesLogProperties));
        public bool AddressForwardLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(AddressForwardLogProperties));
        public bool AddressForwardParametersLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(AddressForwardParametersLogProperties));
        public bool CallLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(CallLogProperties));
        public bool CallCalledIDLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(CallCalledIDLogProperties));
        public bool CallCallerIDLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(CallCallerIDLogProperties));
        public bool CallConnectedIDLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(CallConnectedIDLogProperties));
        public bool CallGatherDigitsLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(CallGatherDigitsLogProperties));
        public bool CallMonitorDigitsLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(CallMonitorDigitsLogProperties));
        public bool CallMonitorMediaModesLogProperties(string title, string parentProp, string indent) => throw new NotSupportedException(nameof(CallMonitorMediaModesLogProperties));
    }
}
