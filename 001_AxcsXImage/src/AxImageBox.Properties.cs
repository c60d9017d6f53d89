/*
 * Exposes members of an ActiveX image control to Windows Forms code as properties of AxImageBox, a
 * subclass of AxHost, and disables warning CS1591 so these public members need no XML
 * documentation. Every accessor follows one pattern. It checks the ocx field and, when ocx is
 * null, throws AxHost.InvalidActiveXStateException naming the property and the kind of access;
 * otherwise it forwards to the same-named member of ocx. Only the two colour properties convert
 * values, between System.Drawing.Color and OLE colour numbers, and all other values pass through
 * unchanged. Nothing is cached, so every read goes to the control and every write is sent to it
 * immediately. Every property is hidden from designer serialization, and all but
 * KeepTwainInterfaceOpen are also hidden from the property grid.
 */
#pragma warning disable 1591

namespace AxcsXImage {
    using System;
    using System.ComponentModel;
    using System.Windows.Forms;
    using System.Drawing;
    using Microsoft.Win32;
    
    
    /// <summary>
    ///Wrapper class for the .NET Control, AxImageBox
    ///</summary>
    public partial class AxImageBox : AxHost {

        /// <summary>
        /// DispIdAttribute records 320 as the dispatch identifier of PrintPaperSource.
        /// Browsable(false) keeps it out of the property grid, and the Hidden serialization setting
        /// stops the designer writing it into InitializeComponent, so it can only be set from code
        /// at run time. The property is virtual, so a subclass may override it, for example to
        /// check a value before forwarding it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(320)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int PrintPaperSource {
            // A read while ocx is null fails with a typed exception rather than a
            // NullReferenceException, and the PropertyGet kind lets a handler tell a failed read
            // from a failed write.
            get {
                if ((ocx == null)) {
                    // The first argument is the name reported by the exception, so it must be kept
                    // equal to the property name if the property is renamed.
                    throw new AxHost.InvalidActiveXStateException("PrintPaperSource", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The int is returned exactly as the control reports it, and with no caching in
                // the wrapper two reads make two calls into the control.
                return ocx.PrintPaperSource;
            }
            // The null check comes before the assignment, so a write attempted while ocx is null
            // changes nothing and throws with the PropertySet kind.
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PrintPaperSource", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // No range check is made here, so whatever int the caller supplies, including zero
                // or a negative value, reaches the control, which alone decides whether it is
                // acceptable.
                ocx.PrintPaperSource = value;
            }
        }
        
        /// <summary>
        /// PDS_Title opens a run of seventeen string properties with consecutive dispatch
        /// identifiers 321 to 337. They are all built the same way: a null check, then a straight
        /// pass-through of the string in both directions, with no trimming, parsing or validation
        /// in the wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(321)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string PDS_Title {
            get {
                if ((ocx == null)) {
                    // These accessors spell out System.Windows.Forms.AxHost in full, while
                    // PrintPaperSource uses the short AxHost name; both resolve to the same
                    // exception type and access kinds.
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Title", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDS_Title;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Title", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The string is assigned as given, and the wrapper gives an empty string no
                // special treatment.
                ocx.PDS_Title = value;
            }
        }
        
