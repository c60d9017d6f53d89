/*
 * Connects a COM image control to Windows Forms in both directions. Outgoing calls go through
 * AxImageBox: each public method checks that the ocx interface is attached, throws
 * InvalidActiveXStateException if it is not, and otherwise forwards its arguments to the
 * same-named member on ocx. Incoming events go through AxImageBoxEventMulticaster, which
 * implements csXImage.IImageBoxEvents. Each callback packs its arguments into an event object and
 * calls the matching internal RaiseOn method on the owning AxImageBox, which invokes the
 * subscribed delegate, if any. AttachInterfaces fills ocx from GetOcx, and CreateSink hands that
 * same ocx to a ConnectionPointCookie, so events can only be connected once ocx is set. DetachSink
 * disconnects that cookie again.
 */
#pragma warning disable 1591

namespace AxcsXImage
{
    using System;
    using System.Drawing;
    using System.Windows.Forms;
    using System.Runtime.InteropServices;
    

    /// <summary>
    /// EventMulticaster for AxImageBox
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxImageBoxEventMulticaster : csXImage.IImageBoxEvents {
        
        /// <summary>
        /// The control whose RaiseOn methods receive each forwarded callback. It is set once in the
        /// constructor and never checked for null, so a multicaster built with a null parent throws
        /// NullReferenceException on its first event rather than at construction.
        /// </summary>
        private AxImageBox parent;
        
        /// <summary>
        /// Stores the owner only; it does no subscription itself. Connecting this object to the COM
        /// control is done by AxImageBox.CreateSink, which passes it to a ConnectionPointCookie.
        /// </summary>
        public AxImageBoxEventMulticaster(AxImageBox parent) {
            this.parent = parent;
        }
        
        /// <summary>
        /// Called by the COM control through IImageBoxEvents. It copies the three arguments into a
        /// new event object and passes parent, not this multicaster, as sender, so handlers see the
        /// AxImageBox. For example, a move to (10, 20) with shiftState 1 arrives at handlers as e.x
        /// = 10, e.y = 20, e.shiftState = 1, with no conversion of units or flags.
        /// </summary>
        public virtual void OnMouseMove(short shiftState, int x, int y) {
            parent.RaiseOnOnMouseMove(parent, new IImageBoxEvents_OnMouseMoveEvent(shiftState, x, y));
        }
        
        /// <summary>
        /// Same as OnMouseMove, but the button value also travels unchanged as a short into the
        /// event object's button field.
        /// </summary>
        public virtual void OnMouseUp(short button, short shiftState, int x, int y) {
            parent.RaiseOnOnMouseUp(parent, new IImageBoxEvents_OnMouseUpEvent(button, shiftState, x, y));
        }
        
        /// <summary>
        /// Mirrors OnMouseUp argument for argument. The event object type differs, so a handler for
        /// OnMouseDownEvent cannot be attached to OnMouseUpEvent even though the fields match.
        /// </summary>
        public virtual void OnMouseDown(short button, short shiftState, int x, int y) {
            parent.RaiseOnOnMouseDown(parent, new IImageBoxEvents_OnMouseDownEvent(button, shiftState, x, y));
        }
        
        /// <summary>
        /// Callbacks without arguments allocate a fresh System.EventArgs on each call, so no
        /// instance is shared between two raised events.
        /// </summary>
        public virtual void OnClick() {
            parent.RaiseOnOnClick(parent, new System.EventArgs());
        }
        
        /// <summary>
        /// Reaches the DblClickEvent delegate through RaiseOnOnDblClick. A double click is reported
        /// as its own callback here, independent of OnClick.
        /// </summary>
        public virtual void OnDblClick() {
            parent.RaiseOnOnDblClick(parent, new System.EventArgs());
        }
        
        /// <summary>
        /// Forwards to RaiseOnOnScroll with no position information; a handler that needs the new
        /// scroll state has to read it from the control.
        /// </summary>
        public virtual void OnScroll() {
            parent.RaiseOnOnScroll(parent, new System.EventArgs());
        }
        
        /// <summary>
        /// OnAcquire, OnAcquireCancel and OnAcquireFinish each map one-to-one onto their own
        /// delegate. The order in which they arrive is decided by the COM control, not by this
        /// class.
        /// </summary>
        public virtual void OnAcquire() {
            parent.RaiseOnOnAcquire(parent, new System.EventArgs());
        }
        
        /// <summary>
        /// Forwards the cancel notification to AcquireCancelEvent with empty arguments.
        /// </summary>
        public virtual void OnAcquireCancel() {
            parent.RaiseOnOnAcquireCancel(parent, new System.EventArgs());
        }
        
        /// <summary>
        /// Forwards the finish notification to AcquireFinishEvent with empty arguments.
        /// </summary>
        public virtual void OnAcquireFinish() {
            parent.RaiseOnOnAcquireFinish(parent, new System.EventArgs());
        }
        
        /// <summary>
        /// Forwards to DragDropEvent with empty arguments, so no dropped data or coordinates reach
        /// the handler through this path.
        /// </summary>
        public virtual void OnDragDrop() {
            parent.RaiseOnOnDragDrop(parent, new System.EventArgs());
        }
        
        /// <summary>
        /// Forwards to StartDragDropEvent. Like the other argument-free callbacks, it does nothing
        /// beyond the RaiseOn call.
        /// </summary>
        public virtual void OnStartDragDrop() {
            parent.RaiseOnOnStartDragDrop(parent, new System.EventArgs());
        }
    }
    
