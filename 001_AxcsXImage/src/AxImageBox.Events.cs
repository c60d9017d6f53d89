/*
 * Wraps a csXImage ActiveX image control as a Windows Forms AxHost so .NET code can reach its
 * properties, methods and events. Every property accessor and method first checks the ocx field
 * and throws AxHost.InvalidActiveXStateException while it is null, then passes the call and its
 * arguments straight to ocx and returns its result unchanged. None of these members keeps its own
 * state or cache, so each read goes to the control again. The events at the end keep no logic
 * either: their add and remove accessors attach handlers to, or detach them from, delegate fields
 * such as OnMouseMoveEvent and ClickEvent.
 */
namespace AxcsXImage
{
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using csXImage;

public partial class AxImageBox : AxHost
{
  /// <summary>
  /// Browsable(false) keeps the property out of the designer's property grid,
  /// DesignerSerializationVisibility.Hidden stops the designer from writing its value into
  /// generated form code, and DispId gives the COM dispatch identifier the property is reached by.
  /// </summary>
  [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(434)]
  public virtual string DragDropFileName
  {
    get
    {
        // While ocx is null there is no interface to call, so the accessor throws instead of
        // returning a default such as null or zero; the exception carries the member name and the
        // kind of access that failed.
        if (ocx == null)
        {
            throw new AxHost.InvalidActiveXStateException("DragDropFileName", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        // The value is read from the control on every access and is not stored here, so two reads
        // can differ if the control changes in between.
        return ocx.DragDropFileName;
    }
  }

		[DispId(436), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string FTPError
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FTPError", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.FTPError;
			}
		}

		/// <summary>
		/// Unlike most properties here, this one has no Browsable(false), so it is listed in the
		/// property grid; because its serialization is hidden, any value set there is not written
		/// into the form's code and must be set at run time.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(439)]
		public virtual int FFO_Rating
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FFO_Rating", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.FFO_Rating;
			}
			// The setter passes the value through with no range check, so any limits on the rating
			// are applied, if at all, by the control itself.
			set
			{
				if (this.ocx == null)
				{
					// PropertySet rather than PropertyGet lets the exception tell a failed write
					// apart from a failed read of the same property.
					throw new AxHost.InvalidActiveXStateException("FFO_Rating", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.FFO_Rating = value;
			}
		}

		/// <summary>
		/// Also visible in the property grid but not serialized, like FFO_Rating.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(440)]
		public virtual int FFO_RatingPercent
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FFO_RatingPercent", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.FFO_RatingPercent;
			}
			set
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FFO_RatingPercent", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.FFO_RatingPercent = value;
			}
		}

		/// <summary>
		/// Only a getter exists, so assigning to OriginalFormat does not compile.
		/// </summary>
		[Browsable(false), DispId(441), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TxGraphicsFormat OriginalFormat
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("OriginalFormat", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.OriginalFormat;
			}
		}

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(445)]
		public virtual string Version
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Version", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Version;
			}
		}

		/// <summary>
		/// Read-write and shown in the property grid, but like the other hidden-serialization
		/// properties it keeps no designer-set value between sessions.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(446)]
		public virtual bool TwainUseNewDSM
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TwainUseNewDSM", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.TwainUseNewDSM;
			}
			set
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TwainUseNewDSM", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.TwainUseNewDSM = value;
			}
		}

		[Browsable(false), DispId(447), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool TwainDSM2x
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TwainDSM2x", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.TwainDSM2x;
			}
		}

		[Browsable(false), DispId(448), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool TwainDevice2x
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TwainDevice2x", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.TwainDevice2x;
			}
		}

		[Browsable(false), DispId(449), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string TwainDeviceVersion
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TwainDeviceVersion", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.TwainDeviceVersion;
			}
		}

		[DispId(450), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public virtual string TwainDSMPath
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TwainDSMPath", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.TwainDSMPath;
			}
		}

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(451)]
		public virtual string TwainMICRString
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TwainMICRString", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.TwainMICRString;
			}
		}

		/// <summary>
		/// Another property left visible in the property grid, with the same read-write
		/// pass-through as TwainUseNewDSM.
		/// </summary>
		[DispId(452), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int TwainDefaultDevice
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TwainDefaultDevice", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.TwainDefaultDevice;
			}
			set
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TwainDefaultDevice", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.TwainDefaultDevice = value;
			}
		}

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(453)]
		public virtual int TwainResCount
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TwainResCount", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.TwainResCount;
			}
		}

		[DispId(455), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public virtual int TwainCallbackMode
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TwainCallbackMode", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.TwainCallbackMode;
			}
			set
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TwainCallbackMode", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.TwainCallbackMode = value;
			}
		}

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(457)]
		public virtual bool KeepExifThumbnail
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("KeepExifThumbnail", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.KeepExifThumbnail;
			}
			set
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("KeepExifThumbnail", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.KeepExifThumbnail = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(463), Browsable(false)]
		public virtual int AlphaHDC
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("AlphaHDC", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.AlphaHDC;
			}
			set
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("AlphaHDC", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.AlphaHDC = value;
			}
		}

		[Browsable(false), DispId(464), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool FTPPassiveMode
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FTPPassiveMode", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.FTPPassiveMode;
			}
			set
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FTPPassiveMode", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.FTPPassiveMode = value;
			}
		}

		[Browsable(false), DispId(467), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string ExifUserComment
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ExifUserComment", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ExifUserComment;
			}
			set
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ExifUserComment", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ExifUserComment = value;
			}
		}

		/// <summary>
		/// Read-only and without Browsable(false), so the grid can list it but cannot edit it.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(474)]
		public virtual int PDFImageCount
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PDFImageCount", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.PDFImageCount;
			}
		}

		[Browsable(false), DispId(477), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool UseAuthenticationDialog
		{
			get
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("UseAuthenticationDialog", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.UseAuthenticationDialog;
			}
			set
			{
				if (this.ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("UseAuthenticationDialog", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.UseAuthenticationDialog = value;
			}
		}

		/// <summary>
		/// Indexed values are exposed as get_/set_ methods rather than C# properties, and the index
		/// is passed on unchecked.
		/// </summary>
		public virtual double get_TwainResAllowedValue(int index)
		{
			if (this.ocx == null)
			{
				// Methods report MethodInvoke as their access kind, so exceptions from them can be
				// told apart from exceptions from property accessors.
				throw new AxHost.InvalidActiveXStateException("get_TwainResAllowedValue", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The control's value is cast to float before it is widened back to double on return,
			// so the caller gets single precision. For example, 300 comes back exactly, but 0.1
			// comes back as about 0.100000001490116.
			return (float)this.ocx.get_TwainResAllowedValue(index);
		}

		public virtual void UnloadTwainDevice()
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("UnloadTwainDevice", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.UnloadTwainDevice();
		}

		/// <summary>
		/// The input is typed as object and forwarded as is, so which runtime types are accepted is
		/// decided by the control.
		/// </summary>
		public virtual int ImageCountBinary2(object oleInput)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ImageCountBinary2", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.ImageCountBinary2(oleInput);
		}

		public virtual void NewAlpha(int value)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("NewAlpha", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.NewAlpha(value);
		}

		public virtual void SaveAlphaAsBMP(string fileName)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SaveAlphaAsBMP", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.SaveAlphaAsBMP(fileName);
		}

		public virtual void LoadAlphaAsBMP(string fileName)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("LoadAlphaAsBMP", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.LoadAlphaAsBMP(fileName);
		}

		/// <summary>
		/// Pixel access is split into get_AlphaPixel and set_AlphaPixel instead of one indexed
		/// property; coordinates are not bounds-checked here.
		/// </summary>
		public virtual int get_AlphaPixel(int x, int y)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_AlphaPixel", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.get_AlphaPixel(x, y);
		}

		/// <summary>
		/// The value is written through in a single call, and nothing here reads it back or checks
		/// it.
		/// </summary>
		public virtual void set_AlphaPixel(int x, int y, int value)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_AlphaPixel", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.set_AlphaPixel(x, y, value);
		}

		public virtual void AlphaText(int x, int y, string textString)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AlphaText", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.AlphaText(x, y, textString);
		}

		/// <summary>
		/// The color is a uint and is passed unchanged with the three deltas, so how its bytes map
		/// to channels is up to the control.
		/// </summary>
		public virtual void CombineColors(uint color, int deltaRed, int deltaGreen, int deltaBlue)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("CombineColors", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.CombineColors(color, deltaRed, deltaGreen, deltaBlue);
		}

		public virtual void ClearMetaData()
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ClearMetaData", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.ClearMetaData();
		}

		public virtual string RealToRational(double value)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("RealToRational", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.RealToRational(value);
		}

		/// <summary>
		/// Pairs with ReadBase64: the string returned here is the form ReadBase64 takes back, and
		/// the chosen format is passed straight to the control.
		/// </summary>
		public virtual string WriteBase64(TxGraphicsFormat format)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("WriteBase64", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.WriteBase64(format);
		}

		public virtual void ReadBase64(string base64Input)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ReadBase64", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.ReadBase64(base64Input);
		}

		/// <summary>
		/// OpenPDF, LoadPDFImage, OpenPDFDialog, OpenPDFFromURL and ClosePDF are forwarded
		/// independently; nothing in this wrapper enforces an order between opening, loading and
		/// closing.
		/// </summary>
		public virtual void OpenPDF(string fileName)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("OpenPDF", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.OpenPDF(fileName);
		}

		public virtual void ClosePDF()
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ClosePDF", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.ClosePDF();
		}

		/// <summary>
		/// The index is forwarded with no check against PDFImageCount.
		/// </summary>
		public virtual void LoadPDFImage(int index)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("LoadPDFImage", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.LoadPDFImage(index);
		}

		/// <summary>
		/// The control's boolean result is returned unchanged.
		/// </summary>
		public virtual bool OpenPDFDialog()
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("OpenPDFDialog", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.OpenPDFDialog();
		}

		public virtual void OpenPDFFromURL(string url)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("OpenPDFFromURL", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.OpenPDFFromURL(url);
		}

		public virtual void ColorReplace(uint oldColor, uint newColor)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ColorReplace", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.ColorReplace(oldColor, newColor);
		}

		/// <summary>
		/// Like the other get_ methods, this takes an index and forwards it unchecked.
		/// </summary>
		public virtual string get_FFO_Scene(int index)
		{
			if (this.ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_FFO_Scene", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.get_FFO_Scene(index);
		}

	/// <summary>
	/// new hides inherited members of the same name, such as Control's OnMouseMove method. Callers
	/// subscribe through these events, and handlers are stored in the matching delegate field.
	/// </summary>
	public new event IImageBoxEvents_OnMouseMoveEventHandler OnMouseMove
	{
		// Delegate += appends the handler, so a handler added twice is stored, and runs, twice.
		add { OnMouseMoveEvent += value; }
		// Delegate -= removes the last matching entry, and removing a handler that was never added
		// leaves the field unchanged.
		remove { OnMouseMoveEvent -= value; }
	}

	public new event IImageBoxEvents_OnMouseUpEventHandler OnMouseUp
	{
		add { OnMouseUpEvent += value; }
		remove { OnMouseUpEvent -= value; }
	}

	public new event IImageBoxEvents_OnMouseDownEventHandler OnMouseDown
	{
		add { OnMouseDownEvent += value; }
		remove { OnMouseDownEvent -= value; }
	}

	/// <summary>
	/// Click-type and acquisition events use the plain EventHandler signature, while the mouse
	/// events use interop delegate types that carry their own arguments.
	/// </summary>
	public new event EventHandler OnClick
	{
		// The event is named OnClick, but the field it forwards to is ClickEvent, without the On
		// prefix.
		add { ClickEvent += value; }
		remove { ClickEvent -= value; }
	}

	public new event EventHandler OnDblClick
	{
		// The same naming holds here: OnDblClick forwards to DblClickEvent.
		add { DblClickEvent += value; }
		remove { DblClickEvent -= value; }
	}

	public new event EventHandler OnScroll
	{
		add { ScrollEvent += value; }
		remove { ScrollEvent -= value; }
	}

	/// <summary>
	/// OnAcquire, OnAcquireCancel and OnAcquireFinish each forward to their own field, so a handler
	/// has to be added to each one it should hear.
	/// </summary>
	public new event EventHandler OnAcquire
	{
		add { AcquireEvent += value; }
		remove { AcquireEvent -= value; }
	}

	public new event EventHandler OnAcquireCancel
	{
		add { AcquireCancelEvent += value; }
		remove { AcquireCancelEvent -= value; }
	}

	public new event EventHandler OnAcquireFinish
	{
		add { AcquireFinishEvent += value; }
		remove { AcquireFinishEvent -= value; }
	}

	/// <summary>
	/// OnDragDrop and OnStartDragDrop have separate fields; DragDropFileName is the property that
	/// can be read from a handler.
	/// </summary>
	public new event EventHandler OnDragDrop
	{
		add { DragDropEvent += value; }
		remove { DragDropEvent -= value; }
	}

	public new event EventHandler OnStartDragDrop
	{
		// OnStartDragDrop follows the same add and remove forwarding as the events above.
		add { StartDragDropEvent += value; }
		remove { StartDragDropEvent -= value; }
	}
}

} // namespace AxcsXImage
