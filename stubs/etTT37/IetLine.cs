// Stand-in, not the vendor's interop assembly: the COM types that AxetTT37's wrapper is compiled
// against (the line control's dispatch interface, its event interface and the VCL string list).
// Written from the wrapper's own calls; no member here talks to TAPI.
namespace etTT37
{
    public enum TxWindowState { wsNormal, wsMinimized, wsMaximized }

    public enum TxDevEnv { }

    /// <summary>Every member that AxetTT37.AxetLine forwards to its ocx.</summary>
    public interface IetLine
    {
        /// <summary>
        /// These are plain .NET interfaces with no [ComImport] or [Guid] attributes, so a call goes
        /// straight to the .NET object behind them (etLine here). An interop assembly's interfaces
        /// carry those attributes and reach the ActiveX control through COM.
        /// </summary>
        int AddressCapabilitiesMaxNumTransConf { get; }
        int AddressCapabilitiesRemoveFromConfCaps { get; }
        int AddressCapabilitiesRemoveFromConfState { get; }
        int AddressCapabilitiesTransferModes { get; }
        int AddressCapabilitiesParkModes { get; }
        int AddressCapabilitiesForwardModes { get; }
        int AddressCapabilitiesMaxForwardEntries { get; }
        int AddressCapabilitiesMaxSpecificEntries { get; }
        int AddressCapabilitiesMinFwdNumRings { get; }
        int AddressCapabilitiesMaxFwdNumRings { get; }
        int AddressCapabilitiesFeatures { get; }
        int AddressCapabilitiesMaxNoAnswerTimeout { get; }
        int AddressCapabilitiesConnectedModes { get; }
        int AddressCapabilitiesOfferingModes { get; }
        bool CallActive { get; set; }
        int CallAddress { get; }
        int CallBearerMode { get; set; }
        System.DateTime CallBegan { get; }
        int CallBusyMode { get; }
        bool CallCalledIDBlocked { get; }
        int CallCalledIDFlags { get; }
        string CallCalledIDName { get; }
        string CallCalledIDNumber { get; }
        bool CallCalledIDOutOfArea { get; }
        bool CallCallerIDBlocked { get; }
        int CallCallerIDFlags { get; }
        string CallCallerIDName { get; }
        string CallCallerIDNumber { get; }
        bool CallCallerIDOutOfArea { get; }
        System.DateTime CallConnected { get; }
        bool CallConnectedIDBlocked { get; }
        int CallConnectedIDFlags { get; }
        string CallConnectedIDName { get; }
        string CallConnectedIDNumber { get; }
        bool CallConnectedIDOutOfArea { get; }
        int CallCount { get; }
        int CallDialToneMode { get; }
        System.DateTime CallDisconnected { get; }
        int CallDisconnectMode { get; }
        System.DateTime CallEnded { get; }
        bool CallGatherDigitsActive { get; set; }
        int CallGatherDigitsCount { get; set; }
        string CallGatherDigitsTerminate { get; set; }
        int CallGatherDigitsTimeOut { get; set; }
        int CallHandle { get; set; }
        int CallID { get; }
        StdVCL.IStrings CallList { get; }
        int CallMediaMode { get; set; }
        int CallMonitors { get; }
        bool CallConnectedIDFormatName { get; set; }
        string CallConnectedIDMaskNumber { get; set; }
        bool CallMonitorDigitsActive { get; set; }
        bool CallMonitorMediaModesActive { get; set; }
        int CallMonitorMediaModesMediaModes { get; set; }
        bool CallMonitorSilenceActive { get; set; }
        int CallMonitorSilenceDuration { get; set; }
        int CallParametersAddressID { get; set; }
        int CallParametersBearerMode { get; set; }
        int CallParametersFlags { get; set; }
        bool CallParametersDefaults { get; set; }
        int CallParametersMediaMode { get; set; }
        int CallParametersNoAnswerTimeout { get; set; }
        bool CallRedirectingIDEventFilter { get; set; }
        bool CallRedirectingIDFormatName { get; set; }
        string CallRedirectingIDMaskNumber { get; set; }
        bool CallRedirectionIDEventFilter { get; set; }
        bool CallRedirectionIDFormatName { get; set; }
        string CallRedirectionIDMaskNumber { get; set; }
        int ConferenceParametersAddressID { get; set; }
        int ConferenceParametersBearerMode { get; set; }
        int ConferenceParametersFlags { get; set; }
        bool ConferenceParametersDefaults { get; set; }
        int ConferenceParametersMediaMode { get; set; }
        int ConferenceParametersNoAnswerTimeout { get; set; }
        bool CommEnabled { get; set; }
        string CommDeviceClass { get; set; }
        int DeviceIdleDelay { get; set; }
        bool DeviceUnformatPhoneNumber { get; set; }
        bool DeviceTranslatePhoneNumber { get; set; }
        string PhoneDeviceClass { get; set; }
        bool PrivilegeMonitor { get; set; }
        bool PrivilegeNone { get; set; }
        bool PrivilegeOwner { get; set; }
        int TAPIReplyTimeout { get; set; }
        int TransferParametersAddressID { get; set; }
        int TransferParametersBearerMode { get; set; }
        int TransferParametersFlags { get; set; }
        bool TransferParametersDefaults { get; set; }
        int TransferParametersMediaMode { get; set; }
        int TransferParametersNoAnswerTimeout { get; set; }
        string WavePlayDeviceClass { get; set; }
        string WaveRecordDeviceClass { get; set; }
        string ErrorHex { get; }
        int ErrorNumber { get; }
        string ErrorText { get; }
        bool TeleScopeEvents { get; set; }
        int TeleScopeHeight { get; set; }
        int TeleScopeLeft { get; set; }
        int TeleScopeTop { get; set; }
        int TeleScopeWidth { get; set; }
        TxWindowState TeleScopeWindowState { get; set; }
        int ID { get; }
        string AboutCompany { get; set; }
        bool AboutLoadSerialNumber { get; set; }
        string AboutLevel { get; set; }
        string AboutLines { get; set; }
        string AboutName { get; set; }
        string AboutSerialNumber { get; set; }
        string AboutUser { get; set; }
        string AboutVersion { get; set; }
        bool TeleScopeLogActive { get; set; }
        int TeleScopeLogCount { get; set; }
        StdVCL.IStrings TeleScopeLogLines { get; set; }
        bool TeleScopeLogTimeStamp { get; set; }
        TxDevEnv TeleScopeDevEnv { get; set; }
        bool TeleScopeStayOnTop { get; set; }
        bool TeleScopeVisible { get; set; }
        bool DoubleBuffered { get; set; }
        int VisibleDockClientCount { get; }
        bool Visible { get; set; }
        short Cursor { get; set; }
        int AddressCapabilitiesDevSpecific { get; }
        int DeviceCapabilitiesDevSpecific { get; }
        bool PopupOnConferenced { get; set; }
        int AddressCapabilitiesCallFeatures2 { get; }
        int CallFeatures { get; }
        int CallFeatures2 { get; }
        int DeviceID { get; set; }
        bool DeviceActive { get; set; }
        string DeviceName { get; }
        int DeviceCount { get; }
        StdVCL.IStrings DeviceList { get; }
        string CallPhoneNumber { get; set; }
        int CallOrigin { get; }
        int AddressCapabilitiesCallFeatures { get; }
        string TAPITSP { get; }
        bool CallMonitorSilenceLogProperties(string title, string parentProp, string indent);
        bool CallParametersLogProperties(string title, string parentProp, string indent);
        bool CallRedirectingIDLogProperties(string title, string parentProp, string indent);
        bool CallRedirectionIDLogProperties(string title, string parentProp, string indent);
        bool CommLogProperties(string title, string parentProp, string indent);
        bool ConferenceLogProperties(string title, string parentProp, string indent);
        bool ConferenceParametersLogProperties(string title, string parentProp, string indent);
        bool DeviceLogProperties(string title, string parentProp, string indent);
        bool DeviceCapabilitiesLogProperties(string title, string parentProp, string indent);
        bool DeviceMediaModesLogProperties(string title, string parentProp, string indent);
        bool ErrorLogProperties(string title, string parentProp, string indent);
        bool LineLogProperties(string title, string parentProp, string indent);
        bool PhoneLogProperties(string title, string parentProp, string indent);
        bool PopupLogProperties(string title, string parentProp, string indent);
        bool PrivilegeLogProperties(string title, string parentProp, string indent);
        bool TAPILogProperties(string title, string parentProp, string indent);
        bool TerminalLogProperties(string title, string parentProp, string indent);
        bool TransferLogProperties(string title, string parentProp, string indent);
        bool TransferParametersLogProperties(string title, string parentProp, string indent);
        bool WavePlayLogProperties(string title, string parentProp, string indent);
        bool WaveRecordLogProperties(string title, string parentProp, string indent);
        bool DeviceConfigure();
        bool CallAnswer();
        bool CallDial();
        bool CallPark(string sPhoneNumber);
        bool CallPickup(string sPhoneNumber, string sGroupID);
        bool CallRedirect(string sPhoneNumber);
        bool CallUnpark(string sPhoneNumber);
        bool ConferenceDial();
        bool ConferenceSwapHold();
        bool ConferenceAddCall();
        bool ConferenceRemoveCall();
        bool TransferDial();
        bool TransferSwapHold();
        bool TransferComplete();
        bool TransferThreeWay();
        bool CallHandOff(string sApplication);
        bool LogProperties(string title, string parentProp, string indent);
        bool SetLocation();
        int DevSpecificString(int addressID, int callHandle, string sParams);
        int DevSpecificFeatureString(int feature, string sParams);
        void FillErrorStrings(int lSetError);
        string StringLINEERR(int iValue);
        string StringLINEBEARERMODE(int iValue);
        string StringLINETONEMODE(int iValue);
        string StringLINEADDRCAP(int iValue);
        string StringLINECALLPARTYID(int iValue);
        string StringLINECALLINFOSTATE(int iValue);
        string StringLINECALLSTATE(int iValue);
        string StringLINECALLSTATEMODE(int iState, int iValue);
        string StringLINEBUSYMODE(int iValue);
        string StringLINEDIALTONEMODE(int iValue);
        string StringLINEDISCONNECTMODE(int iValue);
        string StringLINESPECIALINFO(int iValue);
        string StringLINECALLORIGIN(int iValue);
        string StringLINECALLREASON(int iValue);
        string StringLINEMEDIAMODE(int iValue);
        string StringLINETERMDEV(int iValue);
        string StringLINETERMMODE(int iValue);
        string StringLINETERMSHARING(int iValue);
        string StringLINEADDRESSSTATE(int iValue);
        string StringLINEREMOVEFROMCONF(int iValue);
        string StringLINETRANSFERMODE(int iValue);
        string StringLINEPARKMODE(int iValue);
        string StringLINEFORWARDMODE(int iValue);
        string StringLINEADDRFEATURE(int iValue);
        string StringLINEANSWERMODE(int iValue);
        string StringLINECONNECTEDMODE(int iValue);
        string StringLINEOFFERINGMODE(int iValue);
        string StringLINEDEVCAPFLAGS(int iValue);
        string StringLINEDEVSTATE(int iValue);
        string StringLINEFEATURE(int iValue);
        void DesignerUpdate();
        int DrawTextBiDiModeFlagsReadingOnly();
        void InitiateAction();
        bool IsRightToLeft();
        bool UseRightToLeftReading();
        bool UseRightToLeftScrollBar();
        string StringLINECALLFEATURES(int iValue);
        string StringLINECALLFEATURES2(int iValue);
        void InitCtrl(int iControlType, string sBitMap, string sControlName);
        bool CallHangup();
        bool CallHold();
        bool CallSendDigits(string sDigits, int dwDuration);
        bool CallSendPulseDigits(string sDigits, int dwDuration);
        bool CallSendTone(int iTone, int dwDuration);
        bool CallTransfer();
        bool CallUnhold();
        bool CallGetInfo();
        bool TeleScopeLogAdd(bool time, string newStr);
        bool TeleScopeLogClear();
        bool TeleScopeLogCopy();
        bool TeleScopeLogPrint();
        bool TeleScopeLogUpdate(string newStr);
        bool TeleScopeLogProperties(string title, string parentProp, string indent);
        bool TeleScopeLogLogProperties(string title, string parentProp, string indent);
        bool AboutLogProperties(string title, string parentProp, string indent);
        bool AddressLogProperties(string title, string parentProp, string indent);
        bool AddressCapabilitiesLogProperties(string title, string parentProp, string indent);
        bool AddressForwardLogProperties(string title, string parentProp, string indent);
        bool AddressForwardParametersLogProperties(string title, string parentProp, string indent);
        bool CallLogProperties(string title, string parentProp, string indent);
        bool CallCalledIDLogProperties(string title, string parentProp, string indent);
        bool CallCallerIDLogProperties(string title, string parentProp, string indent);
        bool CallConnectedIDLogProperties(string title, string parentProp, string indent);
        bool CallGatherDigitsLogProperties(string title, string parentProp, string indent);
        bool CallMonitorDigitsLogProperties(string title, string parentProp, string indent);
        bool CallMonitorMediaModesLogProperties(string title, string parentProp, string indent);
    }