    /// <summary>
    /// Event delegate for IImageBoxEvents.OnMouseDown
    /// </summary>
    public delegate void IImageBoxEvents_OnMouseDownEventHandler(object sender, IImageBoxEvents_OnMouseDownEvent e);
    
    /// <summary>
    /// Event delegate for IImageBoxEvents.OnMouseMove
    /// </summary>
    public delegate void IImageBoxEvents_OnMouseMoveEventHandler(object sender, IImageBoxEvents_OnMouseMoveEvent e);
    
    /// <summary>
    /// Event delegate for IImageBoxEvents.OnMouseUp
    /// </summary>
    public delegate void IImageBoxEvents_OnMouseUpEventHandler(object sender, IImageBoxEvents_OnMouseUpEvent e);
    
    /// <summary>
    /// Event class for IImageBoxEvents.OnMouseMove
    /// </summary>
    public class IImageBoxEvents_OnMouseMoveEvent {
        
        /// <summary>
        /// These are public mutable fields, not properties. The same instance is handed to every
        /// handler in the multicast delegate, so a value changed by one handler is seen by the
        /// handlers invoked after it.
        /// </summary>
        public short shiftState;
        
        /// <summary>
        /// Passed through unchanged from the COM callback; it is whatever coordinate the control
        /// reports.
        /// </summary>
        public int x;
        
        public int y;
        
