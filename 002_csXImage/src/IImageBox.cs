/*
 * Declares the managed COM view of the image control's dual interface. Every member is a bodiless
 * runtime stub: the call is marshalled (strings as BSTR, object as VARIANT, colours as uint,
 * handles as int) and sent to the native object. Because no member uses PreserveSig, a failing
 * HRESULT comes back as an exception, and the declared return value is taken from the COM
 * return-value slot. Slots follow declaration order, while DispIds name members for late-bound
 * callers. The two numberings are independent, so a member's DispId says nothing about where it
 * sits.
 */
namespace csXImage
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// COM import of the control's IImageBox interface; the runtime routes every call through the
    /// COM object by vtable slot, so members must stay in the exact order the type library
    /// declares. Moving, inserting or deleting a member shifts every later slot and makes calls
    /// land on the wrong native method.
    /// </summary>
    [ComImport, Guid("62E57FC1-1CCD-11D7-8344-00C1261173F0"), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface IImageBox
    {
        /// <summary>
        /// Each member is InternalCall with a Runtime code type, so it has no managed body and the
        /// runtime forwards it to COM. The DispId must match the type library for late-bound
        /// callers; it does not change the vtable slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        void CreateWnd();
        /// <summary>
        /// Value comes first and the three channel flags follow in red, green, blue order. Each
        /// bool crosses as a COM VARIANT_BOOL, the default for interface methods, so true arrives
        /// as -1 rather than 1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        void Brightness([In] int Value, [In] bool DoRed, [In] bool DoGreen, [In] bool DoBlue);
        /// <summary>
        /// Contrast has the same argument shape as Brightness at the next DispId, 5. Because the
        /// signatures are identical, swapping the two declarations would still compile and run,
        /// only on the wrong operation.
        /// </summary>
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Contrast([In] int Value, [In] bool DoRed, [In] bool DoGreen, [In] bool DoBlue);
        /// <summary>
        /// Sharpen and SharpenBy are separate slots with DispIds 6 and 7: one takes no argument and
        /// the other an int. Dropping the parameterless form would shift SharpenBy and everything
        /// after it.
        /// </summary>
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Sharpen();
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SharpenBy([In] int Value);
        /// <summary>
        /// Blur and BlurBy repeat the Sharpen pair's shape at DispIds 8 and 9.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
        void Blur();
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BlurBy([In] int Value);
        /// <summary>
        /// DispId 10 is skipped before this entry and 12 after it. Gaps in DispIds are harmless,
        /// because only declaration order sets the slot. The file name crosses as a BSTR, and a
        /// null string is passed as a null BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11)]
        void MergeFile([In, MarshalAs(UnmanagedType.BStr)] string MergeImageFile);
        /// <summary>
        /// Copy and Paste, at DispIds 13 and 14, take no arguments and return nothing, so a failure
        /// shows only as an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(13)]
        void Copy();
        [DispId(14), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Paste();
        /// <summary>
        /// The [In] on the BSTR makes it one-way, so the managed string is never updated from the
        /// native side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(15)]
        void LoadFromFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// 0x10 is 16, directly after LoadFromFile's 15. The file mixes hex and decimal DispIds, so
        /// compare values, not spellings, when checking for a clash.
        /// </summary>
        [DispId(0x10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// 0x13 is 19. X and Y precede the BSTR text, and AlphaText later uses the same
        /// three-argument order.
        /// </summary>
        [DispId(0x13), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DrawText([In] int X, [In] int Y, [In, MarshalAs(UnmanagedType.BStr)] string TextString);
        /// <summary>
        /// Decimal 20 follows hex 0x13 (19), an example of the mixed notation. Clear takes no
        /// arguments.
        /// </summary>
        [DispId(20), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Clear();
        /// <summary>
        /// Rectangle, Ellipse and DrawLine share one shape, two X/Y points as X1, Y1, X2, Y2, at
        /// 0x15 (21), 0x16 (22) and 0x18 (24). 23 does not appear here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x15)]
        void Rectangle([In] int X1, [In] int Y1, [In] int X2, [In] int Y2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x16)]
        void Ellipse([In] int X1, [In] int Y1, [In] int X2, [In] int Y2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x18)]
        void DrawLine([In] int X1, [In] int Y1, [In] int X2, [In] int Y2);
        /// <summary>
        /// Eight ints in four X/Y pairs. Chord and Pie use the same list, so their calls are
        /// interchangeable at compile time and only the slot separates them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x19)]
        void Arc([In] int X1, [In] int Y1, [In] int X2, [In] int Y2, [In] int X3, [In] int Y3, [In] int X4, [In] int Y4);
        [DispId(0x1a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Chord([In] int X1, [In] int Y1, [In] int X2, [In] int Y2, [In] int X3, [In] int Y3, [In] int X4, [In] int Y4);
        /// <summary>
        /// Crop, at 0x1b (27), takes the same four-int shape as Rectangle.
        /// </summary>
        [DispId(0x1b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Crop([In] int X1, [In] int Y1, [In] int X2, [In] int Y2);
        /// <summary>
        /// Angle is a 4-byte float, so a double must be narrowed by the caller. Values such as 90
        /// or 22.5 arrive exactly, while 0.1 arrives rounded.
        /// </summary>
        [DispId(0x1c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Rotate([In] float Angle);
        [DispId(0x1d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ResizeImage([In] int NewWidth, [In] int NewHeight);
        /// <summary>
        /// Decimal 30 sits between 0x1d (29) and 0x1f (31), so this run of DispIds is contiguous
        /// despite the notation.
        /// </summary>
        [DispId(30), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LoadFromURL([In, MarshalAs(UnmanagedType.BStr)] string URL);
        /// <summary>
        /// NewImage has the same two-int shape as ResizeImage but its own DispId and slot, so the
        /// compiler cannot catch the two being confused.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1f)]
        void NewImage([In] int NewWidth, [In] int NewHeight);
        /// <summary>
        /// DispId -512 is the standard OLE font property id. The getter, let and set accessors
        /// share it, so all three must stay together in this order to keep their vtable slots.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-512)]
        stdole.IFontDisp get_TextFont();
        /// <summary>
        /// The let form passes the font by value and the set form below passes it by ref; these are
        /// two separate COM entries with the same DispId, and neither may be dropped.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-512)]
        void let_TextFont([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp")] stdole.IFontDisp Value);
        /// <summary>
        /// At the native level this ref form receives a pointer to an IFontDisp pointer, while the
        /// by-value form receives the interface pointer itself.
        /// </summary>
        [DispId(-512), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_TextFont([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp")] ref stdole.IFontDisp Value);
        /// <summary>
        /// The int result is the COM return value. The runtime checks the HRESULT first, so a
        /// failing call throws instead of returning a number.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3e)]
        int DrawTextBiDiModeFlagsReadingOnly();
        /// <summary>
        /// InitiateAction, at 0x3f (63), takes no arguments. DispIds 0x3e to 0x40 run consecutively
        /// here.
        /// </summary>
        [DispId(0x3f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void InitiateAction();
        /// <summary>
        /// IsRightToLeft and the two members after it each return a bool that crosses as
        /// VARIANT_BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x40)]
        bool IsRightToLeft();
        /// <summary>
        /// 0x41 and 0x42 do not appear between IsRightToLeft (0x40) and this member (0x43).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x43)]
        bool UseRightToLeftReading();
        [DispId(0x44), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool UseRightToLeftScrollBar();
        /// <summary>
        /// 0x4a is 74. The single bool argument is passed as VARIANT_BOOL, like the bool results.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4a)]
        void SetSubComponent([In] bool IsSubComponent);
        /// <summary>
        /// DispId -552 is the standard OLE AboutBox id.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        void AboutBox();
        /// <summary>
        /// 0x3d is 61, lower than SetSubComponent's 74 declared earlier. The slot still follows
        /// this position, so re-sorting members by DispId would break the interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3d)]
        void ScaleImage([In] float ScalePercent);
        /// <summary>
        /// FloodFill takes only the X/Y start point. Style and colour are not arguments; the
        /// interface exposes them separately as FloodFillStyle (66) and FloodFillColor (75).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4c)]
        void FloodFill([In] int X, [In] int Y);
        /// <summary>
        /// RoundRect takes six ints in three X/Y pairs at 0x4d (77). Arc3XY and Circle3XY later use
        /// the same six-int shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4d)]
        void RoundRect([In] int X1, [In] int Y1, [In] int X2, [In] int Y2, [In] int X3, [In] int Y3);
        /// <summary>
        /// Pie, at 0x4e (78), repeats Arc's eight-int shape.
        /// </summary>
        [DispId(0x4e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Pie([In] int X1, [In] int Y1, [In] int X2, [In] int Y2, [In] int X3, [In] int Y3, [In] int X4, [In] int Y4);
        /// <summary>
        /// 0x54 is 84. SelectRectangle and SelectEllipse (0x59) take four ints, while the Mouse
        /// variants below take none.
        /// </summary>
        [DispId(0x54), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SelectRectangle([In] int X1, [In] int Y1, [In] int X2, [In] int Y2);
        /// <summary>
        /// CancelSelection (0x56) and CropToSelection (0x57) take no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x56)]
        void CancelSelection();
        [DispId(0x57), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CropToSelection();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x59)]
        void SelectEllipse([In] int X1, [In] int Y1, [In] int X2, [In] int Y2);
        /// <summary>
        /// Decimal 90 is 0x5a, filling the gap between SelectEllipse (0x59) and
        /// MouseSelectRectangle (0x5b).
        /// </summary>
        [DispId(90), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ReduceRedEye();
        /// <summary>
        /// MouseSelectRectangle and MouseSelectEllipse take no arguments, so within this interface
        /// the coordinates of such a selection come back only through GetSelectionCoords.
        /// </summary>
        [DispId(0x5b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MouseSelectRectangle();
        [DispId(0x5c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MouseSelectEllipse();
        /// <summary>
        /// Four out ints that the native side writes; the caller's variables are not sent in.
        /// Because a failing HRESULT throws, the values are meaningful only after a normal return.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x5e)]
        void GetSelectionCoords(out int X1, out int Y1, out int X2, out int Y2);
        /// <summary>
        /// FNonBrowsable marks an indexed property accessor. The get and set forms below share
        /// DispId 0x73 and take the index as their first argument, so the pair must stay adjacent.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x73), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FFO_Keywords([In] int Index);
        /// <summary>
        /// Setter for the keyword at the given index; the value follows the index in the argument
        /// list.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x73)]
        void set_FFO_Keywords([In] int Index, [In, MarshalAs(UnmanagedType.BStr)] string Value);
        /// <summary>
        /// Returns an int from the control for the keyword just added.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x75)]
        int FFO_KeywordsAdd([In, MarshalAs(UnmanagedType.BStr)] string Keyword);
        /// <summary>
        /// The keyword list members run 0x73 (115) for the accessor pair, 0x75 Add, 0x76 Delete,
        /// 0x77 Clear and 120 (0x78) Insert, with 0x74 absent. The SuppCat, Scene and SubjectCode
        /// lists copy this layout.
        /// </summary>
        [DispId(0x76), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FFO_KeywordsDelete([In] int Index);
        /// <summary>
        /// Clear takes no index, unlike Delete, which names one entry by its int index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x77)]
        void FFO_KeywordsClear();
        /// <summary>
        /// Index comes before the keyword, the same order as the other FFO insert methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(120)]
        void FFO_KeywordsInsert([In] int Index, [MarshalAs(UnmanagedType.BStr), In] string Keyword);
        /// <summary>
        /// Indexed accessor pair sharing DispId 0x79, in the same shape as the keyword pair above.
        /// </summary>
        [DispId(0x79), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FFO_SuppCat([In] int Index);
        /// <summary>
        /// The index is the first argument here too. A call with index and value swapped would not
        /// compile, because the value is a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), DispId(0x79)]
        void set_FFO_SuppCat([In] int Index, [In, MarshalAs(UnmanagedType.BStr)] string Value);
        /// <summary>
        /// 0x7b is 123. Like FFO_KeywordsAdd, it returns an int through the COM return slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x7b)]
        int FFO_SuppCatAdd([In, MarshalAs(UnmanagedType.BStr)] string Cat);
        /// <summary>
        /// Delete, Clear and Insert follow at 0x7c, 0x7d and 0x7e, so the SuppCat block mirrors the
        /// keyword block shifted by six: 0x79 minus 0x73.
        /// </summary>
        [DispId(0x7c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FFO_SuppCatDelete([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x7d)]
        void FFO_SuppCatClear();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x7e)]
        void FFO_SuppCatInsert([In] int Index, [In, MarshalAs(UnmanagedType.BStr)] string Cat);
        /// <summary>
        /// FFO_Clear (0x7f, 127) takes no list argument, unlike the per-list Clear methods above.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x7f)]
        void FFO_Clear();
        /// <summary>
        /// FFO_Save and FFO_Load take a file name marshalled as a BSTR; the FFO lists above are
        /// edited in memory before these are called.
        /// </summary>
        [DispId(0x80), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FFO_Save([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// FFO_Load is 0x81 (129), straight after FFO_Save's 0x80.
        /// </summary>
        [DispId(0x81), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FFO_Load([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// 0x82 is skipped. PrintImage returns an int through the return slot, and choosing a
        /// printer is a separate call, SelectPrinterByName (0x120).
        /// </summary>
        [DispId(0x83), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int PrintImage();
        /// <summary>
        /// The window handle is marshalled as a 32-bit int, so a handle wider than 32 bits cannot
        /// be passed without truncation.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x90)]
        void CaptureWindow([In] int HWnd);
        /// <summary>
        /// CaptureScreen (0x91) takes no handle, unlike CaptureWindow just before it.
        /// </summary>
        [DispId(0x91), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CaptureScreen();
        /// <summary>
        /// Name comes first, then Value, both BSTRs, at 0x9a (154). Both are strings, so a swapped
        /// call still compiles. PostImage near the end also takes a FormVarName string.
        /// </summary>
        [DispId(0x9a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddFormVar([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.BStr)] string Value);
        /// <summary>
        /// The Exif getters are indexed read-only accessors: each has its own DispId and no setter
        /// is declared.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x9b)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ExifValueByIndex([In] int Index);
        /// <summary>
        /// Keyed by a BSTR name instead of an int index, at 0x9c. The runtime frees the returned
        /// BSTR once it has built the managed string.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x9c)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ExifValueByName([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// get_ExifName (0x9d) and get_ExifValueByIndex (0x9b) both take an int index and return a
        /// BSTR.
        /// </summary>
        [DispId(0x9d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ExifName([In] int Index);
        /// <summary>
        /// ExifClear, at 0x9e (158), takes no arguments.
        /// </summary>
        [DispId(0x9e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ExifClear();
        /// <summary>
        /// PointAdd passes one X/Y pair per call, and Polygon takes none, so the points can reach
        /// Polygon only through PointAdd calls made before it. A triangle is three PointAdd calls,
        /// then Polygon.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xa3)]
        void PointAdd([In] int X, [In] int Y);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xa4)]
        void Polygon();
        /// <summary>
        /// TextWidth and TextHeight take the text to measure as their index argument, in the same
        /// shape as an indexed read-only property.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xa5)]
        int get_TextWidth([In, MarshalAs(UnmanagedType.BStr)] string TextString);
        /// <summary>
        /// 0xa6 directly follows get_TextWidth's 0xa5. Both return an int through the return slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), DispId(0xa6)]
        int get_TextHeight([In, MarshalAs(UnmanagedType.BStr)] string TextString);
        /// <summary>
        /// AutoScale, at 0xa9 (169), takes no arguments and returns a bool marshalled as
        /// VARIANT_BOOL.
        /// </summary>
        [DispId(0xa9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool AutoScale();
        /// <summary>
        /// OverwriteMetaData, at 0xae (174), takes a file name. ReadMetaData (0x15a) and
        /// ClearMetaData (0x1d2) are declared far from it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xae)]
        void OverwriteMetaData([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// Acquire (0xaf, 175) takes no arguments. AcquireToFile and AcquireMultiFile are later
        /// entries that take a file name.
        /// </summary>
        [DispId(0xaf), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Acquire();
        /// <summary>
        /// get_TwainDeviceName is indexed by int, at 0xb1 (177). SelectTwainDeviceByName later
        /// selects by name instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xb1), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TwainDeviceName([In] int Index);
        /// <summary>
        /// Decimal 180 is 0xb4. SelectTwainDevice takes nothing and returns a bool.
        /// </summary>
        [DispId(180), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool SelectTwainDevice();
        /// <summary>
        /// The four doubles are in Left, Right, Top, Bottom order, not the Left, Top, Right, Bottom
        /// order common for rectangles. A call written as (l, t, r, b) compiles and passes the
        /// wrong edges.
        /// </summary>
        [DispId(0xcf), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetTwainLayout([In] double Left, [In] double Right, [In] double Top, [In] double Bottom);
        /// <summary>
        /// Source, then Dest, then an int page. InsertPDF (0x13a) has the identical signature, so
        /// only the slot tells them apart.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd4)]
        void InsertTIF([In, MarshalAs(UnmanagedType.BStr)] string Source, [In, MarshalAs(UnmanagedType.BStr)] string Dest, [In] int Page);
        /// <summary>
        /// Like CaptureWindow, the handle crosses as a 32-bit int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xfe)]
        void MergeHandle([In] int Handle);
        /// <summary>
        /// 0x108 is 264. ZoomToSelection takes no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x108)]
        void ZoomToSelection();
        /// <summary>
        /// OLE_COLOR travels as a uint; ComAliasName keeps the type library's color type name for
        /// tools that read the metadata.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(270)]
        int get_ColorCount([In, ComAliasName("stdole.OLE_COLOR")] uint Color);
        /// <summary>
        /// 0x10f (271), 0x110 and 0x111 form the PDF group. AddToPDF takes an int page, WritePDF
        /// takes a file name and ClearPDF takes nothing.
        /// </summary>
        [DispId(0x10f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddToPDF([In] int Page);
        [DispId(0x110), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void WritePDF([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(0x111), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ClearPDF();
        /// <summary>
        /// AddToTIF (0x115, 277), WriteTIF and ClearTIF repeat the PDF group's shapes exactly.
        /// Swapping the two blocks would compile while routing PDF calls to TIF slots. DeleteTIF at
        /// 280 (0x118) follows them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x115)]
        void AddToTIF([In] int Page);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x116)]
        void WriteTIF([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(0x117), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ClearTIF();
        /// <summary>
        /// Source and Dest are separate arguments; First and Count are ints passed in that order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(280)]
        void DeleteTIF([In, MarshalAs(UnmanagedType.BStr)] string Source, [MarshalAs(UnmanagedType.BStr), In] string Dest, [In] int First, [In] int Count);
        /// <summary>
        /// Index is a 16-bit short, unlike the int indexes elsewhere in this interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x11a)]
        void AddCursor([In] short Index, [MarshalAs(UnmanagedType.BStr), In] string FileName);
        /// <summary>
        /// get_PrinterName (0x11f, 287) reads one name per int index. SelectPrinterByName takes a
        /// name string and returns a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x11f), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PrinterName([In] int Index);
        [DispId(0x120), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool SelectPrinterByName([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// Arc3XY, at 0x122 (290), takes six ints in three X/Y pairs, the same shape as Circle3XY
        /// two entries later.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x122)]
        void Arc3XY([In] int X1, [In] int Y1, [In] int X2, [In] int Y2, [In] int X3, [In] int Y3);
        /// <summary>
        /// CircleCR takes one X/Y pair and a single R, three ints in all.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x123)]
        void CircleCR([In] int X, [In] int Y, [In] int R);
        [DispId(0x124), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Circle3XY([In] int X1, [In] int Y1, [In] int X2, [In] int Y2, [In] int X3, [In] int Y3);
        /// <summary>
        /// BezierPointAdd and PolyBezier repeat the PointAdd and Polygon pattern. PolyBezier takes
        /// no arguments, so its points can come only from earlier BezierPointAdd calls.
        /// </summary>
        [DispId(0x125), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BezierPointAdd([In] int X, [In] int Y);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x126)]
        void PolyBezier();
        /// <summary>
        /// UnloadTwain (0x127) and UnloadTwainDevice (0x1c8) are separate entries, both without
        /// arguments.
        /// </summary>
        [DispId(0x127), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UnloadTwain();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x129)]
        void Invert();
        /// <summary>
        /// LoadDialog (0x12f, 303) returns a bool. SaveDialog, WriteTIFDialog, WritePDFDialog and
        /// OpenPDFDialog share this no-argument, bool-returning shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x12f)]
        bool LoadDialog();
        /// <summary>
        /// ExifDelete takes a name, and ExifSetAttribute takes a name then a value, all BSTRs. Both
        /// return a bool.
        /// </summary>
        [DispId(0x131), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool ExifDelete([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(0x132), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool ExifSetAttribute([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.BStr)] string Value);
        /// <summary>
        /// RationalToReal turns a BSTR into a double. RealToRational (0x1d4) goes the other way,
        /// from a double to a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x134)]
        double RationalToReal([In, MarshalAs(UnmanagedType.BStr)] string Value);
        /// <summary>
        /// DateTime is marshalled as an OLE date, which has coarser precision than a .NET DateTime.
        /// </summary>
        [DispId(0x135), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ExifDateToString([In] DateTime Value);
        /// <summary>
        /// Decimal 310 is 0x136, right after ExifDateToString's 0x135. The two form the string and
        /// date pair, each the reverse of the other.
        /// </summary>
        [DispId(310), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        DateTime ExifStringToDate([In, MarshalAs(UnmanagedType.BStr)] string Value);
        /// <summary>
        /// ExifAttributeName, at 0x137, takes an int tag rather than a name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x137)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ExifAttributeName([In] int Tag);
        /// <summary>
        /// ExifDataCount and ExifDataType each take a BSTR name and return an int.
        /// </summary>
        [DispId(0x138), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int ExifDataCount([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(0x139), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int ExifDataType([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// InsertPDF, at 0x13a (314), has the same parameters as InsertTIF.
        /// </summary>
        [DispId(0x13a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void InsertPDF([In, MarshalAs(UnmanagedType.BStr)] string Source, [In, MarshalAs(UnmanagedType.BStr)] string Dest, [In] int Page);
        /// <summary>
        /// SaveDialog (0x13b) is declared far from LoadDialog (0x12f).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x13b)]
        bool SaveDialog();
        /// <summary>
        /// ResizeFit takes MaxWidth then MaxHeight and returns a bool, unlike ResizeImage, which
        /// returns nothing.
        /// </summary>
        [DispId(0x13c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool ResizeFit([In] int MaxWidth, [In] int MaxHeight);
        /// <summary>
        /// Redraw is 0x13e (318) and takes no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x13e)]
        void Redraw();
        /// <summary>
        /// 0x154 is 340. KeepICCProfile (338) and HasICCProfile (339) are properties declared near
        /// the end, so related DispIds are spread across the file.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x154)]
        void ClearICCProfile();
        /// <summary>
        /// 0xab is 171, far below the 0x154 and 0x159 around it. Like ScaleImage, it keeps its
        /// place because the slot follows declaration order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xab)]
        int ImageCount([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// AcquireToFile (0x159, 345) and ReadMetaData (0x15a, 346) each take one file name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x159)]
        void AcquireToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x15a)]
        void ReadMetaData([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// PaletteEntry is an indexed property whose get and set share DispId 0x15d and exchange
        /// OLE_COLOR values as uint.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x15d), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_PaletteEntry([In] int Index);
        /// <summary>
        /// The index comes first and the colour second. The colour is a uint in OLE_COLOR form, as
        /// with the other OLE_COLOR members.
        /// </summary>
        [DispId(0x15d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        void set_PaletteEntry([In] int Index, [In, ComAliasName("stdole.OLE_COLOR")] uint Value);
        /// <summary>
        /// ColorIndex (0x15f, 351) maps a uint colour to an int. FindUnusedColor (0x160) returns an
        /// int and takes no argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x15f)]
        int ColorIndex([In, ComAliasName("stdole.OLE_COLOR")] uint Color);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x160)]
        int FindUnusedColor();
        /// <summary>
        /// The result comes back as a VARIANT (UnmanagedType.Struct) and surfaces as object; the
        /// caller must cast it to the type the control supplies.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x161)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object CopyBinaryFromURL([In, MarshalAs(UnmanagedType.BStr)] string URL);
        /// <summary>
        /// PixelArray is an indexed property by row that exchanges a VARIANT; the getter and setter
        /// share DispId 0x163.
        /// </summary>
        [DispId(0x163), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PixelArray([In] int Row);
        /// <summary>
        /// The value is marshalled as a VARIANT built from the object, so a managed array crosses
        /// inside it as a SAFEARRAY. The Row index comes first.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), DispId(0x163)]
        void set_PixelArray([In] int Row, [MarshalAs(UnmanagedType.Struct), In] object Value);
        /// <summary>
        /// Despeckle (0x166) takes no arguments. DespeckleTol (359) is the int property next to it
        /// in DispId order.
        /// </summary>
        [DispId(0x166), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Despeckle();
        /// <summary>
        /// ClearAlpha (0x16d) and CombineAlphaWithBG (0x16e) take no arguments.
        /// </summary>
        [DispId(0x16d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ClearAlpha();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x16e)]
        void CombineAlphaWithBG();
        /// <summary>
        /// WriteTIFDialog (0x170) and WritePDFDialog (0x171) each return a bool.
        /// </summary>
        [DispId(0x170), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool WriteTIFDialog();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x171)]
        bool WritePDFDialog();
        /// <summary>
        /// This method carries FHidden, not the FNonBrowsable used on the indexed accessors, so it
        /// keeps a plain method shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x173), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint GetPixelColor([In] int X, [In] int Y);
        /// <summary>
        /// The three doubles are in Hue, Lightness, Saturation order, matching the HLS in the name
        /// rather than HSL. HLSToRGB below takes the same order, and with three doubles a swap
        /// compiles unnoticed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x17a)]
        void HLSAdjust([In] double Hue, [In] double Lightness, [In] double Saturation);
        /// <summary>
        /// HLSToRGB returns a uint OLE_COLOR built from the three doubles. The three RGBTo members
        /// that follow each take such a uint and return one double component.
        /// </summary>
        [DispId(0x17b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint HLSToRGB([In] double Hue, [In] double Lightness, [In] double Saturation);
        /// <summary>
        /// Decimal 380 is 0x17c, between 0x17b and 0x17d.
        /// </summary>
        [DispId(380), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        double RGBToHue([In, ComAliasName("stdole.OLE_COLOR")] uint Color);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x17d)]
        double RGBToLightness([In, ComAliasName("stdole.OLE_COLOR")] uint Color);
        [DispId(0x17e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        double RGBToSaturation([In, ComAliasName("stdole.OLE_COLOR")] uint Color);
        /// <summary>
        /// Indexed accessor pair for FFO_Scene sharing DispId 0x18d, in the same shape as the
        /// keyword pair.
        /// </summary>
        [DispId(0x18d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FFO_Scene([In] int Index);
        /// <summary>
        /// The index comes first, then the BSTR value, as in set_FFO_Keywords.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x18d)]
        void set_FFO_Scene([In] int Index, [In, MarshalAs(UnmanagedType.BStr)] string Value);
        /// <summary>
        /// FFO_SceneAdd is 0x18f (399); 0x18e does not appear.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x18f)]
        int FFO_SceneAdd([In, MarshalAs(UnmanagedType.BStr)] string Scene);
        /// <summary>
        /// Decimal 400 is 0x190. Clear (0x191) and Insert (0x192) follow, so the Scene block uses
        /// the keyword layout moved to start at 0x18d.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(400)]
        void FFO_SceneDelete([In] int Index);
        [DispId(0x191), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FFO_SceneClear();
        [DispId(0x192), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FFO_SceneInsert([In] int Index, [In, MarshalAs(UnmanagedType.BStr)] string Scene);
        /// <summary>
        /// Indexed accessor pair for FFO_SubjectCode sharing DispId 0x193.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x193)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FFO_SubjectCode([In] int Index);
        /// <summary>
        /// The SubjectCode block runs 0x193 (403) for the accessor pair, then 0x195 Add, 0x196
        /// Delete, 0x197 Clear and 0x198 Insert, the same offsets as the other FFO lists.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), DispId(0x193)]
        void set_FFO_SubjectCode([In] int Index, [In, MarshalAs(UnmanagedType.BStr)] string Value);
        /// <summary>
        /// Add returns an int through the return slot, as in the other lists.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x195)]
        int FFO_SubjectCodeAdd([In, MarshalAs(UnmanagedType.BStr)] string Code);
        [DispId(0x196), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FFO_SubjectCodeDelete([In] int Index);
        [DispId(0x197), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FFO_SubjectCodeClear();
        [DispId(0x198), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FFO_SubjectCodeInsert([In] int Index, [In, MarshalAs(UnmanagedType.BStr)] string Code);
        /// <summary>
        /// Deskew (0x1a2, 418), DetectBorder (420, 0x1a4) and AutoCrop (0x1a5) take no arguments.
        /// Only DetectBorder returns a value, a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1a2)]
        void Deskew();
        [DispId(420), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool DetectBorder();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1a5)]
        void AutoCrop();
        /// <summary>
        /// AcquireMultiFile, at 0x1a7 (423), takes one file name, like AcquireToFile.
        /// </summary>
        [DispId(0x1a7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AcquireMultiFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// DeleteTrailingData, at 0x1ad (429), takes a file name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1ad)]
        void DeleteTrailingData([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// DragDropCancel is 0x1b1 (433), one below the DragDropFileName property's 434.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1b1)]
        void DragDropCancel();
        /// <summary>
        /// SelectTwainDeviceByName, at 0x1b5 (437), selects by a BSTR name and returns a bool, the
        /// by-name counterpart of the index-based get_TwainDeviceName.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1b5)]
        bool SelectTwainDeviceByName([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// XMPClear, at 0x1b6 (438), takes no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1b6)]
        void XMPClear();
        /// <summary>
        /// Converts event coordinates X and Y into image coordinates returned through the two out
        /// parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1ba)]
        void ConvertEventXY([In] int X, [In] int Y, out int XImage, out int YImage);
        /// <summary>
        /// Input is passed as a VARIANT; ImageCountBinary2 takes the same form of input.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1bb)]
        void ReadBinary2([In, MarshalAs(UnmanagedType.Struct)] object OLEInput);
        /// <summary>
        /// get_TwainResAllowedValue returns a double for an int index at 0x1c6 (454). TwainResCount
        /// (453) is the read-only int property just below it.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), DispId(0x1c6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        double get_TwainResAllowedValue([In] int Index);
        /// <summary>
        /// UnloadTwainDevice is 0x1c8 (456).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1c8)]
        void UnloadTwainDevice();
        /// <summary>
        /// DispId 0x1bc is lower than the entries around it, but the slot follows declaration
        /// order, so this member stays where it is.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1bc)]
        int ImageCountBinary2([In, MarshalAs(UnmanagedType.Struct)] object OLEInput);
        /// <summary>
        /// NewAlpha, at 0x1ca (458), takes one int.
        /// </summary>
        [DispId(0x1ca), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void NewAlpha([In] int Value);
        /// <summary>
        /// SaveAlphaAsBMP (0x1cb) and LoadAlphaAsBMP (460, 0x1cc) each take a file name.
        /// </summary>
        [DispId(0x1cb), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveAlphaAsBMP([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(460), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LoadAlphaAsBMP([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// AlphaPixel is an indexed property over X and Y; the setter takes the value after both
        /// coordinates and shares DispId 0x1cd.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), DispId(0x1cd)]
        int get_AlphaPixel([In] int X, [In] int Y);
        /// <summary>
        /// X, Y and the value are all ints, so swapping any two of them compiles unnoticed.
        /// </summary>
        [DispId(0x1cd), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        void set_AlphaPixel([In] int X, [In] int Y, [In] int Value);
        /// <summary>
        /// AlphaText, at 0x1ce (462), uses the same X, Y, text order as DrawText.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1ce)]
        void AlphaText([In] int X, [In] int Y, [MarshalAs(UnmanagedType.BStr), In] string TextString);
        /// <summary>
        /// One uint colour, then three int deltas in red, green, blue order, at 0x1d1 (465).
        /// </summary>
        [DispId(0x1d1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CombineColors([In, ComAliasName("stdole.OLE_COLOR")] uint Color, [In] int DeltaRed, [In] int DeltaGreen, [In] int DeltaBlue);
        /// <summary>
        /// ClearMetaData is 0x1d2 (466) and takes no arguments.
        /// </summary>
        [DispId(0x1d2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ClearMetaData();
        /// <summary>
        /// RealToRational returns a BSTR for a double, the reverse of RationalToReal (0x134).
        /// </summary>
        [DispId(0x1d4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RealToRational([In] double Value);
        /// <summary>
        /// Decimal 470 is 0x1d6. ReadBase64 takes the Base64 text as a BSTR, while WriteBase64 near
        /// the end returns such text for a given format.
        /// </summary>
        [DispId(470), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ReadBase64([In, MarshalAs(UnmanagedType.BStr)] string Base64Input);
        /// <summary>
        /// OpenPDF (0x1d7), ClosePDF (0x1d8), LoadPDFImage (0x1d9) and OpenPDFFromURL (0x1dc) sit
        /// together. LoadPDFImage takes an int index, and PDFImageCount (474) is a read-only int in
        /// the same DispId range.
        /// </summary>
        [DispId(0x1d7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OpenPDF([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1d8)]
        void ClosePDF();
        [DispId(0x1d9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LoadPDFImage([In] int Index);
        /// <summary>
        /// OpenPDFDialog, at 0x1db (475), returns a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1db)]
        bool OpenPDFDialog();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1dc)]
        void OpenPDFFromURL([In, MarshalAs(UnmanagedType.BStr)] string URL);
        /// <summary>
        /// OldColor comes first, then NewColor, both uint OLE_COLOR. Reversing them compiles,
        /// because the types match.
        /// </summary>
        [DispId(0x1de), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ColorReplace([In, ComAliasName("stdole.OLE_COLOR")] uint OldColor, [In, ComAliasName("stdole.OLE_COLOR")] uint NewColor);
        /// <summary>
        /// The properties and methods below are the ones AxImageBox calls beyond those above. Their
        /// slots in the type library are not known, so they follow the last known member; each
        /// DispId is the one the wrapper declares, where it declares one.
        /// </summary>
        [DispId(-514)]
        bool Enabled
        {
            // Enabled uses the standard OLE DispId -514. Its getter and setter are two slots, in
            // the order written.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// DispId 2 sits next to CreateWnd's 1, though the property is declared far below it.
        /// </summary>
        [DispId(2)]
        bool MergeReverse
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// Enum-typed properties such as this one cross as the enum's underlying integer.
        /// </summary>
        [DispId(33)]
        TxColorFormat ColorFormat
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// ImageWidth (34), ImageHeight (35) and ImageLoaded (36) are read-only, so each has only a
        /// getter slot.
        /// </summary>
        [DispId(34)]
        int ImageWidth
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        [DispId(35)]
        int ImageHeight
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        [DispId(36)]
        bool ImageLoaded
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        [DispId(37)]
        bool MergeTransparent
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// An OLE_COLOR property, exchanged as uint in both directions.
        /// </summary>
        [DispId(38), ComAliasName("stdole.OLE_COLOR")]
        uint MergeTransparentColor
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// MergeTransparency is a double, 8 bytes each way.
        /// </summary>
        [DispId(39)]
        double MergeTransparency
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// A value such as (TxWMStyle)3 crosses as the integer 3, whether or not it names a member
        /// of the enum.
        /// </summary>
        [DispId(40)]
        TxWMStyle MergeStyle
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(41)]
        int MergeLeft
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(42)]
        int MergeTop
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// JPEGQuality is a 16-bit short. A constant such as 85 fits, but an int variable needs an
        /// explicit cast, and nothing above 32767 can be expressed.
        /// </summary>
        [DispId(43)]
        short JPEGQuality
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// XPelsPerMeter and YPelsPerMeter (44, 45) and XDPI and YDPI (46, 47) are four separate
        /// int properties; the interface does not tie one pair to the other.
        /// </summary>
        [DispId(44)]
        int XPelsPerMeter
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(45)]
        int YPelsPerMeter
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(46)]
        int XDPI
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(47)]
        int YDPI
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// PenColor, PenMode, PenWidth and PenStyle take DispIds 48 to 51, and the brush pair
        /// follows at 52 and 53.
        /// </summary>
        [DispId(48), ComAliasName("stdole.OLE_COLOR")]
        uint PenColor
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(49)]
        TxPenMode PenMode
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(50)]
        int PenWidth
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(51)]
        TxPenStyle PenStyle
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(52), ComAliasName("stdole.OLE_COLOR")]
        uint BrushColor
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(53)]
        TxBrushStyle BrushStyle
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(54), ComAliasName("stdole.OLE_COLOR")]
        uint BGColor
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(55)]
        bool Transparent
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(56)]
        bool Resample
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// BMPHandle is a handle carried as a 32-bit int, like HWnd (354) and AlphaHDC (463).
        /// </summary>
        [DispId(57)]
        int BMPHandle
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(58)]
        bool DoubleBuffered
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// AlignDisabled (59) and VisibleDockClientCount (60) are read-only.
        /// </summary>
        [DispId(59)]
        bool AlignDisabled
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        [DispId(60)]
        int VisibleDockClientCount
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        [DispId(65)]
        bool TextTransparent
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(66)]
        TxFloodFillStyle FloodFillStyle
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(69)]
        bool Visible
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// Cursor is a short, the same 16-bit width as AddCursor's index.
        /// </summary>
        [DispId(70)]
        short Cursor
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(71)]
        TxHelpType HelpType
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// The BStr attributes sit on the accessors through return: and param: targets, because a
        /// property has no single signature to carry them. Every string property here repeats this
        /// pattern.
        /// </summary>
        [DispId(72)]
        string HelpKeyword
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// TextAngle is a 4-byte float, like Rotate's Angle.
        /// </summary>
        [DispId(73)]
        float TextAngle
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(75), ComAliasName("stdole.OLE_COLOR")]
        uint FloodFillColor
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// PrintPaperSource is decimal 320. The PDS_ string properties that follow occupy 321 to
        /// 337 without a gap.
        /// </summary>
        [DispId(320)]
        int PrintPaperSource
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// Each PDS_ property is a read-write BSTR. Setting one sends a new BSTR, and reading one
        /// returns a new managed string.
        /// </summary>
        [DispId(321)]
        string PDS_Title
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(322)]
        string PDS_Printer
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(323)]
        string PDS_Paper
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(324)]
        string PDS_Orientation
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(325)]
        string PDS_Portrait
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(326)]
        string PDS_Landscape
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(327)]
        string PDS_PaperDefault
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(328)]
        string PDS_Position
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(329)]
        string PDS_Left
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(330)]
        string PDS_Top
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(331)]
        string PDS_Units
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(332)]
        string PDS_Copies
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(333)]
        string PDS_Scale
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(334)]
        string PDS_Fit
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(335)]
        string PDS_Centre
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(336)]
        string PDS_Print
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(337)]
        string PDS_Cancel
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// KeepICCProfile (338) is read-write, while HasICCProfile (339) is read-only.
        /// </summary>
        [DispId(338)]
        bool KeepICCProfile
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(339)]
        bool HasICCProfile
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        [DispId(341)]
        bool KeepTwainInterfaceOpen
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// TwainFileFormat uses TxTwainFileFormat, the same enum as the parameter of
        /// get_TwainFileFormatAllowed near the end.
        /// </summary>
        [DispId(342)]
        TxTwainFileFormat TwainFileFormat
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(344)]
        bool TwainFileTransferSupported
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        /// <summary>
        /// PostReturnFile (347) is read-only.
        /// </summary>
        [DispId(347)]
        string PostReturnFile
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        /// <summary>
        /// AuthenticationType (348) is an enum, and UseAuthenticationDialog (477) is a separate
        /// bool.
        /// </summary>
        [DispId(348)]
        TxAuthenticationType AuthenticationType
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// PaletteSize (350) sits between the PaletteEntry pair (349) and ColorIndex (351), so
        /// property and method DispIds interleave. A new DispId must be checked against both lists.
        /// </summary>
        [DispId(350)]
        int PaletteSize
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        /// <summary>
        /// HWnd is a read-only int handle, the same 32-bit width as CaptureWindow's parameter.
        /// </summary>
        [DispId(354)]
        int HWnd
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        /// <summary>
        /// BytesPerRow (356), read-only, falls between the PixelArray pair (355) and
        /// JPEGHigherSpeed (357).
        /// </summary>
        [DispId(356)]
        int BytesPerRow
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        [DispId(357)]
        bool JPEGHigherSpeed
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(359)]
        int DespeckleTol
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// BackgroundColor (360) and BGColor (54) are separate uint properties with separate
        /// DispIds.
        /// </summary>
        [DispId(360), ComAliasName("stdole.OLE_COLOR")]
        uint BackgroundColor
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(361), ComAliasName("stdole.OLE_COLOR")]
        uint TransparentColor
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(362)]
        int ExtraAlphaValue
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// HasAlpha is read-only, while HasBackground (364) has a setter.
        /// </summary>
        [DispId(363)]
        bool HasAlpha
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        [DispId(364)]
        bool HasBackground
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(367)]
        bool AlphaDisplayBackground
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(370)]
        int TextTransparency
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// TextFontName (372) and TextFontSize (373) are a string and an int, separate from the
        /// IFontDisp-based TextFont at -512.
        /// </summary>
        [DispId(372)]
        string TextFontName
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(373)]
        int TextFontSize
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(434)]
        string DragDropFileName
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        [DispId(436)]
        string FTPError
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        [DispId(439)]
        int FFO_Rating
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(440)]
        int FFO_RatingPercent
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// OriginalFormat is read-only and uses TxGraphicsFormat, the same enum taken by the Format
        /// and FileType parameters of the final methods.
        /// </summary>
        [DispId(441)]
        TxGraphicsFormat OriginalFormat
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        /// <summary>
        /// Version (445) returns a BSTR.
        /// </summary>
        [DispId(445)]
        string Version
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        /// <summary>
        /// TwainUseNewDSM (446) is read-write, while TwainDSM2x and TwainDevice2x (447, 448) are
        /// read-only.
        /// </summary>
        [DispId(446)]
        bool TwainUseNewDSM
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(447)]
        bool TwainDSM2x
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        [DispId(448)]
        bool TwainDevice2x
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        /// <summary>
        /// TwainDeviceVersion, TwainDSMPath and TwainMICRString (449 to 451) are read-only BSTRs.
        /// </summary>
        [DispId(449)]
        string TwainDeviceVersion
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        [DispId(450)]
        string TwainDSMPath
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        [DispId(451)]
        string TwainMICRString
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        /// <summary>
        /// TwainDefaultDevice (452) is a read-write int.
        /// </summary>
        [DispId(452)]
        int TwainDefaultDevice
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(453)]
        int TwainResCount
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        /// <summary>
        /// TwainCallbackMode is 455; 454 belongs to get_TwainResAllowedValue.
        /// </summary>
        [DispId(455)]
        int TwainCallbackMode
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(457)]
        bool KeepExifThumbnail
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// AlphaHDC is a read-write int property at 463.
        /// </summary>
        [DispId(463)]
        int AlphaHDC
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(464)]
        bool FTPPassiveMode
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// ExifUserComment (467) is a read-write BSTR.
        /// </summary>
        [DispId(467)]
        string ExifUserComment
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// PDFImageCount (474) is read-only.
        /// </summary>
        [DispId(474)]
        int PDFImageCount
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        [DispId(477)]
        bool UseAuthenticationDialog
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// The fourteen methods from here to the end declare no DispId, unlike every member above.
        /// FTPImage takes FileName, then HostName, then the format enum, and returns a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool FTPImage([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, MarshalAs(UnmanagedType.BStr)] string HostName, [In] TxGraphicsFormat FileType);
        /// <summary>
        /// Flip takes a single enum value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Flip([In] TxFlipMode FlipMode);
        /// <summary>
        /// The format comes before the VARIANT input, whereas ImageCountBinary2 takes the VARIANT
        /// alone.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int ImageCountBinary([In] TxGraphicsFormat Format, [In, MarshalAs(UnmanagedType.Struct)] object OLEInput);
        /// <summary>
        /// The format comes first, then the merge data as a VARIANT. MergeFile and MergeHandle are
        /// the by-name and by-handle forms.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MergeBinary([In] TxGraphicsFormat Format, [In, MarshalAs(UnmanagedType.Struct)] object MergeImageBin);
        /// <summary>
        /// NewFileSize returns an int for the given format.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int NewFileSize([In] TxGraphicsFormat Format);
        /// <summary>
        /// URL, FileName and FormVarName are BSTRs, followed by the format. The three strings share
        /// a type, so their order is not checked at compile time.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool PostImage([In, MarshalAs(UnmanagedType.BStr)] string URL, [In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, MarshalAs(UnmanagedType.BStr)] string FormVarName, [In] TxGraphicsFormat FileType);
        /// <summary>
        /// ReadBinary uses the same format-then-VARIANT order as ImageCountBinary, while
        /// ReadBinary2 takes the VARIANT alone.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ReadBinary([In] TxGraphicsFormat Format, [In, MarshalAs(UnmanagedType.Struct)] object OLEInput);
        /// <summary>
        /// WriteBase64 returns a BSTR for the chosen format, and ReadBase64 accepts such a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string WriteBase64([In] TxGraphicsFormat Format);
        /// <summary>
        /// The VARIANT result surfaces as object, and the caller casts it to whatever the native
        /// side placed inside. A SAFEARRAY of bytes, for example, arrives as byte[].
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object WriteBinary([In] TxGraphicsFormat Format);
        /// <summary>
        /// get_PixelColor and set_PixelColor form an indexed pair over X and Y, but three getters
        /// sit between them, unlike the adjacent accessor pairs above. GetPixelColor (0x173) takes
        /// the same parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_PixelColor([In] int X, [In] int Y);
        /// <summary>
        /// These three getters each take one enum and return a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        bool get_TwainFileFormatAllowed([In] TxTwainFileFormat FileType);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        bool get_TwainPixelTypeAllowed([In] TxPixelType PixType);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        bool get_TwainUnitsAllowed([In] TxTwainUnits UnitType);
        /// <summary>
        /// The order is X, Y, then the uint colour, the same order as set_AlphaPixel.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        void set_PixelColor([In] int X, [In] int Y, [In, ComAliasName("stdole.OLE_COLOR")] uint Value);
    }
}