    /// <summary>The control's events, one method each; AxetLineEventMulticaster implements it.</summary>
    public interface IetLineEvents
    {
        /// <summary>
        /// These events are raised by direct calls on one advised sink. They do not go through a
        /// COM connection point.
        /// </summary>
        void OnAddressForward(int addressID);
        void OnAddressState(int addressID, int addressState);
        void OnBusy(int callHandle);
        void OnCallBegin(int callHandle);
        void OnCalledID(int callHandle);
        void OnCallEnd(int callHandle);
        void OnCallerID(int callHandle);
        void OnCallInfo(int callHandle, int callInfoState);
        void OnCallMediaModeChange(int callHandle, int mediaMode);
        void OnCallOwnerChange(int callHandle);
        void OnCallState(int callHandle, int callState);
        void OnConferenced(int callHandle);
        void OnConnected(int callHandle);
        void OnConnectedID(int callHandle);
        void OnDevSpecific(int param1, int param2, int param3);
        void OnDevSpecificFeature(int param1, int param2, int param3);
        void OnDialing(int callHandle);
        void OnDialtone(int callHandle);
        void OnDigitReceived(int callHandle, string digit);
        void OnDigitsGathered(int callHandle, string digits);
        void OnDigitsSent(int callHandle);
        void OnDisconnected(int callHandle);
        void OnLineState(int lineState);
        void OnProceeding(int callHandle);
        void OnToneSent(int callHandle);
        void OnIdle(int callHandle);
        void OnMessageOff();
        void OnMessageOn();
        void OnOffering(int callHandle);
        void OnRedirectingID(int callHandle);
        void OnRedirectionID(int callHandle);
        void OnRing(int ringCount);
        void OnRingBack(int callHandle);
        void OnSilence(int callHandle);
        void OnSpecialInfo(int callHandle);
        void OnTAPIMessage(int message);
        void OnTAPIReply(int requestID, int result);
        void OnLog(string text);
    }
}

namespace StdVCL
{
    /// <summary>A VCL string list; ControlDefault(i) is the i-th string.</summary>
    public interface IStrings
    {
        /// <summary>
        /// This has only a read-only indexer. The StdVCL IStrings interface also lets
        /// ControlDefault be set, and it offers Count, Add, Remove, Clear and an enumerator.
        /// </summary>
        [System.Runtime.CompilerServices.IndexerName("ControlDefault")]
        string this[int index] { get; }
    }
}