        /// <summary>
        /// Plain copy of the callback arguments with no validation or range checks.
        /// </summary>
        public IImageBoxEvents_OnMouseMoveEvent(short shiftState, int x, int y) {
            this.shiftState = shiftState;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Event class for IImageBoxEvents.OnMouseUp
    /// </summary>
    public class IImageBoxEvents_OnMouseUpEvent {
        
        /// <summary>
        /// The button code exactly as the COM control sent it, kept as a short; it is not converted
        /// to System.Windows.Forms.MouseButtons.
        /// </summary>
        public short button;
        
        public short shiftState;
        
        public int x;
        
        public int y;
        
        /// <summary>
        /// Stores the four callback arguments unchanged.
        /// </summary>
        public IImageBoxEvents_OnMouseUpEvent(short button, short shiftState, int x, int y) {
            this.button = button;
            this.shiftState = shiftState;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Event class for IImageBoxEvents.OnMouseDown
    /// </summary>
    public class IImageBoxEvents_OnMouseDownEvent {
        
        /// <summary>
        /// As in the mouse-up event, the button arrives as a raw short from the control.
        /// </summary>
        public short button;
        
        public short shiftState;
        
        public int x;
        
        public int y;
        
        /// <summary>
        /// Stores the four callback arguments unchanged, in the same order as OnMouseUp.
        /// </summary>
        public IImageBoxEvents_OnMouseDownEvent(short button, short shiftState, int x, int y) {
            this.button = button;
            this.shiftState = shiftState;
            this.x = x;
            this.y = y;
        }
    }
    /// <summary>
    /// ImageBox Control
    /// </summary>
    public partial class AxImageBox : System.Windows.Forms.AxHost {

        /// <summary>
        /// Each public wrapper in this class follows the same guard: if ocx is null, it throws
        /// InvalidActiveXStateException, naming the member and MethodInvoke, before touching the
        /// control. AttachInterfaces swallows its own failures, so ocx can still be null after a
        /// failed attach, and each call then ends here instead of with a NullReferenceException.
        /// </summary>
        public virtual void FFO_KeywordsInsert(int index, string keyword) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_KeywordsInsert", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.FFO_KeywordsInsert(index, keyword);
        }

        /// <summary>
        /// The indexed value is exposed as a get_/set_ pair of methods, not a C# indexer. The index
        /// goes to the control untouched, and any bounds checking is the control's.
        /// </summary>
        public virtual string get_FFO_SuppCat(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_FFO_SuppCat", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_FFO_SuppCat(index);
        }
        
        /// <summary>
        /// Setter half of the pair; index and value are forwarded unchanged.
        /// </summary>
        public virtual void set_FFO_SuppCat(int index, string value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_FFO_SuppCat", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_FFO_SuppCat(index, value);
        }
        
        /// <summary>
        /// Returns the control's integer result as is; this wrapper neither adjusts nor interprets
        /// it.
        /// </summary>
        public virtual int FFO_SuppCatAdd(string cat) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_SuppCatAdd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FFO_SuppCatAdd(cat);
        }
        
        public virtual void FFO_SuppCatDelete(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_SuppCatDelete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.FFO_SuppCatDelete(index);
        }
        
        /// <summary>
        /// Takes no arguments and only forwards the clear request.
        /// </summary>
        public virtual void FFO_SuppCatClear() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_SuppCatClear", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.FFO_SuppCatClear();
        }
        
        public virtual void FFO_SuppCatInsert(int index, string cat) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_SuppCatInsert", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.FFO_SuppCatInsert(index, cat);
        }
        
        public virtual void FFO_Clear() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_Clear", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.FFO_Clear();
        }
        
        /// <summary>
        /// The file name is passed straight to the control with no path normalisation or existence
        /// check, so relative paths are resolved by the control.
        /// </summary>
        public virtual void FFO_Save(string fileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_Save", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.FFO_Save(fileName);
        }
        
        /// <summary>
        /// Counterpart of FFO_Save; the same file-name handling applies.
        /// </summary>
        public virtual void FFO_Load(string fileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_Load", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.FFO_Load(fileName);
        }
        