        /// <summary>
        /// PDS_Printer lists DesignerSerializationVisibility before Browsable, the reverse of
        /// PDS_Title. Attribute order has no effect, and both attributes apply exactly as they do
        /// there.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(322)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual string PDS_Printer {
            // Each call goes straight to ocx, so the string returned is the control's value at the
            // moment of the read.
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Printer", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDS_Printer;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Printer", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PDS_Printer = value;
            }
        }
        
        /// <summary>
        /// PDS_Paper, identifier 323, follows the same string pass-through, and the wrapper does
        /// not check the value against any list.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(323)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual string PDS_Paper {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Paper", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDS_Paper;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Paper", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PDS_Paper = value;
            }
        }
        
        /// <summary>
        /// PDS_Orientation, identifier 324, is a free-form string here, and the wrapper does not
        /// restrict it to any set of values.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(324)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string PDS_Orientation {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Orientation", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDS_Orientation;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Orientation", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PDS_Orientation = value;
            }
        }
        
        /// <summary>
        /// PDS_Portrait (325) and PDS_Landscape (326) are separate settable strings. Each setter
        /// touches only its own member of ocx, so setting one does nothing to the other within the
        /// wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(325)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual string PDS_Portrait {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Portrait", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDS_Portrait;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Portrait", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PDS_Portrait = value;
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(326)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual string PDS_Landscape {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Landscape", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDS_Landscape;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Landscape", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PDS_Landscape = value;
            }
        }
        
        /// <summary>
        /// PDS_PaperDefault, identifier 327, keeps the same pattern. Renaming it means changing
        /// both exception name strings as well, since they are plain literals rather than nameof
        /// expressions.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(327)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual string PDS_PaperDefault {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_PaperDefault", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDS_PaperDefault;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_PaperDefault", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PDS_PaperDefault = value;
            }
        }
        
        /// <summary>
        /// PDS_Position (328) is another straight string pass-through, with its own null check in
        /// each accessor.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(328)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual string PDS_Position {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Position", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDS_Position;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Position", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PDS_Position = value;
            }
        }
        
        /// <summary>
        /// PDS_Left (329) and PDS_Top (330) are typed string, not numeric, so a caller holding a
        /// number must format it first, for example 2.5 as "2.5". No parsing or unit conversion
        /// happens in the wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(329)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual string PDS_Left {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Left", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDS_Left;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Left", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PDS_Left = value;
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(330)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual string PDS_Top {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Top", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDS_Top;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Top", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PDS_Top = value;
            }
        }
        
        /// <summary>
        /// PDS_Units (331) is likewise plain text. The wrapper neither interprets it nor applies it
        /// to PDS_Left or PDS_Top.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(331)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual string PDS_Units {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Units", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDS_Units;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Units", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PDS_Units = value;
            }
        }
        
        /// <summary>
        /// PDS_Copies (332) is a string, so a copy count of 3 is passed as "3", and the wrapper
        /// performs no conversion to or from int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(332)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual string PDS_Copies {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Copies", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDS_Copies;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Copies", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PDS_Copies = value;
            }
        }
        
        /// <summary>
        /// PDS_Scale (333) and PDS_Fit (334) follow the same text pass-through, so any numeric
        /// meaning is left to the caller and the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(333)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual string PDS_Scale {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Scale", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDS_Scale;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Scale", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PDS_Scale = value;
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(334)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual string PDS_Fit {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Fit", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDS_Fit;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Fit", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PDS_Fit = value;
            }
        }
        
        /// <summary>
        /// PDS_Centre (335) is read and written as a string, spelled as it stands, with the same
        /// guard in both accessors.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(335)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual string PDS_Centre {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Centre", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDS_Centre;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Centre", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PDS_Centre = value;
            }
        }
        
        /// <summary>
        /// PDS_Print (336) and PDS_Cancel (337) close the consecutive run. Like the others they are
        /// readable and writable strings, and setting them runs nothing in the wrapper beyond the
        /// assignment to ocx.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(336)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual string PDS_Print {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Print", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDS_Print;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Print", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PDS_Print = value;
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(337)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual string PDS_Cancel {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Cancel", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDS_Cancel;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDS_Cancel", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PDS_Cancel = value;
            }
        }
        
        /// <summary>
        /// KeepICCProfile, identifier 338, is a writable bool forwarded unchanged. It shares a name
        /// stem with the read-only HasICCProfile below, but the wrapper does not link the two.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(338)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual bool KeepICCProfile {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("KeepICCProfile", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.KeepICCProfile;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("KeepICCProfile", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.KeepICCProfile = value;
            }
        }
        
        /// <summary>
        /// HasICCProfile (339) has a getter only, so assigning it is a compile-time error, and its
        /// value can change only through the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(339)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual bool HasICCProfile {
            // Only the PropertyGet kind appears here because there is no setter to guard.
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HasICCProfile", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HasICCProfile;
            }
        }
        
        /// <summary>
        /// KeepTwainInterfaceOpen (341) is the only property in this set without Browsable(false),
        /// so it shows in the property grid. The Hidden serialization setting still keeps any value
        /// chosen there out of InitializeComponent.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(341)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool KeepTwainInterfaceOpen {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("KeepTwainInterfaceOpen", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.KeepTwainInterfaceOpen;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("KeepTwainInterfaceOpen", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.KeepTwainInterfaceOpen = value;
            }
        }
        
        /// <summary>
        /// TwainFileFormat (342) is typed as the csXImage.TxTwainFileFormat enum, and the value
        /// crosses unchanged. An integer cast to the enum that names no member therefore still
        /// reaches the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(342)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual csXImage.TxTwainFileFormat TwainFileFormat {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TwainFileFormat", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // A read returns whatever value the control holds, which need not be a defined
                // member of the enum; Enum.IsDefined tells the two apart if a switch must cover
                // every case.
                return ocx.TwainFileFormat;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TwainFileFormat", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TwainFileFormat = value;
            }
        }
        
        /// <summary>
        /// TwainFileTransferSupported (344) is read-only and fetched from the control on every
        /// read, with no caching in the wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(344)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool TwainFileTransferSupported {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TwainFileTransferSupported", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TwainFileTransferSupported;
            }
        }
        
        /// <summary>
        /// PostReturnFile (347) is a read-only string, so callers can inspect it but cannot set it
        /// through the wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(347)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual string PostReturnFile {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PostReturnFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PostReturnFile;
            }
        }
        
        /// <summary>
        /// AuthenticationType (348) uses the csXImage.TxAuthenticationType enum with the same
        /// unchecked pass-through in both directions as TwainFileFormat.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(348)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual csXImage.TxAuthenticationType AuthenticationType {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AuthenticationType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AuthenticationType;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AuthenticationType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AuthenticationType = value;
            }
        }
        
        /// <summary>
        /// PaletteSize (350) is a read-only int returned exactly as the control reports it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(350)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual int PaletteSize {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PaletteSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PaletteSize;
            }
        }
        
        /// <summary>
        /// HWnd (354) is read-only, and ComAliasName("System.Int32") records the COM-side alias for
        /// its type. The value comes back as a plain int from ocx and is separate from the Handle
        /// property the wrapper inherits from Control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(354)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.Int32")]
        public virtual int HWnd {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HWnd", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HWnd;
            }
        }
        
        /// <summary>
        /// BytesPerRow (356) is read-only and comes straight from the control; nothing in the
        /// wrapper derives or adjusts it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(356)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual int BytesPerRow {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BytesPerRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BytesPerRow;
            }
        }
        
        /// <summary>
        /// JPEGHigherSpeed (357) is a read/write bool with the standard null guard in both
        /// accessors.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(357)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual bool JPEGHigherSpeed {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("JPEGHigherSpeed", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.JPEGHigherSpeed;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("JPEGHigherSpeed", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.JPEGHigherSpeed = value;
            }
        }
        
        /// <summary>
        /// DespeckleTol (359) is an int passed both ways with no range check, so the control alone
        /// decides which values it accepts.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(359)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual int DespeckleTol {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DespeckleTol", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DespeckleTol;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DespeckleTol", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DespeckleTol = value;
            }
        }
        
        /// <summary>
        /// BackgroundColor (360) converts between System.Drawing.Color on the .NET side and an OLE
        /// colour on the COM side, which ComAliasName("System.UInt32") marks as an unsigned 32-bit
        /// number.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(360)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color BackgroundColor {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BackgroundColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetColorFromOleColor unpacks the OLE value, whose low byte is red, the next
                // green and the third blue, so 0x000000FF reads back as pure red with full alpha.
                return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.BackgroundColor);
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BackgroundColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GetOleColorFromColor packs the colour the same way, so Color.FromArgb(0, 128,
                // 255) is sent as 0x00FF8000. The alpha channel is not carried, so a
                // half-transparent colour reads back as opaque.
                ocx.BackgroundColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// TransparentColor (361) uses the same Color to OLE colour conversion as BackgroundColor
        /// in both accessors.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(361)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color TransparentColor {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransparentColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // A round trip loses only alpha: after writing Color.FromArgb(128, 10, 20, 30),
                // the colour read back has the same ToArgb() value as Color.FromArgb(255, 10, 20,
                // 30).
                return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.TransparentColor);
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransparentColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The null check runs first, so when ocx is null the exception is thrown before
                // any conversion takes place.
                ocx.TransparentColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// ExtraAlphaValue (362) is a plain int forwarded both ways. Unlike the colour properties
        /// it gets no conversion, and it is not checked against a byte range.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(362)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual int ExtraAlphaValue {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExtraAlphaValue", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ExtraAlphaValue;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExtraAlphaValue", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ExtraAlphaValue = value;
            }
        }
        
        /// <summary>
        /// HasAlpha (363) is read-only like HasICCProfile, so it reports the control's state and
        /// cannot be assigned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(363)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual bool HasAlpha {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HasAlpha", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HasAlpha;
            }
        }
        
        /// <summary>
        /// HasBackground (364), unlike HasAlpha, has a setter, so calling code can change it as
        /// well as read it. The wrapper does not touch BackgroundColor when it changes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(364)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual bool HasBackground {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HasBackground", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HasBackground;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HasBackground", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HasBackground = value;
            }
        }
        
        /// <summary>
        /// AlphaDisplayBackground (367) is a read/write bool passed through unchanged, with the
        /// usual null guard.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(367)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual bool AlphaDisplayBackground {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AlphaDisplayBackground", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AlphaDisplayBackground;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AlphaDisplayBackground", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AlphaDisplayBackground = value;
            }
        }
        
        /// <summary>
        /// TextTransparency (370) is an int forwarded without a range check, so any value,
        /// including a negative one, reaches the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(370)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual int TextTransparency {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextTransparency", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TextTransparency;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextTransparency", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TextTransparency = value;
            }
        }
        
        /// <summary>
        /// TextFontName (372) is a string passed through as given, and the wrapper does not check
        /// that a font of that name exists.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(372)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string TextFontName {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextFontName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TextFontName;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextFontName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TextFontName = value;
            }
        }
        
        /// <summary>
        /// TextFontSize (373) is an int, so fractional sizes cannot be expressed through this
        /// property, and the value is forwarded as given.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(373)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int TextFontSize {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextFontSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TextFontSize;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextFontSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // This is the last forwarded member. Like the others, it depends only on ocx being
                // non-null at the moment of the call.
                ocx.TextFontSize = value;
            }
        }
    }
}
