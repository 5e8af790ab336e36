/*
 * Exposes a hosted ActiveX control's properties through the Windows Forms AxHost wrapper AxetLine,
 * and each accessor forwards its get or set directly to the ocx interface reference. Every
 * accessor first checks ocx for null and, if it is null, throws
 * AxHost.InvalidActiveXStateException with the property name and the direction of access.
 * Otherwise the value passes through unchanged, with no caching, conversion or validation in the
 * wrapper. The DispId on each member gives the COM dispatch identifier of the matching control
 * property. Every member is marked Hidden, so the designer does not write its value into generated
 * initialization code, and several are also Browsable(false), which keeps them out of the
 * Properties window. Callers may use these members only while ocx holds an interface; until then
 * any access throws.
 */
namespace AxetTT37 {
    
    
    public partial class AxetLine : System.Windows.Forms.AxHost {
        #region Property Definitions
        
        /// <summary>
        /// The int is handed to the control exactly as given, with no flag or range check. Zero,
        /// negative values and any combination of bits all reach the control's setter, and their
        /// meaning is decided by the control, not by this wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispId(359)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int TransferParametersFlags {
            get {
                // The null check runs before any COM call. An unattached wrapper therefore fails
                // with an AxHost exception that names the property and PropertyGet, instead of a
                // NullReferenceException from dereferencing ocx.
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferParametersFlags", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TransferParametersFlags;
            }
            set {
                if ((ocx == null)) {
                    // The setter uses the same guard but tags the exception with PropertySet, so a
                    // caller catching it can tell whether a read or a write failed.
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferParametersFlags", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The wrapper stores nothing. A later get asks the control again and returns
                // whatever the control holds at that moment, which is not necessarily the value
                // just written.
                this.ocx.TransferParametersFlags = value;
            }
        }

        /// <summary>
        /// Like every member here it is virtual, so a subclass of AxetLine can override it, for
        /// example to check a value before forwarding it or to log access. The base implementation
        /// still needs ocx to be attached.
        /// </summary>
        [System.Runtime.InteropServices.DispId(360)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool TransferParametersDefaults {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferParametersDefaults", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TransferParametersDefaults;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferParametersDefaults", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TransferParametersDefaults = value;
            }
        }

        /// <summary>
        /// This follows the same pattern as TransferParametersFlags. The int goes across as-is, and
        /// this wrapper does not map it to any enum.
        /// </summary>
        [System.Runtime.InteropServices.DispId(361)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int TransferParametersMediaMode {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferParametersMediaMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TransferParametersMediaMode;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferParametersMediaMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TransferParametersMediaMode = value;
            }
        }
        