        /// <summary>
        /// The integer result comes straight from the control and is not mapped to an exception
        /// here.
        /// </summary>
        public virtual int PrintImage() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PrintImage();
        }
        
        /// <summary>
        /// The window handle is typed as int in this signature, so the caller must narrow an IntPtr
        /// handle to int before calling.
        /// </summary>
        public virtual void CaptureWindow(int hWnd) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CaptureWindow", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CaptureWindow(hWnd);
        }
        
        public virtual void CaptureScreen() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CaptureScreen", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CaptureScreen();
        }
        
        /// <summary>
        /// All four arguments are forwarded, including the TxGraphicsFormat enum value, and the
        /// control's bool result is returned unchanged.
        /// </summary>
        public virtual bool PostImage(string url, string fileName, string formVarName, csXImage.TxGraphicsFormat fileType) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PostImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PostImage(url, fileName, formVarName, fileType);
        }
        
        /// <summary>
        /// Forwards one name/value pair per call; the values are stored by the control, not by this
        /// wrapper.
        /// </summary>
        public virtual void AddFormVar(string name, string value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddFormVar", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AddFormVar(name, value);
        }
        
        /// <summary>
        /// Index-based lookup; the name-based variant below forwards a string key instead.
        /// </summary>
        public virtual string get_ExifValueByIndex(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ExifValueByIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ExifValueByIndex(index);
        }
        
        public virtual string get_ExifValueByName(string name) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ExifValueByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ExifValueByName(name);
        }
        
        /// <summary>
        /// Returns the name at the given index exactly as the control reports it.
        /// </summary>
        public virtual string get_ExifName(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ExifName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ExifName(index);
        }
        
        public virtual void ExifClear() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExifClear", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ExifClear();
        }
        
        /// <summary>
        /// Forwards a single coordinate pair and keeps no point list on the .NET side.
        /// </summary>
        public virtual void PointAdd(int x, int y) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PointAdd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PointAdd(x, y);
        }
        
        public virtual void Polygon() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Polygon", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Polygon();
        }
        
        /// <summary>
        /// Measurement is done by the control; the string is not inspected or trimmed here.
        /// </summary>
        public virtual int get_TextWidth(string textString) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_TextWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_TextWidth(textString);
        }
        
        public virtual int get_TextHeight(string textString) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_TextHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_TextHeight(textString);
        }
        
        public virtual bool AutoScale() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AutoScale", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AutoScale();
        }
        
        public virtual bool IsRightToLeft() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsRightToLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.IsRightToLeft();
        }
        
        public virtual bool UseRightToLeftReading() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UseRightToLeftReading", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.UseRightToLeftReading();
        }
        
        public virtual bool UseRightToLeftScrollBar() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UseRightToLeftScrollBar", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.UseRightToLeftScrollBar();
        }
        
        /// <summary>
        /// The bool is forwarded as is.
        /// </summary>
        public virtual void SetSubComponent(bool isSubComponent) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetSubComponent", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetSubComponent(isSubComponent);
        }
        
        public virtual void AboutBox() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        
        /// <summary>
        /// The float is forwarded unscaled, so the caller supplies the percentage in whatever form
        /// the control expects.
        /// </summary>
        public virtual void ScaleImage(float scalePercent) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScaleImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ScaleImage(scalePercent);
        }
        
        /// <summary>
        /// The control reports the colour in OLE form, and AxHost.GetColorFromOleColor turns it
        /// into a System.Drawing.Color. For example, OLE value 0x000000FF (red in the low byte)
        /// comes back as Color.FromArgb(255, 0, 0).
        /// </summary>
        public virtual System.Drawing.Color get_PixelColor(int x, int y) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PixelColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.get_PixelColor(x, y));
        }
        
        /// <summary>
        /// Unlike the getter, this takes a raw uint in OLE form, so a Color read through
        /// get_PixelColor must be converted back to its OLE value before it can be written here.
        /// </summary>
        public virtual void set_PixelColor(int x, int y, uint value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_PixelColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_PixelColor(x, y, value);
        }
        
        public virtual void FloodFill(int x, int y) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FloodFill", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.FloodFill(x, y);
        }
        
        /// <summary>
        /// Six coordinates are forwarded in the order given; no reordering or normalisation of
        /// corners happens here.
        /// </summary>
        public virtual void RoundRect(int x1, int y1, int x2, int y2, int x3, int y3) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RoundRect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RoundRect(x1, y1, x2, y2, x3, y3);
        }
        
        public virtual void Pie(int x1, int y1, int x2, int y2, int x3, int y3, int x4, int y4) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Pie", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Pie(x1, y1, x2, y2, x3, y3, x4, y4);
        }
        
        /// <summary>
        /// The corners are passed as given, so the selection shape and corner order are left to the
        /// control.
        /// </summary>
        public virtual void SelectRectangle(int x1, int y1, int x2, int y2) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectRectangle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SelectRectangle(x1, y1, x2, y2);
        }
        
        public virtual void CancelSelection() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CancelSelection", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CancelSelection();
        }
        
        public virtual void CropToSelection() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CropToSelection", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CropToSelection();
        }
        
        public virtual void SelectEllipse(int x1, int y1, int x2, int y2) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectEllipse", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SelectEllipse(x1, y1, x2, y2);
        }
        
        public virtual void ReduceRedEye() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ReduceRedEye", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ReduceRedEye();
        }
        
        public virtual void MouseSelectRectangle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouseSelectRectangle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.MouseSelectRectangle();
        }
        
        public virtual void MouseSelectEllipse() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouseSelectEllipse", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.MouseSelectEllipse();
        }
        
        /// <summary>
        /// All four out parameters are filled by the control. If ocx is null, the method throws
        /// before assigning them, so the caller never sees partial values.
        /// </summary>
        public virtual void GetSelectionCoords(out int x1, out int y1, out int x2, out int y2) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSelectionCoords", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GetSelectionCoords(out x1, out y1, out x2, out y2);
        }
        
        public virtual void CreateWnd() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateWnd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CreateWnd();
        }
        
        /// <summary>
        /// The value and the three channel flags are forwarded without range checks. Passing false
        /// for all three flags still makes the call; what that does is up to the control.
        /// </summary>
        public virtual void Brightness(int value, bool doRed, bool doGreen, bool doBlue) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Brightness", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Brightness(value, doRed, doGreen, doBlue);
        }
        
        /// <summary>
        /// Same argument pattern as Brightness, forwarded unchanged.
        /// </summary>
        public virtual void Contrast(int value, bool doRed, bool doGreen, bool doBlue) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Contrast", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Contrast(value, doRed, doGreen, doBlue);
        }
        
        public virtual void Sharpen() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sharpen", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Sharpen();
        }
        
        public virtual void SharpenBy(int value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SharpenBy", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SharpenBy(value);
        }
        
        public virtual void Blur() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Blur", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Blur();
        }
        
        public virtual void BlurBy(int value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BlurBy", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.BlurBy(value);
        }
        
        /// <summary>
        /// The TxFlipMode enum value is passed directly to the control.
        /// </summary>
        public virtual void Flip(csXImage.TxFlipMode flipMode) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Flip", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Flip(flipMode);
        }
        
        public virtual void MergeFile(string mergeImageFile) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MergeFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.MergeFile(mergeImageFile);
        }
        
        /// <summary>
        /// mergeImageBin is typed object and handed to COM as is, so the caller must supply data in
        /// a form the control accepts for the given format.
        /// </summary>
        public virtual void MergeBinary(csXImage.TxGraphicsFormat format, object mergeImageBin) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MergeBinary", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.MergeBinary(format, mergeImageBin);
        }
        
        public virtual void Copy() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Copy", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Copy();
        }
        
        public virtual void Paste() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Paste", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Paste();
        }
        
        public virtual void LoadFromFile(string fileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadFromFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LoadFromFile(fileName);
        }
        
        public virtual void SaveToFile(string fileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveToFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SaveToFile(fileName);
        }
        
        /// <summary>
        /// Returns the control's result as a plain object; the caller must cast it to the expected
        /// binary type.
        /// </summary>
        public virtual object WriteBinary(csXImage.TxGraphicsFormat format) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("WriteBinary", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.WriteBinary(format);
        }
        
        /// <summary>
        /// Mirror of WriteBinary: the format enum and the untyped input object are forwarded
        /// unchanged.
        /// </summary>
        public virtual void ReadBinary(csXImage.TxGraphicsFormat format, object oleInput) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadBinary", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Forwarding is the whole method; the input is neither copied nor checked here.
            this.ocx.ReadBinary(format, oleInput);
        }
        
        public virtual void DrawText(int x, int y, string textString) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawText", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DrawText(x, y, textString);
        }
        
        public virtual void Clear() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Clear", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Clear();
        }
        
        public virtual void Rectangle(int x1, int y1, int x2, int y2) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Rectangle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Rectangle(x1, y1, x2, y2);
        }
        
        public virtual void Ellipse(int x1, int y1, int x2, int y2) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Ellipse", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Ellipse(x1, y1, x2, y2);
        }
        
        public virtual void DrawLine(int x1, int y1, int x2, int y2) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawLine", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DrawLine(x1, y1, x2, y2);
        }
        
        public virtual void Arc(int x1, int y1, int x2, int y2, int x3, int y3, int x4, int y4) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Arc", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Arc(x1, y1, x2, y2, x3, y3, x4, y4);
        }
        
        public virtual void Chord(int x1, int y1, int x2, int y2, int x3, int y3, int x4, int y4) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Chord", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Chord(x1, y1, x2, y2, x3, y3, x4, y4);
        }
        
        /// <summary>
        /// Coordinates are forwarded unchanged; no clamping to the image bounds is done here.
        /// </summary>
        public virtual void Crop(int x1, int y1, int x2, int y2) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Crop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Crop(x1, y1, x2, y2);
        }
        
        /// <summary>
        /// The angle is forwarded as a float without reduction to a fixed range.
        /// </summary>
        public virtual void Rotate(float angle) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Rotate", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Rotate(angle);
        }
        
        public virtual void ResizeImage(int newWidth, int newHeight) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ResizeImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ResizeImage(newWidth, newHeight);
        }
        
        public virtual void LoadFromURL(string url) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadFromURL", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LoadFromURL(url);
        }
        
        /// <summary>
        /// Width and height are forwarded with no check for zero or negative sizes.
        /// </summary>
        public virtual void NewImage(int newWidth, int newHeight) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NewImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.NewImage(newWidth, newHeight);
        }
        
        /// <summary>
        /// Returns the control's integer size result for the given format without change.
        /// </summary>
        public virtual int NewFileSize(csXImage.TxGraphicsFormat format) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NewFileSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.NewFileSize(format);
        }
        
        public virtual int DrawTextBiDiModeFlagsReadingOnly() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawTextBiDiModeFlagsReadingOnly", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawTextBiDiModeFlagsReadingOnly();
        }
        
        public virtual void InitiateAction() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InitiateAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.InitiateAction();
        }
        
        /// <summary>
        /// Runs after the control exists, because it hands this.ocx to the cookie. The multicaster
        /// must be created first, since the cookie subscribes that object to the control's
        /// IImageBoxEvents connection point.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxImageBoxEventMulticaster(this);
                // If the connection fails, the exception is caught below and cookie is left
                // unassigned, so no COM events reach the RaiseOn methods.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(csXImage.IImageBoxEvents));
            }
            catch (System.Exception e) {
                // Debug.WriteLine only emits in builds where DEBUG is defined, so in other builds
                // a failed connection gives no sign at all.
                System.Diagnostics.Debug.WriteLine(("Unable to create sink on \'IImageBox\': " + e.ToString()));
            }
        }
        
        /// <summary>
        /// Disconnect releases the subscription made in CreateSink. If cookie was never assigned,
        /// the resulting NullReferenceException is caught by the handler below and only logged.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception e) {
                System.Diagnostics.Debug.WriteLine(("Unable to detach sink on \'IImageBox\': " + e.ToString()));
            }
        }
        
        /// <summary>
        /// GetOcx returns the control as object, and the cast selects the csXImage.IImageBox
        /// interface that every wrapper method calls through. If the cast throws, ocx keeps its
        /// previous value, which is null unless it was set earlier, and every wrapper then raises
        /// InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((csXImage.IImageBox)(this.GetOcx()));
            }
            catch (System.Exception e) {
                System.Diagnostics.Debug.WriteLine(("Unable to attach interfaces on \'IImageBox\': " + e.ToString()));
            }
        }
        
        /// <summary>
        /// The null check skips the call when no handler is subscribed, so events that nobody
        /// listens to are dropped without error. sender is passed through unchanged, and it is the
        /// AxImageBox supplied by the multicaster.
        /// </summary>
        internal void RaiseOnOnMouseMove(object sender, IImageBoxEvents_OnMouseMoveEvent e) {
            if ((this.OnMouseMoveEvent != null)) {
                this.OnMouseMoveEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern as RaiseOnOnMouseMove, but for the mouse-up delegate and its event object.
        /// </summary>
        internal void RaiseOnOnMouseUp(object sender, IImageBoxEvents_OnMouseUpEvent e) {
            if ((this.OnMouseUpEvent != null)) {
                this.OnMouseUpEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern, invoking the mouse-down delegate with the multicaster's event object.
        /// </summary>
        internal void RaiseOnOnMouseDown(object sender, IImageBoxEvents_OnMouseDownEvent e) {
            if ((this.OnMouseDownEvent != null)) {
                this.OnMouseDownEvent(sender, e);
            }
        }

        /// <summary>
        /// The COM OnClick callback lands on the ClickEvent delegate, not on a delegate named after
        /// OnClick.
        /// </summary>
        internal void RaiseOnOnClick(object sender, System.EventArgs e) {
            if ((this.ClickEvent != null)) {
                this.ClickEvent(sender, e);
            }
        }

        /// <summary>
        /// Maps OnDblClick onto DblClickEvent; it does nothing when there are no subscribers.
        /// </summary>
        internal void RaiseOnOnDblClick(object sender, System.EventArgs e) {
            if ((this.DblClickEvent != null)) {
                this.DblClickEvent(sender, e);
            }
        }

        /// <summary>
        /// Maps OnScroll onto ScrollEvent; it does nothing when there are no subscribers.
        /// </summary>
        internal void RaiseOnOnScroll(object sender, System.EventArgs e) {
            if ((this.ScrollEvent != null)) {
                this.ScrollEvent(sender, e);
            }
        }

        /// <summary>
        /// Maps OnAcquire onto AcquireEvent; it does nothing when there are no subscribers.
        /// </summary>
        internal void RaiseOnOnAcquire(object sender, System.EventArgs e) {
            if ((this.AcquireEvent != null)) {
                this.AcquireEvent(sender, e);
            }
        }

        /// <summary>
        /// Maps OnAcquireCancel onto AcquireCancelEvent; it does nothing when there are no
        /// subscribers.
        /// </summary>
        internal void RaiseOnOnAcquireCancel(object sender, System.EventArgs e) {
            if ((this.AcquireCancelEvent != null)) {
                this.AcquireCancelEvent(sender, e);
            }
        }

        /// <summary>
        /// Maps OnAcquireFinish onto AcquireFinishEvent; it does nothing when there are no
        /// subscribers.
        /// </summary>
        internal void RaiseOnOnAcquireFinish(object sender, System.EventArgs e) {
            if ((this.AcquireFinishEvent != null)) {
                this.AcquireFinishEvent(sender, e);
            }
        }

        /// <summary>
        /// Maps OnDragDrop onto DragDropEvent, passing through the empty EventArgs from the
        /// multicaster.
        /// </summary>
        internal void RaiseOnOnDragDrop(object sender, System.EventArgs e) {
            if ((this.DragDropEvent != null)) {
                this.DragDropEvent(sender, e);
            }
        }

        /// <summary>
        /// Maps OnStartDragDrop onto StartDragDropEvent. An exception thrown by a handler here
        /// propagates back into the multicaster's callback, because nothing between them catches
        /// it.
        /// </summary>
        internal void RaiseOnOnStartDragDrop(object sender, System.EventArgs e) {
            if ((this.StartDragDropEvent != null)) {
                this.StartDragDropEvent(sender, e);
            }
        }
    }
}

#pragma warning restore 1591
