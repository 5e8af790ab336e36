/*
 * Exposes thirty-seven read-write settings of the line control as properties of AxetLine, each a
 * pass-through to the ocx field. A get or set first confirms that ocx has been assigned, which
 * CreateHandle in the other part of the class does. It then reads or writes the member of the same
 * name on the etTT37.IetLine interface, and the wrapper stores nothing of its own. Callers must
 * therefore let the handle be created before touching any of these properties, or
 * InvalidActiveXStateException is thrown. The attributes keep the values out of designer-generated
 * code and give each member a dispatch ID, numbered upward from 322 in declaration order.
 */
namespace AxetTT37
{
    public partial class AxetLine : global::System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Hidden stops the Windows Forms designer from writing this property into generated
        /// initialization code. A generated assignment would run before CreateHandle had assigned
        /// ocx, and it would end in InvalidActiveXStateException. The property still appears in the
        /// Properties window, since only the three CallMonitor...Active flags below add
        /// Browsable(false).
        /// </summary>
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(322)]
        public virtual bool CallConnectedIDFormatName
        {
            // Each read goes straight to the control and no copy of the value is kept in the
            // wrapper. Two reads in a row therefore return whatever the control holds at each
            // moment.
            get
            {
                // A null ocx means there is no live control to forward to, and reading a member
                // through it would throw NullReferenceException. This check turns that into an
                // InvalidActiveXStateException naming the property and the kind of access. Every
                // getter and setter in this file makes the same check before touching ocx.
                if (this.ocx == null)
                {
                    // The first argument is a string literal, not derived from the property.
                    // Renaming the property means editing this text and the one in the setter too,
                    // or the exception will name a member that no longer exists. PropertyGet
                    // records that the failure happened on a read.
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallConnectedIDFormatName", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallConnectedIDFormatName;
            }
            // A write is passed through unchanged. The wrapper checks neither range nor
            // consistency with other settings, so any true or false value reaches the control.
            set
            {
                if (this.ocx == null)
                {
                    // The message matches the getter's except for ActiveXInvokeKind.PropertySet.
                    // That kind is how code catching the exception can tell a failed write from a
                    // failed read.
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallConnectedIDFormatName", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallConnectedIDFormatName = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(323)]
        public virtual string CallConnectedIDMaskNumber
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallConnectedIDMaskNumber", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallConnectedIDMaskNumber;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallConnectedIDMaskNumber", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The value goes to the control as given. The wrapper neither trims nor formats
                // the mask text, so what a later get returns is whatever the control kept.
                this.ocx.CallConnectedIDMaskNumber = value;
            }
        }

        /// <summary>
        /// Browsable(false) hides this flag from the Properties window. Together with Hidden
        /// serialization, this means the flag can only be set from code at run time, after the
        /// handle exists.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(324)]
        public virtual bool CallMonitorDigitsActive
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallMonitorDigitsActive", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallMonitorDigitsActive;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallMonitorDigitsActive", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The assignment is the only effect of a set. No event is raised here, and the
                // wrapper changes no other property.
                this.ocx.CallMonitorDigitsActive = value;
            }
        }

        /// <summary>
        /// Browsable(false) works as on CallMonitorDigitsActive, so this flag is also absent from
        /// the Properties window and reachable only through code.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(325)]
        public virtual bool CallMonitorMediaModesActive
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallMonitorMediaModesActive", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallMonitorMediaModesActive;
            }
            set {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallMonitorMediaModesActive", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallMonitorMediaModesActive = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(326)]
        public virtual int CallMonitorMediaModesMediaModes
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallMonitorMediaModesMediaModes", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallMonitorMediaModesMediaModes;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallMonitorMediaModesMediaModes", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallMonitorMediaModesMediaModes = value;
            }
        }

        /// <summary>
        /// This is the third and last Browsable(false) property in this part. The other settings
        /// stay visible in the Properties window, though they are not serialized.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(327)]
        public virtual bool CallMonitorSilenceActive
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallMonitorSilenceActive", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallMonitorSilenceActive;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallMonitorSilenceActive", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallMonitorSilenceActive = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(328)]
        public virtual int CallMonitorSilenceDuration
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallMonitorSilenceDuration", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallMonitorSilenceDuration;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallMonitorSilenceDuration", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallMonitorSilenceDuration = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(329)]
        public virtual int CallParametersAddressID
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallParametersAddressID", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallParametersAddressID;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallParametersAddressID", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The address number is forwarded without any lookup or bounds check against the
                // device, so a number the device lacks is only caught by the control, if at all.
                this.ocx.CallParametersAddressID = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(330)]
        public virtual int CallParametersBearerMode
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallParametersBearerMode", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallParametersBearerMode;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallParametersBearerMode", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallParametersBearerMode = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(331)]
        public virtual int CallParametersFlags
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallParametersFlags", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallParametersFlags;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallParametersFlags", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallParametersFlags = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(332)]
        public virtual bool CallParametersDefaults
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallParametersDefaults", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallParametersDefaults;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallParametersDefaults", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallParametersDefaults = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(333)]
        public virtual int CallParametersMediaMode
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallParametersMediaMode", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallParametersMediaMode;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallParametersMediaMode", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallParametersMediaMode = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(334)]
        public virtual int CallParametersNoAnswerTimeout
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallParametersNoAnswerTimeout", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallParametersNoAnswerTimeout;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallParametersNoAnswerTimeout", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallParametersNoAnswerTimeout = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(335)]
        public virtual bool CallRedirectingIDEventFilter
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallRedirectingIDEventFilter", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallRedirectingIDEventFilter;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallRedirectingIDEventFilter", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallRedirectingIDEventFilter = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(336)]
        public virtual bool CallRedirectingIDFormatName
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallRedirectingIDFormatName", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallRedirectingIDFormatName;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallRedirectingIDFormatName", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallRedirectingIDFormatName = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(337)]
        public virtual string CallRedirectingIDMaskNumber
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallRedirectingIDMaskNumber", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallRedirectingIDMaskNumber;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallRedirectingIDMaskNumber", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallRedirectingIDMaskNumber = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(338)]
        public virtual bool CallRedirectionIDEventFilter
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallRedirectionIDEventFilter", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallRedirectionIDEventFilter;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallRedirectionIDEventFilter", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallRedirectionIDEventFilter = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(339)]
        public virtual bool CallRedirectionIDFormatName
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallRedirectionIDFormatName", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallRedirectionIDFormatName;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallRedirectionIDFormatName", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallRedirectionIDFormatName = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(340)]
        public virtual string CallRedirectionIDMaskNumber
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallRedirectionIDMaskNumber", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallRedirectionIDMaskNumber;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CallRedirectionIDMaskNumber", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallRedirectionIDMaskNumber = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(341)]
        public virtual int ConferenceParametersAddressID
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceParametersAddressID", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ConferenceParametersAddressID;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceParametersAddressID", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ConferenceParametersAddressID = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(342)]
        public virtual int ConferenceParametersBearerMode
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceParametersBearerMode", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ConferenceParametersBearerMode;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceParametersBearerMode", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ConferenceParametersBearerMode = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(343)]
        public virtual int ConferenceParametersFlags
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceParametersFlags", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ConferenceParametersFlags;
            }
            set {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceParametersFlags", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ConferenceParametersFlags = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(344)]
        public virtual bool ConferenceParametersDefaults
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceParametersDefaults", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ConferenceParametersDefaults;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceParametersDefaults", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ConferenceParametersDefaults = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(345)]
        public virtual int ConferenceParametersMediaMode
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceParametersMediaMode", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ConferenceParametersMediaMode;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceParametersMediaMode", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ConferenceParametersMediaMode = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(346)]
        public virtual int ConferenceParametersNoAnswerTimeout
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceParametersNoAnswerTimeout", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ConferenceParametersNoAnswerTimeout;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ConferenceParametersNoAnswerTimeout", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ConferenceParametersNoAnswerTimeout = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(347)]
        public virtual bool CommEnabled
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CommEnabled", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CommEnabled;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CommEnabled", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CommEnabled = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(348)]
        public virtual string CommDeviceClass
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CommDeviceClass", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CommDeviceClass;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CommDeviceClass", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CommDeviceClass = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(349)]
        public virtual int DeviceIdleDelay
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceIdleDelay", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DeviceIdleDelay;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceIdleDelay", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DeviceIdleDelay = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(350)]
        public virtual bool DeviceUnformatPhoneNumber
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceUnformatPhoneNumber", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DeviceUnformatPhoneNumber;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceUnformatPhoneNumber", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DeviceUnformatPhoneNumber = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(351)]
        public virtual bool DeviceTranslatePhoneNumber
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceTranslatePhoneNumber", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DeviceTranslatePhoneNumber;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("DeviceTranslatePhoneNumber", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DeviceTranslatePhoneNumber = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(352)]
        public virtual string PhoneDeviceClass
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("PhoneDeviceClass", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PhoneDeviceClass;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("PhoneDeviceClass", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PhoneDeviceClass = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(353)]
        public virtual bool PrivilegeMonitor
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("PrivilegeMonitor", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrivilegeMonitor;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("PrivilegeMonitor", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrivilegeMonitor = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(354)]
        public virtual bool PrivilegeNone
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("PrivilegeNone", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrivilegeNone;
            }
            set {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("PrivilegeNone", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrivilegeNone = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(355)]
        public virtual bool PrivilegeOwner
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("PrivilegeOwner", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrivilegeOwner;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("PrivilegeOwner", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrivilegeOwner = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(356)]
        public virtual int TAPIReplyTimeout
        {
            get {
                if (this.ocx == null) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("TAPIReplyTimeout", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TAPIReplyTimeout;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("TAPIReplyTimeout", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TAPIReplyTimeout = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(357)]
        public virtual int TransferParametersAddressID
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferParametersAddressID", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TransferParametersAddressID;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferParametersAddressID", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TransferParametersAddressID = value;
            }
        }

        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(358)]
        public virtual int TransferParametersBearerMode
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferParametersBearerMode", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TransferParametersBearerMode;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferParametersBearerMode", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TransferParametersBearerMode = value;
            }
        }
    }
}