        /// <summary>
        /// This is another pass-through int. The wrapper attaches no unit to it, so any conversion
        /// must be done by the caller according to how the control reads the value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(362)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int TransferParametersNoAnswerTimeout {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferParametersNoAnswerTimeout", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Unlike the accessors above, these omit the this qualifier. Both forms refer to
                // the same ocx field, so the behaviour is identical.
                return ocx.TransferParametersNoAnswerTimeout;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferParametersNoAnswerTimeout", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TransferParametersNoAnswerTimeout = value;
            }
        }
        
        /// <summary>
        /// The string is forwarded without interception. A null or empty string is not checked
        /// here, so how it is treated depends on the control and on COM marshaling.
        /// </summary>
        [System.Runtime.InteropServices.DispId(363)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string WavePlayDeviceClass {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("WavePlayDeviceClass", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.WavePlayDeviceClass;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("WavePlayDeviceClass", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.WavePlayDeviceClass = value;
            }
        }
        
        /// <summary>
        /// This mirrors WavePlayDeviceClass but has its own dispatch identifier. Setting one of the
        /// two does not change the other anywhere in this wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispId(364)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string WaveRecordDeviceClass {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("WaveRecordDeviceClass", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.WaveRecordDeviceClass;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("WaveRecordDeviceClass", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.WaveRecordDeviceClass = value;
            }
        }
        
        /// <summary>
        ///Returns the value of property [System.String].
        ///Warning! DesignerSerializationVisibility for this property is set to Hidden
        ///</summary>
        [System.Runtime.InteropServices.DispId(367)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual string ErrorHex {
            // There is only a getter, so ErrorHex, ErrorNumber and ErrorText cannot be assigned
            // through the wrapper. Trying to do so is a compile-time error, not a runtime
            // exception.
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ErrorHex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ErrorHex;
            }
        }
        
        /// <summary>
        ///Returns the value of property [System.Int32].
        ///Warning! DesignerSerializationVisibility for this property is set to Hidden
        ///</summary>
        [System.Runtime.InteropServices.DispId(368)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual int ErrorNumber {
            // Each of the three error properties is a separate call into the control. Reading them
            // one after another is not a single snapshot, and if the control's state changes
            // between the reads they may describe different moments.
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ErrorNumber", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ErrorNumber;
            }
        }
        
        /// <summary>
        ///Returns the value of property [System.String].
        ///Warning! DesignerSerializationVisibility for this property is set to Hidden
        ///</summary>
        [System.Runtime.InteropServices.DispId(369)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual string ErrorText {
            // The wrapper returns exactly the string the control reports. It adds no formatting,
            // prefix or fallback text when that string is null or empty.
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ErrorText", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ErrorText;
            }
        }
        
        /// <summary>
        /// Browsable(false) hides this member from the Properties window, and Hidden keeps it out
        /// of generated designer code. The value can therefore only be set from code at run time,
        /// and only once ocx is attached.
        /// </summary>
        [System.Runtime.InteropServices.DispId(370)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual bool TeleScopeEvents {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeEvents", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TeleScopeEvents;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeEvents", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TeleScopeEvents = value;
            }
        }
        
        /// <summary>
        /// TeleScopeHeight, TeleScopeLeft, TeleScopeTop and TeleScopeWidth are four independent
        /// round trips. Changing position and size field by field sends four separate updates to
        /// the control, in whatever order the caller writes them.
        /// </summary>
        [System.Runtime.InteropServices.DispId(371)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual int TeleScopeHeight {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TeleScopeHeight;
            }
            // There is no bounds check. Negative or very large ints are forwarded unchanged, and
            // any clamping happens inside the control if at all.
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TeleScopeHeight = value;
            }
        }
        
        /// <summary>
        /// This is a different member from the Left that AxHost inherits from Control. The Control
        /// member places the wrapper on its form, whereas this one reads and writes the control's
        /// own TeleScopeLeft through ocx.
        /// </summary>
        [System.Runtime.InteropServices.DispId(372)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual int TeleScopeLeft {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TeleScopeLeft;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TeleScopeLeft = value;
            }
        }
        
        /// <summary>
        /// Like TeleScopeLeft, this is separate from the inherited Control.Top. Setting one does
        /// not change the other through this code.
        /// </summary>
        [System.Runtime.InteropServices.DispId(373)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual int TeleScopeTop {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TeleScopeTop;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TeleScopeTop = value;
            }
        }
        
        /// <summary>
        /// Width here goes to the control's TeleScopeWidth. The wrapper's own Control.Width is a
        /// different value and is not touched.
        /// </summary>
        [System.Runtime.InteropServices.DispId(374)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual int TeleScopeWidth {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TeleScopeWidth;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TeleScopeWidth = value;
            }
        }

        /// <summary>
        /// The property is typed as the etTT37.TxWindowState enum from the interop assembly, so no
        /// int cast is needed. C# allows a cast to create an enum value outside the declared
        /// members, and such a value is forwarded as well.
        /// </summary>
        [System.Runtime.InteropServices.DispId(375)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual etTT37.TxWindowState TeleScopeWindowState {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeWindowState", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TeleScopeWindowState;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeWindowState", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TeleScopeWindowState = value;
            }
        }
        
        /// <summary>
        /// The property is read-only, and the wrapper offers no way to change it. Each read is a
        /// fresh call into the control.
        /// </summary>
        [System.Runtime.InteropServices.DispId(376)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual int ID {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ID", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ID;
            }
        }

        /// <summary>
        /// The About group from AboutCompany to AboutVersion uses consecutive dispatch identifiers
        /// 378 to 385. All of them are read/write strings except AboutLoadSerialNumber, which is a
        /// bool. In this wrapper none of them depends on another.
        /// </summary>
        [System.Runtime.InteropServices.DispId(378)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string AboutCompany {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutCompany", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AboutCompany;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutCompany", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AboutCompany = value;
            }
        }
        
        /// <summary>
        /// This is the only bool in the About group. The wrapper does not link it to
        /// AboutSerialNumber, so any relationship between the two exists only inside the control.
        /// </summary>
        [System.Runtime.InteropServices.DispId(379)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool AboutLoadSerialNumber {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutLoadSerialNumber", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AboutLoadSerialNumber;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutLoadSerialNumber", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AboutLoadSerialNumber = value;
            }
        }
        
        [System.Runtime.InteropServices.DispId(380)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string AboutLevel {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutLevel", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The exception text names AboutLevel, so a failure in a long sequence of property
                // reads can be traced to the exact member that was accessed.
                return ocx.AboutLevel;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutLevel", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AboutLevel = value;
            }
        }
        
        [System.Runtime.InteropServices.DispId(381)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string AboutLines {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutLines", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The type is a single string, not a collection. Any splitting into separate lines
                // is left to the caller.
                return ocx.AboutLines;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutLines", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AboutLines = value;
            }
        }
        
        [System.Runtime.InteropServices.DispId(382)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string AboutName {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // This is a plain forwarded getter. Two consecutive reads may differ if the
                // control changes the value in between.
                return ocx.AboutName;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AboutName = value;
            }
        }
        
        [System.Runtime.InteropServices.DispId(383)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string AboutSerialNumber {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutSerialNumber", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AboutSerialNumber;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutSerialNumber", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The new text goes straight to the control. A read afterwards returns whatever
                // the control then reports, which could differ from the written value if the
                // control alters it.
                ocx.AboutSerialNumber = value;
            }
        }
        
        [System.Runtime.InteropServices.DispId(384)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string AboutUser {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutUser", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AboutUser;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutUser", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // This has the same guard-then-forward shape as the rest of the group. A null
                // value is passed on rather than rejected.
                ocx.AboutUser = value;
            }
        }
        
        [System.Runtime.InteropServices.DispId(385)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string AboutVersion {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutVersion", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AboutVersion;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutVersion", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The setter guards against an unattached control but does not check the content
                // of the text.
                ocx.AboutVersion = value;
            }
        }
        
        /// <summary>
        /// The flag is forwarded unchanged. The wrapper does not clear or touch TeleScopeLogLines
        /// or TeleScopeLogCount when it changes.
        /// </summary>
        [System.Runtime.InteropServices.DispId(386)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool TeleScopeLogActive {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeLogActive", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TeleScopeLogActive;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeLogActive", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TeleScopeLogActive = value;
            }
        }
        
        /// <summary>
        /// A plain int that the wrapper does not relate to the number of entries in
        /// TeleScopeLogLines. Any link between them is kept only by the control, and zero or
        /// negative values are passed on without a check.
        /// </summary>
        [System.Runtime.InteropServices.DispId(387)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int TeleScopeLogCount {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeLogCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TeleScopeLogCount;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeLogCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TeleScopeLogCount = value;
            }
        }

        /// <summary>
        /// The getter returns the StdVCL.IStrings COM interface itself, and the wrapper neither
        /// copies nor wraps it. Calls on that interface act on the object the control handed back,
        /// and the setter passes an interface reference, not a list of values.
        /// </summary>
        [System.Runtime.InteropServices.DispId(388)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual StdVCL.IStrings TeleScopeLogLines {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeLogLines", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TeleScopeLogLines;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeLogLines", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TeleScopeLogLines = value;
            }
        }
        
        /// <summary>
        /// The bool is forwarded as-is. Reading it back gives the control's current setting, not a
        /// value kept by the wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispId(389)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool TeleScopeLogTimeStamp {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeLogTimeStamp", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TeleScopeLogTimeStamp;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeLogTimeStamp", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TeleScopeLogTimeStamp = value;
            }
        }

        /// <summary>
        /// This is typed as the etTT37.TxDevEnv enum from the interop assembly. As with
        /// TeleScopeWindowState, any value of that enum type, including one outside its declared
        /// members, is sent to the control.
        /// </summary>
        [System.Runtime.InteropServices.DispId(390)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual etTT37.TxDevEnv TeleScopeDevEnv {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeDevEnv", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TeleScopeDevEnv;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeDevEnv", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TeleScopeDevEnv = value;
            }
        }
        
        /// <summary>
        /// The setter only forwards the flag. Unlike Control members, it does not adjust any form
        /// on the Windows Forms side itself.
        /// </summary>
        [System.Runtime.InteropServices.DispId(391)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool TeleScopeStayOnTop {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeStayOnTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TeleScopeStayOnTop;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeStayOnTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TeleScopeStayOnTop = value;
            }
        }
        
        /// <summary>
        /// This is a separate member from CtlVisible further down. It maps to the control's
        /// TeleScopeVisible, not to its Visible property.
        /// </summary>
        [System.Runtime.InteropServices.DispId(392)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool TeleScopeVisible {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TeleScopeVisible;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeleScopeVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TeleScopeVisible = value;
            }
        }
        
        /// <summary>
        /// This goes to the control's own DoubleBuffered through ocx. The Windows Forms setting of
        /// the same name on the base Control is a separate value, which base.DoubleBuffered reaches
        /// from inside a subclass.
        /// </summary>
        [System.Runtime.InteropServices.DispId(393)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual bool DoubleBuffered {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoubleBuffered", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DoubleBuffered;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoubleBuffered", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DoubleBuffered = value;
            }
        }
        
        /// <summary>
        /// The count is read-only and is fetched from the control on each access. Caching it across
        /// calls would miss changes the control makes in between.
        /// </summary>
        [System.Runtime.InteropServices.DispId(394)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual int VisibleDockClientCount {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("VisibleDockClientCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.VisibleDockClientCount;
            }
        }

        /// <summary>
        /// The name is CtlVisible because AxHost already inherits Visible from Control. The getter
        /// and setter use ocx.Visible, the control's own flag, while the exception text uses the
        /// wrapper name CtlVisible.
        /// </summary>
        [System.Runtime.InteropServices.DispId(403)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual bool CtlVisible {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Visible;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Visible = value;
            }
        }

        /// <summary>
        /// The same renaming applies to Cursor. Control.Cursor is a Cursor object while the
        /// control's Cursor is a short, so the two could not be one property. The short is
        /// forwarded without range checking.
        /// </summary>
        [System.Runtime.InteropServices.DispId(404)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short CtlCursor {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlCursor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Cursor;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlCursor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Cursor = value;
            }
        }
        
        /// <summary>
        /// Dispatch identifiers are fixed by the control's type information and need not follow
        /// source order. This one is 3 while its neighbours are in the hundreds, and changing it
        /// would send dispatch-based calls to a different member or make them fail.
        /// </summary>
        [System.Runtime.InteropServices.DispId(3)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual int AddressCapabilitiesDevSpecific {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddressCapabilitiesDevSpecific", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AddressCapabilitiesDevSpecific;
            }
        }
        
        /// <summary>
        /// This is read-only and has dispatch identifier 5. Like AddressCapabilitiesDevSpecific, it
        /// returns the control's value unchanged, without decoding it.
        /// </summary>
        [System.Runtime.InteropServices.DispId(5)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual int DeviceCapabilitiesDevSpecific {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceCapabilitiesDevSpecific", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DeviceCapabilitiesDevSpecific;
            }
        }
        
        [System.Runtime.InteropServices.DispId(366)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual bool PopupOnConferenced {
            // The getter and setter pass the bool straight through. Browsable(false) keeps the
            // member out of the Properties window even though it is writable from code.
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PopupOnConferenced", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PopupOnConferenced;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PopupOnConferenced", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PopupOnConferenced = value;
            }
        }
        
        /// <summary>
        /// This is read-only. The wrapper does not combine it with CallFeatures or CallFeatures2,
        /// and each of the three is a separate read.
        /// </summary>
        [System.Runtime.InteropServices.DispId(400)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int AddressCapabilitiesCallFeatures2 {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddressCapabilitiesCallFeatures2", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AddressCapabilitiesCallFeatures2;
            }
        }
        
        /// <summary>
        /// Each read is a fresh call. The wrapper does not merge CallFeatures with CallFeatures2,
        /// so a caller needing both must read each one.
        /// </summary>
        [System.Runtime.InteropServices.DispId(405)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int CallFeatures {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallFeatures", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallFeatures;
            }
        }
        
        /// <summary>
        /// This is read-only and forwarded unchanged. Reading it before ocx is attached throws,
        /// just as every other accessor here does.
        /// </summary>
        [System.Runtime.InteropServices.DispId(406)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int CallFeatures2 {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallFeatures2", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallFeatures2;
            }
        }
        #endregion
    }
}
