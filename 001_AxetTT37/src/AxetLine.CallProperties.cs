/*
 * Exposes call details and address capabilities from the hosted ActiveX control as ordinary .NET
 * properties on an AxHost subclass. Every accessor follows one path. It checks the shared ocx
 * reference, throws InvalidActiveXStateException if that reference is null, and otherwise forwards
 * the read or write straight to ocx. Accessing any property before ocx is set fails, and once it
 * is set the control's own behaviour decides the result. The attributes give each member a fixed
 * COM dispatch ID and keep it out of designer-generated code, and most of the members are also
 * hidden from the property grid.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace AxetTT37
{
    public partial class AxetLine : AxHost
    {
        /// <summary>
        /// This starts the read-only address-capability properties, DispIds 80 to 93. None of them
        /// has a setter, so code that assigns to them does not compile, and derived classes may
        /// only override the getter.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(80)]
        public virtual int AddressCapabilitiesMaxNumTransConf
        {
            get
            {
                // Every accessor in this file repeats this guard. While ocx is null there is no
                // control to ask, so the call fails here with a descriptive exception rather than
                // a NullReferenceException deeper down.
                if (ocx == null)
                {
                    // The exception records the property name and ActiveXInvokeKind.PropertyGet,
                    // so a caller can tell which member and which direction of access failed. The
                    // name is a literal string, so renaming the property requires changing this
                    // text as well.
                    throw new InvalidActiveXStateException("AddressCapabilitiesMaxNumTransConf", ActiveXInvokeKind.PropertyGet);
                }
                // The value is passed through unchanged. Nothing is cached, range-checked or
                // converted, so two reads in a row can differ if the control's state changes
                // between them.
                return ocx.AddressCapabilitiesMaxNumTransConf;
            }
        }

        /// <summary>
        /// The order of the attributes varies from property to property and has no effect. DispId
        /// 81 is what binds this member to the control's dispatch interface, so it must stay unique
        /// within the class.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(81)]
        [Browsable(false)]
        public virtual int AddressCapabilitiesRemoveFromConfCaps
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AddressCapabilitiesRemoveFromConfCaps", ActiveXInvokeKind.PropertyGet);
                }
                // A plain int comes back as the control reports it. No enum mapping happens on
                // this side, so callers must interpret the number themselves.
                return ocx.AddressCapabilitiesRemoveFromConfCaps;
            }
        }

        /// <summary>
        /// This property has DispId 82, next in sequence after the previous one. Like its
        /// neighbours it is read-only and is excluded from both the property grid and designer
        /// serialization.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(82)]
        public virtual int AddressCapabilitiesRemoveFromConfState
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AddressCapabilitiesRemoveFromConfState", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AddressCapabilitiesRemoveFromConfState;
            }
        }

        /// <summary>
        /// This property and the Park and Forward mode properties below return raw ints. Any
        /// meaning carried by individual bits is defined by the control, not by this wrapper.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [DispId(83)]
        public virtual int AddressCapabilitiesTransferModes
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AddressCapabilitiesTransferModes", ActiveXInvokeKind.PropertyGet);
                }
                // This getter does not catch a COM failure inside ocx. Any such failure reaches
                // the caller as the exception raised by the interop call.
                return ocx.AddressCapabilitiesTransferModes;
            }
        }

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(84)]
        public virtual int AddressCapabilitiesParkModes
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AddressCapabilitiesParkModes", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AddressCapabilitiesParkModes;
            }
        }

        /// <summary>
        /// The forward-related capabilities span DispIds 85 to 89. Each is a separate call into the
        /// control, so reading all five means five round trips.
        /// </summary>
        [DispId(85)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual int AddressCapabilitiesForwardModes
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AddressCapabilitiesForwardModes", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AddressCapabilitiesForwardModes;
            }
        }

        /// <summary>
        /// This returns the control's figure for maximum forward entries. No upper or lower bound
        /// is applied here, so zero or a negative number reaches the caller unchanged.
        /// </summary>
        [Browsable(false)]
        [DispId(86)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int AddressCapabilitiesMaxForwardEntries
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AddressCapabilitiesMaxForwardEntries", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AddressCapabilitiesMaxForwardEntries;
            }
        }

        /// <summary>
        /// This is the specific-entries counterpart of the previous property. It is fetched
        /// independently, and the wrapper does not compare or relate the two values.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [DispId(87)]
        public virtual int AddressCapabilitiesMaxSpecificEntries
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AddressCapabilitiesMaxSpecificEntries", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AddressCapabilitiesMaxSpecificEntries;
            }
        }

        /// <summary>
        /// The minimum and maximum ring counts are separate properties. The wrapper does not check
        /// that the minimum is less than or equal to the maximum, so any check like that belongs to
        /// the caller and needs both values read.
        /// </summary>
        [DispId(88)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int AddressCapabilitiesMinFwdNumRings
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AddressCapabilitiesMinFwdNumRings", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AddressCapabilitiesMinFwdNumRings;
            }
        }

        /// <summary>
        /// This is the upper ring bound, DispId 89. It uses the same guard and pass-through as its
        /// minimum counterpart.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [DispId(89)]
        public virtual int AddressCapabilitiesMaxFwdNumRings
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AddressCapabilitiesMaxFwdNumRings", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AddressCapabilitiesMaxFwdNumRings;
            }
        }

        /// <summary>
        /// This is a features value returned as a single int, DispId 90. No flag enum is defined
        /// here, so callers test it against their own constants.
        /// </summary>
        [DispId(90)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual int AddressCapabilitiesFeatures
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AddressCapabilitiesFeatures", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AddressCapabilitiesFeatures;
            }
        }

        /// <summary>
        /// This is a timeout capability, returned as whatever number the control reports. No unit
        /// is stated or converted in this code.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(91)]
        public virtual int AddressCapabilitiesMaxNoAnswerTimeout
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AddressCapabilitiesMaxNoAnswerTimeout", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AddressCapabilitiesMaxNoAnswerTimeout;
            }
        }

        /// <summary>
        /// The Connected and Offering mode capabilities close the address-capability run at DispIds
        /// 92 and 93. Both are read-only ints.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(92)]
        [Browsable(false)]
        public virtual int AddressCapabilitiesConnectedModes
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AddressCapabilitiesConnectedModes", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AddressCapabilitiesConnectedModes;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(93)]
        [Browsable(false)]
        public virtual int AddressCapabilitiesOfferingModes
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AddressCapabilitiesOfferingModes", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AddressCapabilitiesOfferingModes;
            }
        }

        /// <summary>
        /// CallActive is the first read-write member. Both accessors share the null guard, and the
        /// setter reports ActiveXInvokeKind.PropertySet so a failed write can be told apart from a
        /// failed read.
        /// </summary>
        [DispId(94)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual bool CallActive
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallActive", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallActive;
            }
            // This setter works only when ocx is set. If ocx is null, nothing is stored for later,
            // so the assignment is lost together with the exception.
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallActive", ActiveXInvokeKind.PropertySet);
                }
                // Any effect of the assignment, such as starting or stopping something in the
                // control, happens inside ocx. This wrapper keeps no copy of the value.
                ocx.CallActive = value;
            }
        }

        /// <summary>
        /// This read-only int comes straight from the control, DispId 95.
        /// </summary>
        [DispId(95)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual int CallAddress
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallAddress", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallAddress;
            }
        }

        /// <summary>
        /// This bearer mode can be both read and written. The value is an unchecked int, so any
        /// number is handed to the control, and whether the control accepts it is up to the
        /// control.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(96)]
        public virtual int CallBearerMode
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallBearerMode", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallBearerMode;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallBearerMode", ActiveXInvokeKind.PropertySet);
                }
                ocx.CallBearerMode = value;
            }
        }

        /// <summary>
        /// The control already supplies this as a DateTime, and the wrapper applies no time-zone
        /// adjustment. It and the other timestamps (CallConnected, CallDisconnected, CallEnded) are
        /// read separately.
        /// </summary>
        [Browsable(false)]
        [DispId(97)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual DateTime CallBegan
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallBegan", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallBegan;
            }
        }

        /// <summary>
        /// This busy mode is read-only here. Unlike the bearer mode, it has no setter through the
        /// wrapper.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(98)]
        public virtual int CallBusyMode
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallBusyMode", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallBusyMode;
            }
        }

        /// <summary>
        /// Caller-ID data comes in three groups of five properties: Blocked, Flags, Name, Number
        /// and OutOfArea. They are Called at DispIds 99 to 103, Caller at 104 to 108, and Connected
        /// at 110 to 114.
        /// </summary>
        [DispId(99)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual bool CallCalledIDBlocked
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallCalledIDBlocked", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallCalledIDBlocked;
            }
        }

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(100)]
        public virtual int CallCalledIDFlags
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallCalledIDFlags", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallCalledIDFlags;
            }
        }

        /// <summary>
        /// This string is returned as given. The wrapper does not turn null into an empty string,
        /// so callers should handle both.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(101)]
        public virtual string CallCalledIDName
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallCalledIDName", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallCalledIDName;
            }
        }

        /// <summary>
        /// The number is a string, not a numeric type, so its content and format are entirely the
        /// control's.
        /// </summary>
        [Browsable(false)]
        [DispId(102)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string CallCalledIDNumber
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallCalledIDNumber", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallCalledIDNumber;
            }
        }

        [DispId(103)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual bool CallCalledIDOutOfArea
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallCalledIDOutOfArea", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallCalledIDOutOfArea;
            }
        }

        /// <summary>
        /// This starts the Caller group, with the same shape as the Called group above. Reading a
        /// whole group means five separate calls into the control.
        /// </summary>
        [Browsable(false)]
        [DispId(104)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool CallCallerIDBlocked
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallCallerIDBlocked", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallCallerIDBlocked;
            }
        }

        [Browsable(false)]
        [DispId(105)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int CallCallerIDFlags
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallCallerIDFlags", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallCallerIDFlags;
            }
        }

        /// <summary>
        /// No trimming or formatting is done on this name. The control's text reaches the caller as
        /// is.
        /// </summary>
        [Browsable(false)]
        [DispId(106)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string CallCallerIDName
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallCallerIDName", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallCallerIDName;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(107)]
        [Browsable(false)]
        public virtual string CallCallerIDNumber
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallCallerIDNumber", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallCallerIDNumber;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [DispId(108)]
        public virtual bool CallCallerIDOutOfArea
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallCallerIDOutOfArea", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallCallerIDOutOfArea;
            }
        }

        /// <summary>
        /// CallConnected, DispId 109, sits between the Caller and Connected ID groups. It is a
        /// DateTime, not part of either ID group.
        /// </summary>
        [Browsable(false)]
        [DispId(109)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual DateTime CallConnected
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallConnected", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallConnected;
            }
        }

        /// <summary>
        /// This starts the Connected ID group at DispId 110. These five read-only properties mirror
        /// the Called and Caller sets.
        /// </summary>
        [Browsable(false)]
        [DispId(110)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool CallConnectedIDBlocked
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallConnectedIDBlocked", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallConnectedIDBlocked;
            }
        }

        [DispId(111)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual int CallConnectedIDFlags
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallConnectedIDFlags", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallConnectedIDFlags;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(112)]
        [Browsable(false)]
        public virtual string CallConnectedIDName
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallConnectedIDName", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallConnectedIDName;
            }
        }

        /// <summary>
        /// Like the other ID numbers, this is a pass-through string with no validation.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(113)]
        public virtual string CallConnectedIDNumber
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallConnectedIDNumber", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallConnectedIDNumber;
            }
        }

        [DispId(114)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual bool CallConnectedIDOutOfArea
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallConnectedIDOutOfArea", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallConnectedIDOutOfArea;
            }
        }

        /// <summary>
        /// This count is read-only and reported by the control. No collection in this class is
        /// sized from it.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(115)]
        public virtual int CallCount
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallCount", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallCount;
            }
        }

        /// <summary>
        /// This is a dial-tone mode int, read-only, passed through without interpretation.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(116)]
        [Browsable(false)]
        public virtual int CallDialToneMode
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallDialToneMode", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallDialToneMode;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(117)]
        [Browsable(false)]
        public virtual DateTime CallDisconnected
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallDisconnected", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallDisconnected;
            }
        }

        /// <summary>
        /// This is the disconnect mode as an int. The wrapper does not map it to an enum or a
        /// message.
        /// </summary>
        [DispId(118)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual int CallDisconnectMode
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallDisconnectMode", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallDisconnectMode;
            }
        }

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(119)]
        public virtual DateTime CallEnded
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallEnded", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallEnded;
            }
        }

        /// <summary>
        /// This starts the gather-digits properties at DispIds 120 to 123, all read-write. This one
        /// keeps Browsable(false), while the next three drop it.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(120)]
        public virtual bool CallGatherDigitsActive
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallGatherDigitsActive", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallGatherDigitsActive;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallGatherDigitsActive", ActiveXInvokeKind.PropertySet);
                }
                // The flag is written straight to the control. The other gather-digits settings
                // are separate properties, and no rule here makes them be assigned before or after
                // this one.
                ocx.CallGatherDigitsActive = value;
            }
        }

        /// <summary>
        /// There is no Browsable(false) here, so Browsable keeps its default of true and the
        /// property shows in the property grid. DesignerSerializationVisibility.Hidden still stops
        /// a value entered there from being written into generated code.
        /// </summary>
        [DispId(121)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int CallGatherDigitsCount
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallGatherDigitsCount", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallGatherDigitsCount;
            }
            // The setter does not check for zero or negative counts. The value goes to the control
            // unchanged.
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallGatherDigitsCount", ActiveXInvokeKind.PropertySet);
                }
                ocx.CallGatherDigitsCount = value;
            }
        }

        /// <summary>
        /// This terminator setting is a string and is visible in the property grid like its two
        /// neighbours. A null or empty value is passed to the control without being checked.
        /// </summary>
        [DispId(122)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string CallGatherDigitsTerminate
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallGatherDigitsTerminate", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallGatherDigitsTerminate;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallGatherDigitsTerminate", ActiveXInvokeKind.PropertySet);
                }
                // This assigns straight through to the control. The string is not checked against
                // any allowed set of characters.
                ocx.CallGatherDigitsTerminate = value;
            }
        }

        /// <summary>
        /// The timeout is an int with no unit conversion in the wrapper. A value entered here
        /// reaches ocx exactly as typed, including zero.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(123)]
        public virtual int CallGatherDigitsTimeOut
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallGatherDigitsTimeOut", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallGatherDigitsTimeOut;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallGatherDigitsTimeOut", ActiveXInvokeKind.PropertySet);
                }
                ocx.CallGatherDigitsTimeOut = value;
            }
        }

        /// <summary>
        /// This handle is readable and writable. The wrapper treats it as an opaque int and does
        /// nothing beyond forwarding it.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(124)]
        public virtual int CallHandle
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallHandle", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallHandle;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallHandle", ActiveXInvokeKind.PropertySet);
                }
                ocx.CallHandle = value;
            }
        }

        /// <summary>
        /// This ID is read-only and comes from the control, DispId 125.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(125)]
        [Browsable(false)]
        public virtual int CallID
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallID", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallID;
            }
        }

        /// <summary>
        /// This returns the StdVCL.IStrings interface reference obtained from ocx, without wrapping
        /// or enumerating it. Using the list requires the StdVCL interop types.
        /// </summary>
        [DispId(126)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual StdVCL.IStrings CallList
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallList", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallList;
            }
        }

        /// <summary>
        /// This is a read-write media mode int. The getter and setter each guard separately, so a
        /// write followed by a read makes two independent calls into the control.
        /// </summary>
        [DispId(127)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual int CallMediaMode
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallMediaMode", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallMediaMode;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallMediaMode", ActiveXInvokeKind.PropertySet);
                }
                ocx.CallMediaMode = value;
            }
        }

        /// <summary>
        /// This is the last property in the file, DispId 128, and it is read-only. It follows the
        /// same null guard and pass-through as every other member here.
        /// </summary>
        [Browsable(false)]
        [DispId(128)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int CallMonitors
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("CallMonitors", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CallMonitors;
            }
        }
    }
}
