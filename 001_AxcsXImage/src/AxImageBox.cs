/*
 * Wraps a native ActiveX image control in a Windows Forms AxHost so .NET code can read and write
 * its settings as ordinary properties. The base constructor is given the class id used to create
 * the COM object, and the about box is hooked up at construction. Each property reads or writes
 * the same-named member on the `ocx` interface, converting fonts and colours between .NET and OLE
 * forms on the way. Most properties throw when `ocx` is null; `Enabled` instead falls back to the
 * inherited Control state. Designer serialization is hidden on every property, so form code
 * generated by the designer never writes these values.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.Drawing;

namespace AxcsXImage
{
	/// <summary>
	/// Represents the runtime instance of the ActiveX control.
	/// </summary>
	[ClsidAttribute("{62e57fc5-1ccd-11d7-8344-00c1261173f0}")]
	[DesignTimeVisibleAttribute(true)]
	[DefaultEvent("OnMouseMove")]
	public partial class AxImageBox : AxHost
	{
		/// <summary>
		/// Typed interface to the native control; every property below reads or writes through it,
		/// and its being null is the test for whether the control can be used yet.
		/// </summary>
		private csXImage.IImageBox ocx = null;

		private AxImageBoxEventMulticaster eventMulticaster = null;
		/// <summary>
		/// Holds a connection-point link from AxHost; calling its Disconnect ends the link to the
		/// native control's event source.
		/// </summary>
		private AxHost.ConnectionPointCookie cookie;
		/// <summary>
		/// The three mouse events use their own delegate types, while every other event field below
		/// is a plain EventHandler.
		/// </summary>
		private IImageBoxEvents_OnMouseMoveEventHandler OnMouseMoveEvent;
		private IImageBoxEvents_OnMouseUpEventHandler OnMouseUpEvent;
		private IImageBoxEvents_OnMouseDownEventHandler OnMouseDownEvent;
		private EventHandler ResetEvent;
		private EventHandler ClickEvent;
		private EventHandler DblClickEvent;
		private EventHandler ScrollEvent;
		private EventHandler AcquireEvent;
		private EventHandler AcquireCancelEvent;
		private EventHandler AcquireFinishEvent;
		private EventHandler DragDropEvent;
		private EventHandler StartDragDropEvent;
		private EventHandler FontChangedEvent;
		private EventHandler CursorChangedEvent;
		private EventHandler EnabledChangedEvent;
		private EventHandler PaletteNeededEvent;
		private EventHandler ChangeEvent;

		/// <summary>
		/// Creates a new instance of AxImageBox class.
		/// </summary>
		public AxImageBox() : base("62e57fc5-1ccd-11d7-8344-00c1261173f0")
		{
			// Registers AboutBox with AxHost so the host's about-box request for this control is
			// routed to that method.
			SetAboutBoxDelegate(new AxHost.AboutBoxDelegate(AboutBox));
		}

		#region PropertyNames

		/// <summary>
		/// The negative DispId is the standard font id, so OLE hosts treat this property as the
		/// control's font even though the .NET name is TextFont.
		/// </summary>
		[DispId(/*CTLPROP_DISPID_FONT*/-512)]
		[ComAliasName("stdole.IFontDisp")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Drawing.Font TextFont
		{
			get
			{
				// Every property here except Enabled checks ocx first and throws
				// InvalidActiveXStateException naming the property and whether it was a get or a
				// set. A caller using the control before the COM object exists therefore gets that
				// error, not a NullReferenceException.
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("TextFont", AxHost.ActiveXInvokeKind.PropertyGet);
				// GetFontFromIFont turns the COM font object returned by the control into a
				// System.Drawing.Font; a new Font object is built from the native one on each
				// read.
				return AxHost.GetFontFromIFont(ocx.get_TextFont());
			}
			set
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("TextFont", AxHost.ActiveXInvokeKind.PropertySet);
				// GetIFontFromFont builds an OLE font from the .NET Font; the cast to IFontDisp is
				// needed because let_TextFont takes that interface, and it throws
				// InvalidCastException if the returned object does not implement it.
				stdole.IFontDisp native = (stdole.IFontDisp)AxHost.GetIFontFromFont(value);
				ocx.let_TextFont(native);
			}
		}

		/// <summary>
		/// Browsable(false) keeps this out of the property grid, and Hidden keeps it out of
		/// designer-generated code, so it can only be set from code at run time.
		/// </summary>
		[Browsable( false )]
		[DispId(33)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual csXImage.TxColorFormat ColorFormat
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("ColorFormat", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ColorFormat;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("ColorFormat", AxHost.ActiveXInvokeKind.PropertySet);
				// A value outside the defined members is passed on to the native control unchecked.
				ocx.ColorFormat = value;
			}
		}

		/// <summary>
		/// Read-only: there is no setter, so the width can only change through the native control
		/// itself.
		/// </summary>
		[DispId(34)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual int ImageWidth
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("ImageWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ImageWidth;
			}
		}

		/// <summary>
		/// Read-only counterpart of ImageWidth, fetched from the control on every access rather
		/// than cached.
		/// </summary>
		[DispId(35)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual int ImageHeight
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("ImageHeight", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ImageHeight;
			}
		}

		/// <summary>
		/// Read-only flag reported by the native control; the wrapper does not track it itself.
		/// </summary>
		[DispId(36)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual bool ImageLoaded
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("ImageLoaded", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ImageLoaded;
			}
		}

		/// <summary>
		/// MergeTransparent, MergeTransparentColor, MergeTransparency, MergeStyle, MergeLeft,
		/// MergeTop and MergeReverse are plain settings held by the native control; nothing here
		/// ties them together or checks them.
		/// </summary>
		[DispId(37)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual bool MergeTransparent
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("MergeTransparent", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.MergeTransparent;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("MergeTransparent", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.MergeTransparent = value;
			}
		}

		/// <summary>
		/// ComAliasName marks the underlying type as a 32-bit OLE colour; the accessors translate
		/// between that and System.Drawing.Color.
		/// </summary>
		[DispId(38)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("System.UInt32")]
		public virtual Color MergeTransparentColor
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("MergeTransparentColor", AxHost.ActiveXInvokeKind.PropertyGet);
				// GetColorFromOleColor maps the OLE value back to a Color; for example 0x000000FF,
				// with red in the low byte, comes back as red.
				return AxHost.GetColorFromOleColor(ocx.MergeTransparentColor);
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("MergeTransparentColor", AxHost.ActiveXInvokeKind.PropertySet);
				// GetOleColorFromColor packs the Color into OLE form, so Color.Red is sent as
				// 0x000000FF, with blue in the high of the three colour bytes.
				ocx.MergeTransparentColor = AxHost.GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// A double goes straight to the native control; no range is enforced on this side, so
		/// limits are whatever the control accepts.
		/// </summary>
		[DispId(39)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual double MergeTransparency
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("MergeTransparency", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.MergeTransparency;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("MergeTransparency", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.MergeTransparency = value;
			}
		}

		[DispId(40)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual csXImage.TxWMStyle MergeStyle
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("MergeStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.MergeStyle;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("MergeStyle", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.MergeStyle = value;
			}
		}

		/// <summary>
		/// Plain integer offsets forwarded as given; negative values are not rejected here.
		/// </summary>
		[DispId(41)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual int MergeLeft
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("MergeLeft", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.MergeLeft;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("MergeLeft", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.MergeLeft = value;
			}
		}

		[DispId(42)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual int MergeTop
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("MergeTop", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.MergeTop;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("MergeTop", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.MergeTop = value;
			}
		}

		/// <summary>
		/// Declared as short to match the native property type; a value is passed through with no
		/// clamping, so any limit is the native control's.
		/// </summary>
		[DispId(43)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual short JPEGQuality
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("JPEGQuality", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.JPEGQuality;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("JPEGQuality", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.JPEGQuality = value;
			}
		}

		/// <summary>
		/// XPelsPerMeter, YPelsPerMeter, XDPI and YDPI are four separate native properties; the
		/// wrapper does no conversion between meters and inches.
		/// </summary>
		[Browsable( false )]
		[DispId(44)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual int XPelsPerMeter
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("XPelsPerMeter", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.XPelsPerMeter;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("XPelsPerMeter", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.XPelsPerMeter = value;
			}
		}

		[DispId(45)]
		[Browsable( false )]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual int YPelsPerMeter
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("YPelsPerMeter", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.YPelsPerMeter;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("YPelsPerMeter", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.YPelsPerMeter = value;
			}
		}

		/// <summary>
		/// Forwards the integer as given; any link to XPelsPerMeter is kept, if at all, inside the
		/// native control.
		/// </summary>
		[Browsable( false )]
		[DispId(46)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual int XDPI
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("XDPI", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.XDPI;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("XDPI", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.XDPI = value;
			}
		}

		[Browsable( false )]
		[DispId(47)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual int YDPI
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("YDPI", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.YDPI;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("YDPI", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.YDPI = value;
			}
		}

		/// <summary>
		/// Converted with the same OLE colour translation as MergeTransparentColor, so a system
		/// colour such as SystemColors.Control is sent as an OLE system-colour index rather than
		/// RGB.
		/// </summary>
		[DispId(48)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("System.UInt32")]
		public virtual Color PenColor
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("PenColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return AxHost.GetColorFromOleColor(ocx.PenColor);
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("PenColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.PenColor = AxHost.GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// Enum values from the csXImage interop types pass through unchanged in both directions.
		/// </summary>
		[DispId(49)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual csXImage.TxPenMode PenMode
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("PenMode", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.PenMode;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("PenMode", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.PenMode = value;
			}
		}

		[DispId(50)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual int PenWidth
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("PenWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.PenWidth;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("PenWidth", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.PenWidth = value;
			}
		}

		[DispId(51)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual csXImage.TxPenStyle PenStyle
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("PenStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.PenStyle;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("PenStyle", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.PenStyle = value;
			}
		}

		/// <summary>
		/// Same Color-to-OLE conversion as PenColor, applied to the fill colour.
		/// </summary>
		[DispId(52)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("System.UInt32")]
		public virtual Color BrushColor
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("BrushColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return AxHost.GetColorFromOleColor(ocx.BrushColor);
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("BrushColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.BrushColor = AxHost.GetOleColorFromColor(value);
			}
		}

		[DispId(53)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual csXImage.TxBrushStyle BrushStyle
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("BrushStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.BrushStyle;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("BrushStyle", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.BrushStyle = value;
			}
		}

		/// <summary>
		/// Hidden from the grid; holds the native control's own background colour, separate from
		/// Control.BackColor, which is not touched here.
		/// </summary>
		[Browsable( false )]
		[DispId(54)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("System.UInt32")]
		public virtual Color BGColor
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("BGColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return AxHost.GetColorFromOleColor(ocx.BGColor);
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("BGColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.BGColor = AxHost.GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// Hidden from the grid; forwarded to the native flag and independent of any .NET
		/// transparency support on Control.
		/// </summary>
		[Browsable( false )]
		[DispId(55)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual bool Transparent
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("Transparent", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Transparent;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("Transparent", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Transparent = value;
			}
		}

		[DispId(56)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual bool Resample
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("Resample", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Resample;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("Resample", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Resample = value;
			}
		}

		/// <summary>
		/// This public property hides the protected Control.DoubleBuffered. Code typed as
		/// AxImageBox reaches the native flag, while code going through the Control base still uses
		/// the inherited one.
		/// </summary>
		[Browsable( false )]
		[DispId(58)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual bool DoubleBuffered
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("DoubleBuffered", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.DoubleBuffered;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("DoubleBuffered", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.DoubleBuffered = value;
			}
		}

		/// <summary>
		/// Read-only and hidden from the property grid; the value comes only from the native
		/// control.
		/// </summary>
		[Browsable( false )]
		[DispId(59)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual bool AlignDisabled
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("AlignDisabled", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.AlignDisabled;
			}
		}
		
		/// <summary>
		/// Read-only count supplied by the native control.
		/// </summary>
		[Browsable( false )]
		[DispId(60)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual int VisibleDockClientCount
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("VisibleDockClientCount", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.VisibleDockClientCount;
			}
		}

		/// <summary>
		/// Overrides Control.Enabled so .NET and native enabled states are kept together instead of
		/// being two separate flags.
		/// </summary>
		[DispId(/*CTLPROP_DISPID_ENABLED*/-514)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool Enabled
		{
			get
			{
				// The native value is read only when ocx exists and AxHost's PropsValid reports
				// its properties usable; otherwise the Control value is returned, so this getter
				// never throws.
				if (ocx != null && PropsValid())
                {
					return ocx.Enabled;
                }
                else
				{
					return base.Enabled;
				}
			}
			set
			{
				// The base is set first and always, so the .NET state is correct even with no
				// native control; the native control is updated only when ocx is present, and a
				// later native value is not pushed back into base.
				base.Enabled = value;
				if (ocx != null)
					ocx.Enabled = value;
			}
		}

		/// <summary>
		/// Named CtlVisible because Control already has a Visible property with different
		/// behaviour; this one reads and writes only the native control's visibility.
		/// </summary>
		[Browsable( false )]
		[DispId(69)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual bool CtlVisible
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Visible;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Visible = value;
			}
		}

		/// <summary>
		/// Named CtlCursor to avoid clashing with Control.Cursor; it carries the native control's
		/// short cursor value, not a System.Windows.Forms.Cursor.
		/// </summary>
		[DispId(70)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual short CtlCursor
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("CtlCursor", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Cursor;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("CtlCursor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Cursor = value;
			}
		}

		/// <summary>
		/// HelpType and HelpKeyword are stored by the native control; the wrapper does not act on
		/// them.
		/// </summary>
		[DispId(71)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual csXImage.TxHelpType HelpType
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("HelpType", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.HelpType;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("HelpType", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.HelpType = value;
			}
		}
		
		[DispId(72)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual string HelpKeyword
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("HelpKeyword", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.HelpKeyword;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("HelpKeyword", AxHost.ActiveXInvokeKind.PropertySet);
				// The string is forwarded as is, including null or empty values; no trimming or
				// checking happens here.
				ocx.HelpKeyword = value;
			}
		}
		
		/// <summary>
		/// Dispatch ids do not follow declaration order (this is 65 after 72); each must match the
		/// id the native control uses for that property.
		/// </summary>
		[DispId(65)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual bool TextTransparent
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("TextTransparent", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.TextTransparent;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("TextTransparent", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.TextTransparent = value;
			}
		}

		/// <summary>
		/// Forwarded as a float with no normalisation, so an angle such as 450 reaches the native
		/// control unchanged.
		/// </summary>
		[DispId(73)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual float TextAngle
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("TextAngle", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.TextAngle;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("TextAngle", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.TextAngle = value;
			}
		}

		/// <summary>
		/// Exposes the native bitmap handle as a raw int; no Bitmap or Image object is created, and
		/// the value is passed through in both directions.
		/// </summary>
		[DispId(57)]
		[Browsable( false )]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual int BMPHandle
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("BMPHandle", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.BMPHandle;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("BMPHandle", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.BMPHandle = value;
			}
		}
		
		/// <summary>
		/// Fill style enum forwarded unchanged; it is kept together with FloodFillColor only by the
		/// native control.
		/// </summary>
		[DispId(66)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual csXImage.TxFloodFillStyle FloodFillStyle
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("FloodFillStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.FloodFillStyle;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("FloodFillStyle", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.FloodFillStyle = value;
			}
		}
		
		/// <summary>
		/// Uses the same OLE colour translation as the other colour properties; Color.Transparent's
		/// alpha is lost because OLE colours carry no alpha channel.
		/// </summary>
		[DispId(75)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("System.UInt32")]
		public virtual Color FloodFillColor
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("FloodFillColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return AxHost.GetColorFromOleColor(ocx.FloodFillColor);
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("FloodFillColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.FloodFillColor = AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Uses DispId 2, far below the other merge settings, which again reflects the native
		/// control's own numbering.
		/// </summary>
		[DispId(2)]
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
		public virtual bool MergeReverse
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("MergeReverse", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.MergeReverse;
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException("MergeReverse", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.MergeReverse = value;
			}
		}

		#endregion PropertyNames
	}
}
