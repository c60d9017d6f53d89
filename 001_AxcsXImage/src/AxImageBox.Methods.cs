#pragma warning disable 1591

namespace AxcsXImage {
    
    
    public partial class AxImageBox : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// As in every method here, the null check runs first so that a missing ocx surfaces as
        /// InvalidActiveXStateException instead of a NullReferenceException. The name passed to the
        /// exception is a string literal, not nameof, so renaming a method means editing that
        /// literal by hand to keep the message accurate. index and value are forwarded without
        /// range or null checks.
        /// </summary>
        public virtual void set_FFO_Scene(int index, string value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_FFO_Scene", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_FFO_Scene(index, value);
        }
        
        /// <summary>
        /// The int from the control's FFO_SceneAdd is returned as is; the wrapper attaches no
        /// meaning to it, so whether it is the new entry's position is for the control to define.
        /// </summary>
        public virtual int FFO_SceneAdd(string scene) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_SceneAdd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FFO_SceneAdd(scene);
        }
        
        /// <summary>
        /// Delete, Clear and Insert each change a list the control owns, and nothing here caches
        /// its entries. After any of them, callers should read values back through the control
        /// instead of reusing indexes or strings they fetched earlier.
        /// </summary>
        public virtual void FFO_SceneDelete(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_SceneDelete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.FFO_SceneDelete(index);
        }
        
        public virtual void FFO_SceneClear() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_SceneClear", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.FFO_SceneClear();
        }
        
        /// <summary>
        /// index and scene are forwarded in that order; swapping the argument order in a caller
        /// still compiles only if the types also swap, so an int and a string keep such mistakes
        /// visible.
        /// </summary>
        public virtual void FFO_SceneInsert(int index, string scene) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_SceneInsert", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.FFO_SceneInsert(index, scene);
        }
        
        /// <summary>
        /// Indexed COM properties appear as separate get_ and set_ methods because C# has no named
        /// property that takes a parameter; this pair and the keyword pair below forward the index
        /// unchanged.
        /// </summary>
        public virtual string get_FFO_SubjectCode(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_FFO_SubjectCode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_FFO_SubjectCode(index);
        }
        
        public virtual void set_FFO_SubjectCode(int index, string value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_FFO_SubjectCode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_FFO_SubjectCode(index, value);
        }
        
        /// <summary>
        /// Returns the control's result unchanged, the same as FFO_SceneAdd and FFO_KeywordsAdd, so
        /// code that stores returned values works the same way for all three lists.
        /// </summary>
        public virtual int FFO_SubjectCodeAdd(string code) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_SubjectCodeAdd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FFO_SubjectCodeAdd(code);
        }
        
        public virtual void FFO_SubjectCodeDelete(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_SubjectCodeDelete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.FFO_SubjectCodeDelete(index);
        }
        
        public virtual void FFO_SubjectCodeClear() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_SubjectCodeClear", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.FFO_SubjectCodeClear();
        }
        
        public virtual void FFO_SubjectCodeInsert(int index, string code) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_SubjectCodeInsert", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.FFO_SubjectCodeInsert(index, code);
        }
        
        /// <summary>
        /// Deskew, DetectBorder and AutoCrop take no arguments, so any image or settings they act
        /// on must already be loaded into the control before they are called.
        /// </summary>
        public virtual void Deskew() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Deskew", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Deskew();
        }
        
        /// <summary>
        /// The bool is the control's own result; this wrapper neither raises nor swallows anything
        /// when it is false.
        /// </summary>
        public virtual bool DetectBorder() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DetectBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DetectBorder();
        }
        
        public virtual void AutoCrop() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AutoCrop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AutoCrop();
        }
        
        /// <summary>
        /// fileName is not checked, normalized or resolved against a working directory here;
        /// relative paths are interpreted by the control's process context.
        /// </summary>
        public virtual void AcquireMultiFile(string fileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AcquireMultiFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AcquireMultiFile(fileName);
        }
        
        public virtual void DeleteTrailingData(string fileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeleteTrailingData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DeleteTrailingData(fileName);
        }
        
        public virtual void DragDropCancel() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DragDropCancel", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DragDropCancel();
        }
        
        /// <summary>
        /// fileType is an enum from the csXImage interop namespace and is handed over as is; a
        /// value outside the enum's named members still compiles in C# and reaches the control
        /// unchanged.
        /// </summary>
        public virtual bool FTPImage(string fileName, string hostName, csXImage.TxGraphicsFormat fileType) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FTPImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FTPImage(fileName, hostName, fileType);
        }
        
        /// <summary>
        /// Returns the control's bool; callers that need to know whether a device was selected must
        /// check it, because a false result raises no exception here.
        /// </summary>
        public virtual bool SelectTwainDeviceByName(string name) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectTwainDeviceByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SelectTwainDeviceByName(name);
        }
        
        public virtual void XMPClear() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("XMPClear", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.XMPClear();
        }
        
        /// <summary>
        /// xImage and yImage are written only by the control call; if the guard throws, the method
        /// exits through the exception, so C# does not require them to be assigned. x and y are the
        /// coordinates a caller received from a control event, and the outputs are the control's
        /// mapping of them.
        /// </summary>
        public virtual void ConvertEventXY(int x, int y, out int xImage, out int yImage) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ConvertEventXY", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ConvertEventXY(x, y, out xImage, out yImage);
        }
        
        /// <summary>
        /// oleInput is typed as object so it crosses to COM as a VARIANT. What it must hold is
        /// decided by the control, not by this wrapper.
        /// </summary>
        public virtual void ReadBinary2(object oleInput) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadBinary2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ReadBinary2(oleInput);
        }
        
        public virtual void ClearICCProfile() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ClearICCProfile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ClearICCProfile();
        }
        
        /// <summary>
        /// Takes a file path; ImageCountBinary below answers the same kind of question for data
        /// already held in memory.
        /// </summary>
        public virtual int ImageCount(string fileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ImageCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ImageCount(fileName);
        }
        
        /// <summary>
        /// format tells the control how to read oleInput, which like ReadBinary2's argument is
        /// typed as object and crosses as a VARIANT.
        /// </summary>
        public virtual int ImageCountBinary(csXImage.TxGraphicsFormat format, object oleInput) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ImageCountBinary", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ImageCountBinary(format, oleInput);
        }
        
        /// <summary>
        /// Answers yes or no for one TxTwainFileFormat value, so building a list of allowed formats
        /// takes one call per enum member.
        /// </summary>
        public virtual bool get_TwainFileFormatAllowed(csXImage.TxTwainFileFormat fileType) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_TwainFileFormatAllowed", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_TwainFileFormatAllowed(fileType);
        }
        
        /// <summary>
        /// Passes only the target path; scanner choice and layout come from earlier calls such as
        /// SelectTwainDevice and SetTwainLayout if the caller made them.
        /// </summary>
        public virtual void AcquireToFile(string fileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AcquireToFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AcquireToFile(fileName);
        }
        
        public virtual void ReadMetaData(string fileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadMetaData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ReadMetaData(fileName);
        }
        
        /// <summary>
        /// The control returns an OLE color, and AxHost.GetColorFromOleColor turns it into a Color.
        /// OLE colors keep red in the low byte, so a raw 0x000000FF comes back as R=255, G=0, B=0.
        /// </summary>
        public virtual System.Drawing.Color get_PaletteEntry(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PaletteEntry", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.get_PaletteEntry(index));
        }
        
        /// <summary>
        /// Unlike the getter, this takes a raw uint OLE color. A Color read from get_PaletteEntry
        /// must be converted back, for example with ColorTranslator.ToOle. Using Color.ToArgb
        /// instead puts blue in the low byte: pure red gives 0xFFFF0000 rather than 0x000000FF,
        /// swapping red and blue and setting the high byte.
        /// </summary>
        public virtual void set_PaletteEntry(int index, uint value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_PaletteEntry", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_PaletteEntry(index, value);
        }
        
        /// <summary>
        /// color uses the same OLE encoding as set_PaletteEntry; the int result comes straight from
        /// the control.
        /// </summary>
        public virtual int ColorIndex(uint color) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColorIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ColorIndex(color);
        }
        
        public virtual int FindUnusedColor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FindUnusedColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FindUnusedColor();
        }
        
        /// <summary>
        /// The result is an untyped object, so callers must cast it to whatever the control
        /// returned.
        /// </summary>
        public virtual object CopyBinaryFromURL(string url) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CopyBinaryFromURL", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CopyBinaryFromURL(url);
        }
        
        /// <summary>
        /// One row per call; reading a whole image means looping over rows. The object result is
        /// passed back without conversion.
        /// </summary>
        public virtual object get_PixelArray(int row) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PixelArray", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PixelArray(row);
        }
        
        /// <summary>
        /// value goes to the control exactly as supplied, so data taken from get_PixelArray and
        /// handed back reaches the control in the same form it left it.
        /// </summary>
        public virtual void set_PixelArray(int row, object value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_PixelArray", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_PixelArray(row, value);
        }
        
        public virtual void Despeckle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Despeckle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Despeckle();
        }
        
        public virtual void ClearAlpha() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ClearAlpha", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ClearAlpha();
        }
        
        public virtual void CombineAlphaWithBG() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CombineAlphaWithBG", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CombineAlphaWithBG();
        }
        
        /// <summary>
        /// The bool from the dialog call is returned unchanged; this method and WritePDFDialog
        /// below add no handling of their own.
        /// </summary>
        public virtual bool WriteTIFDialog() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("WriteTIFDialog", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.WriteTIFDialog();
        }
        
        public virtual bool WritePDFDialog() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("WritePDFDialog", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.WritePDFDialog();
        }
        
        /// <summary>
        /// x and y are forwarded unchecked; the OLE result is converted like get_PaletteEntry, so
        /// red sits in the low byte of the raw value.
        /// </summary>
        public virtual System.Drawing.Color GetPixelColor(int x, int y) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPixelColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.GetPixelColor(x, y));
        }
        
        /// <summary>
        /// The three doubles go to the control without range checks or clamping.
        /// </summary>
        public virtual void HLSAdjust(double hue, double lightness, double saturation) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HLSAdjust", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.HLSAdjust(hue, lightness, saturation);
        }
        
        /// <summary>
        /// Returns a Color, but the RGBTo methods below take a uint. Round-tripping this result
        /// means converting it back to an OLE value first, for example with ColorTranslator.ToOle.
        /// </summary>
        public virtual System.Drawing.Color HLSToRGB(double hue, double lightness, double saturation) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HLSToRGB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.HLSToRGB(hue, lightness, saturation));
        }
        
        /// <summary>
        /// Each of RGBToHue, RGBToLightness and RGBToSaturation is a separate call across the COM
        /// boundary, so splitting one color into all three parts makes three calls.
        /// </summary>
        public virtual double RGBToHue(uint color) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RGBToHue", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RGBToHue(color);
        }
        
        public virtual double RGBToLightness(uint color) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RGBToLightness", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RGBToLightness(color);
        }
        
        public virtual double RGBToSaturation(uint color) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RGBToSaturation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RGBToSaturation(color);
        }
        
        /// <summary>
        /// AddToTIF, WriteTIF and ClearTIF work on pages kept inside the control. Because nothing
        /// here tracks which pages were added, the control is the only record of what WriteTIF will
        /// write.
        /// </summary>
        public virtual void AddToTIF(int page) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddToTIF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AddToTIF(page);
        }
        
        public virtual void WriteTIF(string fileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("WriteTIF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.WriteTIF(fileName);
        }
        
        public virtual void ClearTIF() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ClearTIF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ClearTIF();
        }
        
        /// <summary>
        /// first and count are forwarded as given, with no check that first is non-negative or that
        /// count is positive.
        /// </summary>
        public virtual void DeleteTIF(string source, string dest, int first, int count) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeleteTIF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DeleteTIF(source, dest, first, count);
        }
        
        /// <summary>
        /// index is a short, so callers holding an int must cast it explicitly, and only values
        /// from -32768 to 32767 can be expressed.
        /// </summary>
        public virtual void AddCursor(short index, string fileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddCursor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AddCursor(index, fileName);
        }
        
        public virtual string get_PrinterName(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PrinterName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PrinterName(index);
        }
        
        /// <summary>
        /// The bool tells the caller whether the name was accepted; get_PrinterName above supplies
        /// names by index for use here.
        /// </summary>
        public virtual bool SelectPrinterByName(string name) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectPrinterByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SelectPrinterByName(name);
        }
        
        /// <summary>
        /// The six ints are three x,y points in order (x1,y1), (x2,y2), (x3,y3); Circle3XY below
        /// takes the same layout.
        /// </summary>
        public virtual void Arc3XY(int x1, int y1, int x2, int y2, int x3, int y3) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Arc3XY", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Arc3XY(x1, y1, x2, y2, x3, y3);
        }
        
        /// <summary>
        /// x and y are passed before r; all three are ints forwarded without checks, including a
        /// zero or negative r.
        /// </summary>
        public virtual void CircleCR(int x, int y, int r) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CircleCR", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CircleCR(x, y, r);
        }
        
        public virtual void Circle3XY(int x1, int y1, int x2, int y2, int x3, int y3) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Circle3XY", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Circle3XY(x1, y1, x2, y2, x3, y3);
        }
        
        /// <summary>
        /// Points are added one per call. PolyBezier takes no arguments, so it can use only points
        /// already supplied this way.
        /// </summary>
        public virtual void BezierPointAdd(int x, int y) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BezierPointAdd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.BezierPointAdd(x, y);
        }
        
        public virtual void PolyBezier() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PolyBezier", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PolyBezier();
        }
        
        /// <summary>
        /// No arguments are needed here; the call is forwarded like any other, and the wrapper does
        /// not track whether TWAIN was loaded.
        /// </summary>
        public virtual void UnloadTwain() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UnloadTwain", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.UnloadTwain();
        }
        
        public virtual void Invert() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Invert", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Invert();
        }
        
        public virtual bool LoadDialog() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadDialog", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LoadDialog();
        }
        
        /// <summary>
        /// Both Exif edit methods return the control's bool, so a rejected name or value shows up
        /// only as false, not as an exception.
        /// </summary>
        public virtual bool ExifDelete(string name) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExifDelete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ExifDelete(name);
        }
        
        public virtual bool ExifSetAttribute(string name, string value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExifSetAttribute", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ExifSetAttribute(name, value);
        }
        
        public virtual double RationalToReal(string value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RationalToReal", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RationalToReal(value);
        }
        
        /// <summary>
        /// Together with ExifStringToDate this converts dates between Exif text and DateTime; both
        /// directions are handled by the control.
        /// </summary>
        public virtual string ExifDateToString(System.DateTime value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExifDateToString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ExifDateToString(value);
        }
        
        public virtual System.DateTime ExifStringToDate(string value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExifStringToDate", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ExifStringToDate(value);
        }
        
        /// <summary>
        /// tag is a plain int forwarded as is; the returned name can then be used with
        /// ExifDataCount and ExifDataType, which take names.
        /// </summary>
        public virtual string ExifAttributeName(int tag) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExifAttributeName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ExifAttributeName(tag);
        }
        
        public virtual int ExifDataCount(string name) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExifDataCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ExifDataCount(name);
        }
        
        public virtual int ExifDataType(string name) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExifDataType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ExifDataType(name);
        }
        
        /// <summary>
        /// Same argument pattern as InsertTIF: source path, destination path, then a page number
        /// forwarded without checks.
        /// </summary>
        public virtual void InsertPDF(string source, string dest, int page) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertPDF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.InsertPDF(source, dest, page);
        }
        
        public virtual bool SaveDialog() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveDialog", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SaveDialog();
        }
        
        /// <summary>
        /// maxWidth and maxHeight go through unchecked; the bool result is the control's.
        /// </summary>
        public virtual bool ResizeFit(int maxWidth, int maxHeight) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ResizeFit", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ResizeFit(maxWidth, maxHeight);
        }
        
        public virtual void Redraw() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Redraw", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Redraw();
        }
        
        /// <summary>
        /// handle is a 32-bit int, so a caller holding an IntPtr must convert it, for example with
        /// ToInt32, which throws OverflowException in a 64-bit process if the value does not fit.
        /// </summary>
        public virtual void MergeHandle(int handle) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MergeHandle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.MergeHandle(handle);
        }
        
        public virtual void ZoomToSelection() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ZoomToSelection", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ZoomToSelection();
        }
        
        /// <summary>
        /// color is a raw uint OLE value, red in the low byte, like the other color inputs in this
        /// class.
        /// </summary>
        public virtual int get_ColorCount(uint color) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColorCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColorCount(color);
        }
        
        /// <summary>
        /// AddToPDF, WritePDF and ClearPDF follow the same add, write, clear pattern as the TIF
        /// methods, with the pages held by the control.
        /// </summary>
        public virtual void AddToPDF(int page) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddToPDF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AddToPDF(page);
        }
        
        public virtual void WritePDF(string fileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("WritePDF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.WritePDF(fileName);
        }
        
        public virtual void ClearPDF() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ClearPDF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ClearPDF();
        }
        
        public virtual void OverwriteMetaData(string fileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OverwriteMetaData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.OverwriteMetaData(fileName);
        }
        
        /// <summary>
        /// Takes no target path, unlike AcquireToFile and AcquireMultiFile; device and layout come
        /// from earlier calls if the caller made them.
        /// </summary>
        public virtual void Acquire() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Acquire", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Acquire();
        }
        
        /// <summary>
        /// Forwards the index unchanged; SelectTwainDeviceByName can then take a name returned
        /// here.
        /// </summary>
        public virtual string get_TwainDeviceName(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_TwainDeviceName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_TwainDeviceName(index);
        }
        
        public virtual bool SelectTwainDevice() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectTwainDevice", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SelectTwainDevice();
        }
        
        /// <summary>
        /// Like get_TwainFileFormatAllowed, this answers for one enum value per call, and
        /// get_TwainPixelTypeAllowed below does the same for pixel types.
        /// </summary>
        public virtual bool get_TwainUnitsAllowed(csXImage.TxTwainUnits unitType) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_TwainUnitsAllowed", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_TwainUnitsAllowed(unitType);
        }
        
        public virtual bool get_TwainPixelTypeAllowed(csXImage.TxPixelType pixType) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_TwainPixelTypeAllowed", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_TwainPixelTypeAllowed(pixType);
        }
        
        /// <summary>
        /// The argument order is left, right, top, bottom, not left, top, right, bottom, so callers
        /// used to rectangle order must take care. All four doubles are forwarded without checks.
        /// </summary>
        public virtual void SetTwainLayout(double left, double right, double top, double bottom) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetTwainLayout", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetTwainLayout(left, right, top, bottom);
        }
        
        public virtual void InsertTIF(string source, string dest, int page) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertTIF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.InsertTIF(source, dest, page);
        }
        
        /// <summary>
        /// The keyword list follows the same get, set, add, delete, clear pattern as the scene and
        /// subject-code lists above, with the entries held by the control.
        /// </summary>
        public virtual string get_FFO_Keywords(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_FFO_Keywords", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_FFO_Keywords(index);
        }
        
        public virtual void set_FFO_Keywords(int index, string value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_FFO_Keywords", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_FFO_Keywords(index, value);
        }
        
        public virtual int FFO_KeywordsAdd(string keyword) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_KeywordsAdd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FFO_KeywordsAdd(keyword);
        }
        
        public virtual void FFO_KeywordsDelete(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_KeywordsDelete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.FFO_KeywordsDelete(index);
        }
        
        /// <summary>
        /// Like the other Clear methods, this resets a list held by the control; values read
        /// earlier remain valid in the caller but no longer match anything in the control.
        /// </summary>
        public virtual void FFO_KeywordsClear() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FFO_KeywordsClear", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.FFO_KeywordsClear();
        }
    }
}
#pragma warning restore 1591
