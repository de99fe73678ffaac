/*
 * Exposes the native image viewer control to .NET with 73 properties under DispIds 1 to 0x49,
 * methods under 0x4a to 0x109, and twelve events. All are extern, so each use is forwarded to the
 * native object by its dispatch id. Settings such as print, PDF, GIF and OCR options are get/set
 * pairs. Operations take file names and text as BSTR strings and colors as OLE_COLOR values held
 * in uint, and report back through a short, bool, int, double or string return. Draw and ClearDraw
 * methods pair up by name, and getters taking an index sit beside a count getter for EXIF tags,
 * PSD layers and DICOM tags.
 */
namespace SCRIBBLELib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Declares the control's coclass. Because of ComImport and the Guid, `new ImageViewerClass()`
    /// creates the native object registered under that CLSID. No managed constructor or method body
    /// runs, so the class only works on a machine where that coclass is registered. FControl marks
    /// it as a control, and FCanCreate allows direct creation.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("E589DA78-AD4C-4FC5-B6B9-9E47B110679E")]
    [ComSourceInterfaces(typeof(_DImageViewerEvents))]
    [ComImport()]
    public class ImageViewerClass: _DImageViewer, ImageViewer, _DImageViewerEvents_Event
    {
        
        // Propiedades

        [DispId(1)]
        public virtual extern string FileName { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// The getter and setter of a property share one DispId, used as property-get and
        /// property-put on the same id. The native side knows the property only by that number, so
        /// renaming it in C# leaves the binding intact while changing the id breaks it.
        /// </summary>
        [DispId(2)]
        public virtual extern double ViewSize { get; set; }
        /// <summary>
        /// View is a bare short with no enum, so any value in -32768..32767 is accepted here and
        /// passed on unchecked.
        /// </summary>
        [DispId(3)]
        public virtual extern short View { get; set; }
        [DispId(4)]
        public virtual extern bool Border { get; set; }
        [DispId(5)]
        public virtual extern bool HighQuality { get; set; }
        [DispId(6)]
        public virtual extern bool OutputGrayScale { get; set; }
        /// <summary>
        /// FileWidth and FileHeight are short: an unchecked cast such as (short)40000 yields -25536
        /// before the control sees it. Sizes above 32767 therefore cannot be set through these
        /// properties.
        /// </summary>
        [DispId(7)]
        public virtual extern short FileWidth { get; set; }
        [DispId(8)]
        public virtual extern short FileHeight { get; set; }
        /// <summary>
        /// String properties cross as BSTR: a C# null is sent as a null BSTR rather than an empty
        /// string, and each get returns a new managed string copied from the BSTR the control gives
        /// back.
        /// </summary>
        [DispId(9)]
        public virtual extern string CursorFileName { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0xa)]
        public virtual extern bool ShowCustomCursor { get; set; }
        [DispId(0xb)]
        public virtual extern short JPEGQuality { get; set; }
        [DispId(0xc)]
        public virtual extern string LicenseKey { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// Typed as TIF_COMPRESSION, but C# lets any integer be cast to an enum, so a value outside
        /// its named members still compiles and is passed to the control unchanged.
        /// </summary>
        [DispId(0xd)]
        public virtual extern TIF_COMPRESSION TIFCompression { get; set; }
        [DispId(0xe)]
        public virtual extern string PDFCreator { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0xf)]
        public virtual extern string PDFAuthor { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x10)]
        public virtual extern string PDFProducer { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x11)]
        public virtual extern string PDFTitle { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x12)]
        public virtual extern string PDFSubject { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x13)]
        public virtual extern string PDFKeyword { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x14)]
        public virtual extern bool ShowText { get; set; }
        /// <summary>
        /// OLE_COLOR in a uint: for a plain RGB color the lowest byte is red, the next green and
        /// the next blue, so pure red is 0x000000FF and pure blue 0x00FF0000. ColorTranslator.ToOle
        /// produces this layout from a System.Drawing.Color, returning an int that needs a cast to
        /// uint.
        /// </summary>
        [DispId(0x15)]
        public virtual extern uint TextColor { [return: ComAliasName("stdole.OLE_COLOR")] get; [param: ComAliasName("stdole.OLE_COLOR")] set; }
        [DispId(0x16)]
        public virtual extern string TextFontName { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x17)]
        public virtual extern short TextFontSize { get; set; }
        [DispId(0x18)]
        public virtual extern short TextFontStyle { get; set; }
        [DispId(0x19)]
        public virtual extern short TextStyle { get; set; }
        [DispId(0x1a)]
        public virtual extern bool IsUseExif { get; set; }
        [DispId(0x1b)]
        public virtual extern short PrintColCount { get; set; }
        [DispId(0x1c)]
        public virtual extern short PrintEndPage { get; set; }
        [DispId(0x1d)]
        public virtual extern short PrintHorzAlign { get; set; }
        [DispId(0x1e)]
        public virtual extern short PrintMarginX { get; set; }
        [DispId(0x1f)]
        public virtual extern short PrintMarginY { get; set; }
        [DispId(0x20)]
        public virtual extern bool PrintOutline { get; set; }
        [DispId(0x21)]
        public virtual extern short PrintRowCount { get; set; }
        [DispId(0x22)]
        public virtual extern short PrintSpaceX { get; set; }
        [DispId(0x23)]
        public virtual extern short PrintSpaceY { get; set; }
        [DispId(0x24)]
        public virtual extern short PrintStartPage { get; set; }
        [DispId(0x25)]
        public virtual extern bool PrintStretch { get; set; }
        [DispId(0x26)]
        public virtual extern short PrintVertAlign { get; set; }
        [DispId(0x27)]
        public virtual extern bool ShowImage { get; set; }
        [DispId(0x28)]
        public virtual extern short TextAlphaValue { get; set; }
        /// <summary>
        /// Another enum-typed property; as with TIFCompression, the enum cast rule lets unnamed
        /// values through.
        /// </summary>
        [DispId(0x29)]
        public virtual extern MOUSE_TRACKMODE MouseTrackMode { get; set; }
        [DispId(0x2a)]
        public virtual extern string GrabScrollCursorFileName { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// Horizontal and vertical resolution are separate shorts, so a caller changing both must
        /// make two property writes.
        /// </summary>
        [DispId(0x2b)]
        public virtual extern short Xdpi { get; set; }
        [DispId(0x2c)]
        public virtual extern short Ydpi { get; set; }
        [DispId(0x2d)]
        public virtual extern short PrintSetQuality { get; set; }
        [DispId(0x2e)]
        public virtual extern short PrintSetColor { get; set; }
        [DispId(0x2f)]
        public virtual extern short PrintSetOrientation { get; set; }
        [DispId(0x30)]
        public virtual extern short PrintSetPaperSize { get; set; }
        /// <summary>
        /// Custom paper width and height are int, unlike most print settings in this class, which
        /// are short.
        /// </summary>
        [DispId(0x31)]
        public virtual extern int PrintSetCustomPaperWidth { get; set; }
        [DispId(0x32)]
        public virtual extern int PrintSetCustomPaperHeight { get; set; }
        [DispId(0x33)]
        public virtual extern int PrintSetCopies { get; set; }
        [DispId(0x34)]
        public virtual extern short PrintSetPaperSource { get; set; }
        [DispId(0x35)]
        public virtual extern short PrintSetDuplex { get; set; }
        [DispId(0x36)]
        public virtual extern string PrintSetDocumentName { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x37)]
        public virtual extern double PrintSetScale { get; set; }
        [DispId(0x38)]
        public virtual extern short GIFMaxColor { get; set; }
        [DispId(0x39)]
        public virtual extern short GIFQuantizer { get; set; }
        [DispId(0x3a)]
        public virtual extern bool GIFErrorDiffusion { get; set; }
        /// <summary>
        /// Uses the same encoding as TextColor. A value from ColorTranslator.ToOle for a system
        /// color has the high bit set and holds a system color index instead of an RGB triple.
        /// </summary>
        [DispId(0x3b)]
        public virtual extern uint GIFTranColor { [return: ComAliasName("stdole.OLE_COLOR")] get; [param: ComAliasName("stdole.OLE_COLOR")] set; }
        [DispId(0x3c)]
        public virtual extern string OCRCharFilter { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x3d)]
        public virtual extern short OCRRecognizeMode { get; set; }
        /// <summary>
        /// Dates are plain strings, not DateTime. The wrapper neither parses nor formats them, so
        /// the text goes to the control exactly as given.
        /// </summary>
        [DispId(0x3e)]
        public virtual extern string PDFCreatedDate { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x3f)]
        public virtual extern bool PDFIsEncrypted { get; set; }
        [DispId(0x40)]
        public virtual extern string PDFModifiedDate { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x41)]
        public virtual extern double PDFVersion { get; set; }
        [DispId(0x42)]
        public virtual extern string PDFOwnerPassword { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x43)]
        public virtual extern string PDFUserPassword { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// The X and Y render resolutions are separate shorts, as with Xdpi and Ydpi.
        /// </summary>
        [DispId(0x44)]
        public virtual extern short PDFRenderDPIX { get; set; }
        [DispId(0x45)]
        public virtual extern short PDFRenderDPIY { get; set; }
        [DispId(0x46)]
        public virtual extern bool EnableDropFile { get; set; }
        [DispId(0x47)]
        public virtual extern short PDFJPEGQuality { get; set; }
        [DispId(0x48)]
        public virtual extern bool PDFUseJPEGCompression { get; set; }
        /// <summary>
        /// The last property id, 0x49 (73). Methods start at 0x4a, so property and method ids form
        /// one run with no gaps or reuse.
        /// </summary>
        [DispId(0x49)]
        public virtual extern bool RefreshAfterLoadImage { get; set; }

        // Métodos
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x4a)]
        public virtual extern void Rotate90();
        /// <summary>
        /// The result is a short status code, not an exception. The meaning of each code is set by
        /// the native control.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x4b)]
        public virtual extern short Save([In] string strFileName, [In] string strFileType);
        /// <summary>
        /// Horizontal and vertical positions are read by two calls while SetScrollBarPos writes
        /// both at once, so reading both costs two round trips to the control.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x4c)]
        public virtual extern short GetHorzScrollBarPos();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x4d)]
        public virtual extern short GetVertScrollBarPos();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x4e)]
        public virtual extern void SetScrollBarPos(short x, short y);
        /// <summary>
        /// A C# bool in these dispatch calls travels as VARIANT_BOOL, where true is -1 and false is
        /// 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x4f)]
        public virtual extern short PrintImage(bool bShow);
        /// <summary>
        /// Written in decimal, 80 is 0x50 and directly follows 0x4f. Several ids here, such as 100,
        /// 150 and 260, are also decimal while their neighbours are hex, so compare ids by value,
        /// not by spelling, before adding a member.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(80)]
        public virtual extern void SetBackgroundColor([ComAliasName("stdole.OLE_COLOR")] uint bgColor);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x51)]
        public virtual extern void Redraw();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x52)]
        public virtual extern short LoadMultiPage([In] string strFileName, short iPage);
        /// <summary>
        /// A short, so a page total above 32767 cannot be reported. LoadMultiPage takes its page
        /// number as a short with the same range.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x53)]
        public virtual extern short GetTotalPage();
        /// <summary>
        /// The size arguments are short like FileWidth, so the same -32768..32767 limit applies.
        /// The file type is a second string beside the name, as in Save.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x54)]
        public virtual extern short SaveBySize([In] string strFileName, [In] string strFileType, short iUserWidth, short iUserHeight);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x55)]
        public virtual extern void Rotate180();
        /// <summary>
        /// Returns a COM StdPicture. The caller holds it through a runtime callable wrapper, and
        /// the native object stays alive until that wrapper is released or collected.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x56)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern stdole.StdPicture Copy2PictureBox();
        /// <summary>
        /// The bitmap handle comes back as a 32-bit int, the same type DrawImageHBITMAP and
        /// DeleteBitmapHandle accept, so the value can be handed to them unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x57)]
        public virtual extern int Copy2HBITMAP();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x58)]
        public virtual extern bool Copy2Clipboard();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x59)]
        public virtual extern short PrintImage2Printer([In] string strPrintName);
        /// <summary>
        /// GetTIFFileName and RemoveTIF take a short index and GetTIFCount returns a short, so the
        /// index and count share the -32768..32767 range.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x5a)]
        public virtual extern bool AddTIF([In] string strFileName);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x5b)]
        public virtual extern bool SaveTIF([In] string strFileName);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x5c)]
        public virtual extern short GetTIFCount();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x5d)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetTIFFileName(short iIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x5e)]
        public virtual extern bool RemoveTIF(short iIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x5f)]
        public virtual extern void RemoveAllTIF();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x60)]
        public virtual extern short Image2PDF([In] string strSourceFile, [In] string strPDFFile);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x61)]
        public virtual extern void Rotate270();
        /// <summary>
        /// Takes one short, unlike RotateAt, whose angle is a double with a background color given
        /// as three shorts.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x62)]
        public virtual extern void Rotate(short iValue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x63)]
        public virtual extern bool PasteFromClipboard();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(100)]
        public virtual extern void SetHashBrushValue(short iBrushStyle, [ComAliasName("stdole.OLE_COLOR")] uint clrForeColor, [ComAliasName("stdole.OLE_COLOR")] uint clrBackColor);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x65)]
        public virtual extern void SetOutlineTextBackColor([ComAliasName("stdole.OLE_COLOR")] uint clrBack);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x66)]
        public virtual extern void SetOutlineTextBorderColor([ComAliasName("stdole.OLE_COLOR")] uint clrBorder);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x67)]
        public virtual extern void SetTextureBrushImage([In] string strImage);
        /// <summary>
        /// The field is passed as IUnknown. Any COM object can be handed in, and the native side
        /// decides which interface it queries for.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x68)]
        public virtual extern bool ReadBinary([MarshalAs(UnmanagedType.IUnknown)] object pField);
        /// <summary>
        /// Passed as IUnknown, like ReadBinary. A managed object given here is exposed through a
        /// COM callable wrapper, so the control can reach only the COM interfaces that object
        /// implements.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x69)]
        public virtual extern bool WriteBinary([MarshalAs(UnmanagedType.IUnknown)] object pField);
        /// <summary>
        /// Takes the same StdPicture type that Copy2PictureBox returns, so a picture can go out of
        /// the control and come back in without conversion.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x6a)]
        public virtual extern void ImportFromPictureBox([In][MarshalAs(UnmanagedType.Interface)] stdole.StdPicture pic);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x6b)]
        public virtual extern void AddBorder(short iBorderWidth, [ComAliasName("stdole.OLE_COLOR")] uint clrBorder);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x6c)]
        public virtual extern void AddGradientBorder(short iBorderWidth, [ComAliasName("stdole.OLE_COLOR")] uint clrColor1, [ComAliasName("stdole.OLE_COLOR")] uint clrColor2, short iGradientMode);
        /// <summary>
        /// Position is short here, while DrawLine, DrawRectangle and the other shape methods take
        /// int coordinates, so x or y above 32767 cannot be used with this method.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x6d)]
        public virtual extern void DrawImage(short iXPos, short iYPos, [In] string strImageFile, [ComAliasName("stdole.OLE_COLOR")] uint clrTranColor, short iAlphaValue);
        /// <summary>
        /// Returns a short count, and GetExifTagsName and GetExifTagsValue take a short index, so
        /// the count and its indexes share one range.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(110)]
        public virtual extern short GetExifTagsCount();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x6f)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetExifTagsName(short index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x70)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetExifTagsValue(short index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x71)]
        public virtual extern void InvertColor();
        /// <summary>
        /// The outcome is only a bool; a caller that ignores it cannot tell whether the tag value
        /// was written.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x72)]
        public virtual extern bool SetExifStringValue([In] string strTagName, [In] string strValue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x73)]
        public virtual extern void Brightness(short iRed, short iGreen, short iBlue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x74)]
        public virtual extern void Contrast(short iValue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x75)]
        public virtual extern void Saturation(short iValue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x76)]
        public virtual extern void Hue(short iRed, short iGreen, short iBlue);
        /// <summary>
        /// Gamma alone among these adjustments takes a double, so a fractional value such as 0.5
        /// passes through intact, while the others accept only whole shorts.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x77)]
        public virtual extern void Gamma(double iValue);
        /// <summary>
        /// Managed callers bind to this member by its spelling, Ligthness, while the control knows
        /// it only as DispId 120. Renaming it changes every C# call site but not the native
        /// binding.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(120)]
        public virtual extern void Ligthness(short iRed, short iGreen, short iBlue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x79)]
        public virtual extern void DeSaturation();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x7a)]
        public virtual extern void Sharpen();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x7b)]
        public virtual extern void AntiNoise(short iValue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x7c)]
        public virtual extern void Diffuse(short iValue);
        /// <summary>
        /// Strength and direction are both short, so passing them swapped still compiles.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x7d)]
        public virtual extern void Emboss(short iValue, short iDirection);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x7e)]
        public virtual extern void Mosaic(short iType, short iValue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x7f)]
        public virtual extern void Monochrome(short iBrightness, [ComAliasName("stdole.OLE_COLOR")] uint clrColor1, [ComAliasName("stdole.OLE_COLOR")] uint clrColor2);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x80)]
        public virtual extern void FocalBW(short iRadius1, short iRadius2, short iX, short iY);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x81)]
        public virtual extern void SharpenEdge(short iValue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(130)]
        public virtual extern void Twirl(short iDegress);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x83)]
        public virtual extern void Noise(short iValue, short iType);
        /// <summary>
        /// Both scroll calls take a single short code, while SetScrollBarPos takes explicit
        /// positions instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x84)]
        public virtual extern void VScroll(short iSBCode);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x85)]
        public virtual extern void HScroll(short iSBCode);
        /// <summary>
        /// The two size arguments are both short, so swapping width and height compiles without
        /// warning. The background is an OLE_COLOR uint like the other color arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x86)]
        public virtual extern short CreateThumbnail([In] string strFileName, [In] string strFileType, short iThumbnailWidth, short iThumbnailHeight, [ComAliasName("stdole.OLE_COLOR")] uint clrBackColor);
        /// <summary>
        /// Marshaled as IUnknown, like ReadBinary. System.IO.Stream implements no COM interface on
        /// its own, so what the control can use depends on the object passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x87)]
        public virtual extern bool LoadFromStream([MarshalAs(UnmanagedType.IUnknown)] object pStream);
        /// <summary>
        /// The page number follows the URL as a short, just as LoadMultiPage takes it after a file
        /// name.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x88)]
        public virtual extern bool LoadImageFromURL([In] string strURL, short iPageNo);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x89)]
        public virtual extern void ZoomIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x8a)]
        public virtual extern void ZoomOut();
        /// <summary>
        /// All four arguments are ref, so C# requires initialized variables, and the caller reads
        /// the rectangle from them after the call. DrawSelectionRect and OCRSetRect take the same
        /// four ints by value in the same order, so the values can be passed straight on.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x8b)]
        public virtual extern void GetSelectionRect(ref int iLeft, ref int iTop, ref int iWidth, ref int iHeight);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(140)]
        public virtual extern bool Crop();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x8d)]
        public virtual extern short Crop2ImageFile([In] string strFileName, [In] string strFileType);
        /// <summary>
        /// Another int bitmap handle, of the same type as Copy2HBITMAP's result.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x8e)]
        public virtual extern int Crop2HBITMAP();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x8f)]
        public virtual extern bool Crop2Clipboard();
        /// <summary>
        /// Each TIF member from here to TIFSwap names its files by path in the arguments and
        /// returns only a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x90)]
        public virtual extern bool TIFDeletePage([In] string strFileName, short iPageNo);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x91)]
        public virtual extern bool TIFMerge([In] string strTIFFile1, [In] string strTIFFile2, [In] string strOutputTIFFile);
        /// <summary>
        /// Takes two output paths, with the split point given by page number; every page argument
        /// in this group is short.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x92)]
        public virtual extern bool TIFSplit([In] string strSourceTIFFile, short iStartFromPageNo, [In] string strOutputTIFFile1, [In] string strOutputTIFFile2);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x93)]
        public virtual extern bool TIFAddPage([In] string strSourceTIFFile, short iInsertAtPageNo, [In] string strAppendTIFFile);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x94)]
        public virtual extern bool TIFSwap([In] string strSourceTIFFile, short iPage1, short iPage2);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x95)]
        public virtual extern void ResetDefaultImage(bool bReDraw);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(150)]
        public virtual extern bool BackupCurrentImage();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x97)]
        public virtual extern void ClearSelectionRect();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x98)]
        public virtual extern void DrawSelectionRect(int iLeft, int iTop, int iWidth, int iHeight);
        /// <summary>
        /// UnmanagedType.Struct on an object parameter marshals it as a VARIANT, so a byte[] passed
        /// as the object arrives as a VARIANT holding a SAFEARRAY of bytes.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x99)]
        public virtual extern bool LoadFromByteArray([MarshalAs(UnmanagedType.Struct)] object pBuffer);
        /// <summary>
        /// Scale is read per axis as a double, while scroll positions are shorts.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x9a)]
        public virtual extern double GetScaleX();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x9b)]
        public virtual extern double GetScaleY();
        /// <summary>
        /// Each OCRGetRecognizedChar* member takes a character index. OCRGetRecognizedCharCount
        /// gives the number of characters these indexes can range over.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x9c)]
        public virtual extern int OCRGetRecognizedCharBottom(int iCharIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x9d)]
        public virtual extern int OCRGetRecognizedCharCode(int iCharIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x9e)]
        public virtual extern int OCRGetRecognizedCharConfidence(int iCharIndex);
        /// <summary>
        /// The count and character indexes are int in the OCR group, unlike the short indexes used
        /// for EXIF tags, TIF entries and PSD layers.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x9f)]
        public virtual extern int OCRGetRecognizedCharCount();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(160)]
        public virtual extern int OCRGetRecognizedCharLeft(int iCharIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xa1)]
        public virtual extern int OCRGetRecognizedCharLine(int iCharIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xa2)]
        public virtual extern int OCRGetRecognizedCharRight(int iCharIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xa3)]
        public virtual extern int OCRGetRecognizedCharSpaces(int iCharIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xa4)]
        public virtual extern int OCRGetRecognizedCharTop(int iCharIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xa5)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string OCRGetRecognizedText();
        /// <summary>
        /// A bool read once per call. The OCRRecognized event, which delivers a bSuccess flag, is
        /// the other OCR outcome signal in this class.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xa6)]
        public virtual extern bool OCRIsRecognizing();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xa7)]
        public virtual extern bool OCRSaveRecognizedText([In] string strTextFile);
        /// <summary>
        /// Takes left, top, width and height as ints in the same order as DrawSelectionRect and
        /// BarCodeReadByZone, so one rectangle's four values fit any of them.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xa8)]
        public virtual extern void OCRSetRect(int iLeft, int iTop, int iWidth, int iHeight);
        /// <summary>
        /// Dictionary type and path travel together, in the same order as in OCR2SearchablePDF and
        /// OCR2SearchableMultipagePDF.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xa9)]
        public virtual extern short OCRStartScan(short iDictionaryType, [In] string strDictionaryPath);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xaa)]
        public virtual extern void OCRStopScan();
        /// <summary>
        /// The ConvertTo members take no arguments and return nothing, so they report no result to
        /// the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xab)]
        public virtual extern void ConvertTo16bppRGB555();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xac)]
        public virtual extern short OCR2SearchableMultipagePDF([In] string strPDFFile, short iDictionaryType, [In] string strDictionaryPath);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xad)]
        public virtual extern short OCR2SearchablePDF([In] string strPDFFile, short iDictionaryType, [In] string strDictionaryPath);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xae)]
        public virtual extern void ConvertTo16bppRGB565();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xaf)]
        public virtual extern void ConvertTo1bpp();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xb0)]
        public virtual extern void ConvertTo24bpp();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xb1)]
        public virtual extern void ConvertTo32bpp();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xb2)]
        public virtual extern void ConvertTo32bppARGB();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xb3)]
        public virtual extern void ConvertTo4bpp();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(180)]
        public virtual extern void ConvertTo8bpp();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xb5)]
        public virtual extern void ConvertTo8bppGrayScale();
        /// <summary>
        /// Three strings come first, then page number and bit depth as two shorts; passing those
        /// two swapped still compiles.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xb6)]
        public virtual extern short ExportTIF([In] string strInputFile, [In] string strOutputFile, [In] string strFileType, short iPageNo, short iBpp);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xb7)]
        public virtual extern void Median(short iSize);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xb8)]
        public virtual extern void Blur();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xb9)]
        public virtual extern void DrawPageOnly(short iPage);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xba)]
        public virtual extern void ClearDrawPageOnly();
        /// <summary>
        /// Type, value and score are each read by a short index; BarCodeReadFullPage and
        /// BarCodeReadByZone both return a short.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xbb)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string BarCodeGetType(short iIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xbc)]
        public virtual extern short BarCodeReadFullPage();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xbd)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string BarCodeGetValue(short iIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(190)]
        public virtual extern short BarCodeReadByZone(int iLeft, int iTop, int iWidth, int iHeight);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xbf)]
        public virtual extern short BarCodeGetScore(short iIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xc0)]
        public virtual extern void ClearRotateMultiPageOnly();
        /// <summary>
        /// Uses the ROTATE_TYPE enum, while Rotate takes a plain short. RotateMultiPageOnly adds a
        /// short page number before the same enum.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xc1)]
        public virtual extern void RotateMultiPage(ROTATE_TYPE iRotateType);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xc2)]
        public virtual extern void RotateMultiPageOnly(short iPage, ROTATE_TYPE iRotateType);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xc3)]
        public virtual extern short TIFGetCompressionInfo([In] string strSourceTIF);
        /// <summary>
        /// The input list is a single string and its separator comes separately in strDelimit, so
        /// the two must agree: a list joined with ';' needs ';' passed here.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xc4)]
        public virtual extern short TIFMergeMultiFiles([In] string strTIFFFileList, [In] string strOutputTIFFile, [In] string strDelimit);
        /// <summary>
        /// The angle is a double and the background color is three shorts for red, green and blue,
        /// not an OLE_COLOR as in most other color arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xc5)]
        public virtual extern void RotateAt(double iAngle, short iBgRedColor, short iBgGreenColor, short iBgBlueColor);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xc6)]
        public virtual extern bool TIFExportPages([In] string strSourceTIF, short iStartPage, short iEndPage, [In] string strOutputDir);
        /// <summary>
        /// Each ClearDraw member takes no arguments and matches by name one Draw method below:
        /// ClearDrawArc with DrawArc, and so on through ClearDrawTexturedLine.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xc7)]
        public virtual extern void ClearDrawArc();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(200)]
        public virtual extern void ClearDrawBezier();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xc9)]
        public virtual extern void ClearDrawEllipse();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xca)]
        public virtual extern void ClearDrawFillEllipse();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xcb)]
        public virtual extern void ClearDrawFillPie();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xcc)]
        public virtual extern void ClearDrawFillRectangle();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xcd)]
        public virtual extern void ClearDrawLine();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xce)]
        public virtual extern void ClearDrawPie();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xcf)]
        public virtual extern void ClearDrawRectangle();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xd0)]
        public virtual extern void ClearDrawTexturedLine();
        /// <summary>
        /// Rectangle values are int, pen values short and angles double. Opacity is a separate
        /// short iAlpha rather than part of the uint color.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xd1)]
        public virtual extern void DrawArc(int iLeft, int iTop, int iWidth, int iHeight, short iPenWidth, short iDashStyle, double iStartAngle, double iSweepAngle, [ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);
        /// <summary>
        /// Takes four points as eight ints in x, y order, with iLeft1 and iTop1 first and iLeft4
        /// and iTop4 last.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(210)]
        public virtual extern void DrawBezier(int iLeft1, int iTop1, int iLeft2, int iTop2, int iLeft3, int iTop3, int iLeft4, int iTop4, short iPenWidth, short iDashStyle, [ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xd3)]
        public virtual extern void DrawEllipse(int iX, int iY, int iWidth, int iHeight, short iPenWidth, short iDashStyle, [ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xd4)]
        public virtual extern void DrawFillEllipse(int iX, int iY, int iWidth, int iHeight, [ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xd5)]
        public virtual extern void DrawFillPie(int iLeft, int iTop, int iWidth, int iHeight, double iStartAngle, double iSweepAngle, [ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xd6)]
        public virtual extern void DrawFillRectangle(int iLeft, int iTop, int iWidth, int iHeight, [ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);
        /// <summary>
        /// Unlike DrawImage, this takes a width, a height and an interpolation mode, all short like
        /// the position.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xd7)]
        public virtual extern void DrawImageEx(short iXPos, short iYPos, short iWidth, short iHeight, [In] string strImageFile, [ComAliasName("stdole.OLE_COLOR")] uint clrTranColor, short iAlphaValue, short iInterpolationMode);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xd8)]
        public virtual extern void DrawLine(int iLeft1, int iTop1, int iLeft2, int iTop2, short iPenWidth, short iDashStyle, [ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xd9)]
        public virtual extern void DrawPie(int iLeft, int iTop, int iWidth, int iHeight, short iPenWidth, short iDashStyle, double iStartAngle, double iSweepAngle, [ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xda)]
        public virtual extern void DrawRectangle(int iLeft, int iTop, int iWidth, int iHeight, short iPenWidth, short iDashStyle, [ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);
        /// <summary>
        /// Takes a texture file path where the other line and shape methods take an OLE_COLOR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xdb)]
        public virtual extern void DrawTexturedLine(int iLeft1, int iTop1, int iLeft2, int iTop2, short iPenWidth, short iDashStyle, [In] string strTextureFilePath, short iAlpha, bool bAntiAlias);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(220)]
        public virtual extern void OCRScanTextAsync(bool bAsync);
        /// <summary>
        /// The text position is short, like DrawImage, while shape coordinates are int.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xdd)]
        public virtual extern void DrawText(short iXPos, short iYPos, [In] string strText, bool bAntiAlias);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xde)]
        public virtual extern void DrawTextAlignment(short iAlignment);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xdf)]
        public virtual extern double BlankPageGetConfidence();
        /// <summary>
        /// Takes a double, the type BlankPageGetConfidence returns, so one call's result can be
        /// passed to the other.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xe0)]
        public virtual extern bool BlankPageIsBlank(double iConfidence);
        /// <summary>
        /// Accepts the int handle type returned by Copy2HBITMAP, Crop2HBITMAP and
        /// BarCodeWriterSaveHBITMAP.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xe1)]
        public virtual extern void DeleteBitmapHandle(int iBitmapHandle);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xe2)]
        public virtual extern void DrawImageHBITMAP(short iXPos, short iYPos, int hBitmapHandle, [ComAliasName("stdole.OLE_COLOR")] uint clrTranColor, short iAlphaValue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xe3)]
        public virtual extern void BarCodeWriterFitToRect(bool bFit);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xe4)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string BarCodeWriterGetErrorMessage();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xe5)]
        public virtual extern void BarCodeWriterLeftTopPos(int iLeft, int iTop);
        /// <summary>
        /// The BarCodeWriter setters return nothing. The results this group does return are this
        /// short, BarCodeWriterSave's short and the BarCodeWriterGetErrorMessage string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(230)]
        public virtual extern short BarCodeWriterPreview();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xe7)]
        public virtual extern short BarCodeWriterSave([In] string strFileName, [In] string strFileType);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xe8)]
        public virtual extern int BarCodeWriterSaveHBITMAP();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xe9)]
        public virtual extern void BarCodeWriterSetFontSize(short iFontSize);
        /// <summary>
        /// Height and output area are int, while the writer's font size is a short.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xea)]
        public virtual extern void BarCodeWriterSetHeight(int iHeight);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xeb)]
        public virtual extern void BarCodeWriterSetOutputArea(int iWidth, int iHeight);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xec)]
        public virtual extern void BarCodeWriterSetStandard(short iIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xed)]
        public virtual extern void BarCodeWriterSetValue([In] string strValue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xee)]
        public virtual extern void BarCodeWriterShowCheckDigit(bool bShow);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xef)]
        public virtual extern void BarCodeWriterShowText(bool bShow);
        /// <summary>
        /// The elapse value is an int while frame indexes are short. The DICOMPlaying event reports
        /// a short iFrameIndex, the same type DICOMDisplayFrame takes.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(240)]
        public virtual extern bool DICOMDisplayAllFrame(int iElapse);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xf1)]
        public virtual extern bool DICOMDisplayAllFrameStartFrom(short iStartFrameIndex, int iElapse);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xf2)]
        public virtual extern bool DICOMDisplayFrame(short iFrameIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xf3)]
        public virtual extern int DICOMGetTagsCount();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xf4)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string DICOMGetTagsName(int iIndex);
        /// <summary>
        /// Sub-items are addressed by a pair of tag index and sub-item index, both int, as the name
        /// and value getters below take them.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xf5)]
        public virtual extern int DICOMGetTagsSubItemCount(int iIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xf6)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string DICOMGetTagsSubItemName(int iIndex, int iSubItemIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xf7)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string DICOMGetTagsSubItemValue(int iIndex, int iSubItemIndex);
        /// <summary>
        /// DICOM pages are counted by a member separate from GetTotalPage, with the same short
        /// return type.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xf8)]
        public virtual extern short DICOMGetTotalPage();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xf9)]
        public virtual extern bool DICOMLoadImage([In] string strFileName);
        /// <summary>
        /// The Draw variant adds pen width and dash style. Both variants take search direction and
        /// case sensitivity as bools and opacity as a short.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(250)]
        public virtual extern bool PDFFindTextDrawRect([In] string strText, bool bFindBackward, bool bCaseSensitive, short iPenWidth, short iDashStyle, [ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xfb)]
        public virtual extern bool PDFFindTextFillRect([In] string strText, bool bFindBackward, bool bCaseSensitive, [ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xfc)]
        public virtual extern void OCR2SearchablePDFStop();
        /// <summary>
        /// Each layer getter below takes the same short index, and a layer's position and size come
        /// back through four separate calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xfd)]
        public virtual extern short PSDGetLayerCount();
        /// <summary>
        /// Returns a bool and takes the same short index as the layer getters.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xfe)]
        public virtual extern bool PSDShowLayerImage(short iIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0xff)]
        public virtual extern short PSDGetLayerHeight(short iIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x100)]
        public virtual extern short PSDGetLayerLeft(short iIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x101)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string PSDGetLayerName(short iIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x102)]
        public virtual extern short PSDGetLayerOpacity(short iIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x103)]
        public virtual extern short PSDGetLayerTop(short iIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(260)]
        public virtual extern short PSDGetLayerWidth(short iIndex);
        /// <summary>
        /// Takes fifteen arguments: page and font size are short and column and row int. The colors
        /// are six shorts, background red, green and blue then foreground, rather than OLE_COLOR
        /// values.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x105)]
        public virtual extern bool DocxAddChar(short iPageNo, [In] string strChar, int iCol, int iRow, [In] string strFontName, short iFontSize, short iBgColorR, short iBgColorG, short iBgColorB, short iFgColorR, short iFgColorG, short iFgColorB, bool bBold, bool bItalic, bool bUnderline);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x106)]
        public virtual extern bool DocxAddImage([In] string strImageFile);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x107)]
        public virtual extern bool DocxCreateFile([In] string strDocxFile);
        /// <summary>
        /// The PDF and TIFF converters take only a source path and an output path and return a
        /// bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x108)]
        public virtual extern bool DocxPDF2Docx([In] string strSourceImage, [In] string strOutputDocx);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x109)]
        public virtual extern bool DocxTIFF2Docx([In] string strSourceImage, [In] string strOutputDocx);

        // Eventos

        public virtual extern event _DImageViewerEvents_ClickEventHandler Click;
        /// <summary>
        /// Extern events have no managed add or remove bodies. Subscribing goes through the
        /// runtime's COM event support for the source interface named in ComSourceInterfaces.
        /// </summary>
        public virtual extern event _DImageViewerEvents_DblClickEventHandler DblClick;
        /// <summary>
        /// This delegate resolves in SCRIBBLELib and is a different type from AxSCRIBBLELib's
        /// delegate of the same name.
        /// </summary>
        public virtual extern event _DImageViewerEvents_MouseMoveEventHandler MouseMove;
        public virtual extern event _DImageViewerEvents_MouseDownEventHandler MouseDown;
        public virtual extern event _DImageViewerEvents_MouseUpEventHandler MouseUp;
        public virtual extern event _DImageViewerEvents_KeyDownEventHandler KeyDown;
        public virtual extern event _DImageViewerEvents_KeyUpEventHandler KeyUp;
        public virtual extern event _DImageViewerEvents_KeyPressEventHandler KeyPress;
        public virtual extern event _DImageViewerEvents_SelectionRectDrawnEventHandler SelectionRectDrawn;
        public virtual extern event _DImageViewerEvents_OCRRecognizedEventHandler OCRRecognized;
        public virtual extern event _DImageViewerEvents_DICOMPlayingEventHandler DICOMPlaying;
        /// <summary>
        /// Twelve events in the same order as the twelve methods of AxImageViewerEventMulticaster,
        /// from Click to OCRPDFA, so the two lists line up one for one.
        /// </summary>
        public virtual extern event _DImageViewerEvents_OCRPDFAEventHandler OCRPDFA;
    }
}
