/*
 * Gives managed code late-bound access to a COM control object. Each property access and each
 * method call becomes one IDispatch::Invoke carrying the member's DispId, with its arguments
 * packed into VARIANTs. Strings cross as BSTRs, bool as VARIANT_BOOL, short and int as 16-bit and
 * 32-bit integers, and double as VT_R8. Colors cross as unsigned OLE_COLOR numbers, and picture or
 * stream objects as interface pointers. The declarations hold no state, since every value lives in
 * the control, so some member groups depend on call order: one call fills a list, selection or
 * setting that later calls read. The type-library flags mark the interface as hidden and
 * dispatchable.
 */
namespace SCRIBBLELib
{
    /// <summary>
    /// Dispatch-only COM interface: every call goes through IDispatch::Invoke, looked up by the
    /// DispId on each member, so the member order here has no effect on binding. The Guid must
    /// match the interface ID in the control's type library, or the cast from the control object
    /// fails at run time.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport]
    [global::System.Runtime.InteropServices.Guid("C9460281-3EED-11D0-A647-00A0C91EF7B9")]
    [global::System.Runtime.InteropServices.InterfaceType(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DImageViewer
    {
        /// <summary>
        /// The properties hold DispIds 1 to 73, the numbers AxImageViewer gives them. OLE_COLOR values
        /// are unsigned ints, as in the methods below.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1)]
        string FileName { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// ViewSize crosses as VT_R8, a 64-bit double, so a fractional value such as 1.25 reaches
        /// the control unrounded. Each get or set is its own Invoke round trip to the control. Code
        /// that reads it many times in a loop saves calls by copying it to a local first.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(2)]
        double ViewSize { get; set; }

        /// <summary>
        /// A 16-bit property. Code that holds an int must cast it. In an unchecked context
        /// (short)40000 becomes 40000 - 65536 = -25536, and that is what the control receives. In a
        /// checked context the same cast throws OverflowException before any call is made.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(3)]
        short View { get; set; }

        /// <summary>
        /// Bools travel as VARIANT_BOOL, where true is -1 (all 16 bits set) and false is 0. The
        /// marshaler converts both ways, so C# code reads and writes plain true and false and never
        /// sees the -1.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(4)]
        bool Border { get; set; }

        /// <summary>
        /// A VARIANT_BOOL flag like Border. Any nonzero VARIANT_BOOL that comes back from the
        /// control reads as true on the managed side, so only 0 maps to false.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(5)]
        bool HighQuality { get; set; }

        /// <summary>
        /// Nothing is cached on the managed side, so a get always sends a fresh Invoke and returns
        /// whatever the control holds at that moment, including any change the control made itself
        /// since the last set.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(6)]
        bool OutputGrayScale { get; set; }

        /// <summary>
        /// A 16-bit dimension. C# promotes arithmetic on two shorts to int, which matters when the
        /// result is stored: 300 * 200 = 60000 is a valid int, but it does not fit back into a
        /// short without wrapping to -5536.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(7)]
        short FileWidth { get; set; }

        /// <summary>
        /// Pairs with FileWidth. An aspect ratio needs floating point. (double)FileWidth /
        /// FileHeight gives 640 / 480 = 1.333, while integer division of the same two shorts gives
        /// 1 and loses the fraction.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(8)]
        short FileHeight { get; set; }

        /// <summary>
        /// A path sent as a BSTR. Each set copies the managed string into a new BSTR for that one
        /// call, so editing the variable afterwards does not reach the control until the property
        /// is set again.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(9)]
        string CursorFileName { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// A flag that sits beside CursorFileName. The declaration puts no order on setting the
        /// two, so any dependence between them is held in the control, not enforced here.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(10)]
        bool ShowCustomCursor { get; set; }

        /// <summary>
        /// A 16-bit number with no range stated in the declaration. Values outside what the control
        /// accepts pass through this layer unchecked and reach Invoke as given.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(11)]
        short JPEGQuality { get; set; }

        /// <summary>
        /// Text property marshaled as a BSTR in both directions, like FileName. A get returns a
        /// managed copy, so changing that string does not change the control's value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(12)]
        string LicenseKey { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// Typed as an enum, so the compiler keeps callers to named members. A cast such as
        /// (TIF_COMPRESSION)99 still compiles, and the bare integer 99 then reaches the control
        /// with no check on this side.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(13)]
        TIF_COMPRESSION TIFCompression { get; set; }

        /// <summary>
        /// PDFCreator through PDFKeyword are separate string properties, each with its own DispId.
        /// Writing one sends exactly one Invoke and leaves the others unchanged, so setting all six
        /// costs six round trips.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(14)]
        string PDFCreator { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// BSTR text property in the same group as PDFCreator. It is set and read without reference
        /// to the other five.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(15)]
        string PDFAuthor { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// Set and read on its own DispId. A null C# string crosses as a null BSTR, and
        /// string.Empty as a zero-length one.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(16)]
        string PDFProducer { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// Title text as a BSTR. Like the other PDF text values it is held by the control, so
        /// reading it back gives the control's copy, not the caller's variable.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(17)]
        string PDFTitle { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// Subject text, another independent BSTR property in the PDF group.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(18)]
        string PDFSubject { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// Keyword text sent as a single BSTR. The declaration sets no separator rule, so how
        /// several keywords are joined inside the string is up to the control.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(19)]
        string PDFKeyword { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// VARIANT_BOOL flag read and written through its own DispId, separate from ShowImage.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(20)]
        bool ShowText { get; set; }

        /// <summary>
        /// Packed as 0x00BBGGRR, so pure red is 0x000000FF = 255, pure green 0x0000FF00 = 65280,
        /// and RGB(0,128,255) is 0x00FF8000 = 16744448. ColorTranslator.ToOle returns an int, and
        /// for ordinary colors a plain (uint) cast gives this value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(21)]
        uint TextColor { [return: global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; [param: global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// Font name as a BSTR. The declaration does not check that the name matches an installed
        /// font, so any check is the control's.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(22)]
        string TextFontName { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// Size as a 16-bit number. A float size such as Font.Size must be converted first, and
        /// (short)10.5f truncates toward zero to 10.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(23)]
        short TextFontSize { get; set; }

        /// <summary>
        /// A raw 16-bit style code with no enum in this interface, so callers pass numbers whose
        /// meanings the control defines.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(24)]
        short TextFontStyle { get; set; }

        /// <summary>
        /// Another raw 16-bit code, independent of TextFontStyle at DispId 24, so setting one
        /// leaves the other as it was.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(25)]
        short TextStyle { get; set; }

        /// <summary>
        /// VARIANT_BOOL flag under its own DispId, read and written like the other flags.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(26)]
        bool IsUseExif { get; set; }

        /// <summary>
        /// PrintColCount through PrintVertAlign are 16-bit or VARIANT_BOOL settings held in the
        /// control, each read or written by a separate Invoke. Nothing in the declaration ties them
        /// to one print call, so any grouping among them belongs to the control.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(27)]
        short PrintColCount { get; set; }

        /// <summary>
        /// PrintEndPage and PrintStartPage are both shorts. Keeping the start page no greater than
        /// the end page is up to the caller, because this layer forwards each value as given.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(28)]
        short PrintEndPage { get; set; }

        /// <summary>
        /// A 16-bit alignment code, paired with PrintVertAlign at DispId 38 and set separately from
        /// it.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(29)]
        short PrintHorzAlign { get; set; }

        /// <summary>
        /// A 16-bit margin value. Its unit is not fixed by this declaration, so values must follow
        /// the control's convention.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(30)]
        short PrintMarginX { get; set; }

        /// <summary>
        /// Vertical counterpart of PrintMarginX, with the same 16-bit type and range.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(31)]
        short PrintMarginY { get; set; }

        /// <summary>
        /// VARIANT_BOOL flag among the print settings.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(32)]
        bool PrintOutline { get; set; }

        /// <summary>
        /// Counterpart of PrintColCount. The product PrintColCount * PrintRowCount is computed as
        /// int in C#, so 200 * 200 = 40000 does not overflow there, even though no short could hold
        /// it.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(33)]
        short PrintRowCount { get; set; }

        /// <summary>
        /// 16-bit spacing value, paired with PrintSpaceY.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(34)]
        short PrintSpaceX { get; set; }

        /// <summary>
        /// Vertical counterpart of PrintSpaceX, also 16-bit.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(35)]
        short PrintSpaceY { get; set; }

        /// <summary>
        /// 16-bit start page. The caller keeps it ordered against PrintEndPage, because nothing
        /// here compares the two.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(36)]
        short PrintStartPage { get; set; }

        /// <summary>
        /// VARIANT_BOOL flag among the print settings.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(37)]
        bool PrintStretch { get; set; }

        /// <summary>
        /// 16-bit alignment code, paired with PrintHorzAlign.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(38)]
        short PrintVertAlign { get; set; }

        /// <summary>
        /// VARIANT_BOOL flag, set independently of ShowText.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(39)]
        bool ShowImage { get; set; }

        /// <summary>
        /// 16-bit alpha value. A Color.A byte such as 128 widens to short implicitly, so it can be
        /// assigned without a cast. An int holding the same number still needs one.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(40)]
        short TextAlphaValue { get; set; }

        /// <summary>
        /// Enum-typed like TIFCompression. The enum value crosses as its underlying integer, and a
        /// cast can still pass a number that names no member.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(41)]
        MOUSE_TRACKMODE MouseTrackMode { get; set; }

        /// <summary>
        /// A second cursor path, separate from CursorFileName. Both are BSTRs whose files the
        /// control opens itself.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(42)]
        string GrabScrollCursorFileName { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// 16-bit resolution value. A fractional DPI such as the float from Graphics.DpiX must be
        /// cast, and 96.0f becomes 96.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(43)]
        short Xdpi { get; set; }

        /// <summary>
        /// Vertical counterpart of Xdpi, with the same 16-bit range.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(44)]
        short Ydpi { get; set; }

        /// <summary>
        /// PrintSetQuality through PrintSetScale form a second block of print settings. Most are
        /// shorts, custom paper size and copies are ints, scale is a double and the document name
        /// is a BSTR.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(45)]
        short PrintSetQuality { get; set; }

        /// <summary>
        /// Raw 16-bit color-mode code with no enum here.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(46)]
        short PrintSetColor { get; set; }

        /// <summary>
        /// Raw 16-bit orientation code with no enum here.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(47)]
        short PrintSetOrientation { get; set; }

        /// <summary>
        /// Raw 16-bit paper-size code. The two custom-size properties that follow are ints rather
        /// than shorts.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(48)]
        short PrintSetPaperSize { get; set; }

        /// <summary>
        /// 32-bit, unlike most sizes in this interface, so a value such as 40000 passes without any
        /// cast or wrap.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(49)]
        int PrintSetCustomPaperWidth { get; set; }

        /// <summary>
        /// Height partner of PrintSetCustomPaperWidth, also a 32-bit int.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(50)]
        int PrintSetCustomPaperHeight { get; set; }

        /// <summary>
        /// 32-bit copy count, so an int variable assigns directly with no cast.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(51)]
        int PrintSetCopies { get; set; }

        /// <summary>
        /// Raw 16-bit paper-source code.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(52)]
        short PrintSetPaperSource { get; set; }

        /// <summary>
        /// Raw 16-bit duplex code.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(53)]
        short PrintSetDuplex { get; set; }

        /// <summary>
        /// Document name as a BSTR, held by the control and copied out on each get.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(54)]
        string PrintSetDocumentName { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// Double scale factor crossing as VT_R8, so a value such as 0.75 reaches the control
        /// unrounded and an int such as 2 converts implicitly.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(55)]
        double PrintSetScale { get; set; }

        /// <summary>
        /// 16-bit count that the declaration does not range-check.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(56)]
        short GIFMaxColor { get; set; }

        /// <summary>
        /// Raw 16-bit quantizer code with no enum in this interface.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(57)]
        short GIFQuantizer { get; set; }

        /// <summary>
        /// VARIANT_BOOL flag among the GIF settings.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(58)]
        bool GIFErrorDiffusion { get; set; }

        /// <summary>
        /// Packed OLE_COLOR. A system color passed through ColorTranslator.ToOle sets the high bit:
        /// SystemColors.Window gives 0x80000005, which is -2147483643 as the returned int.
        /// unchecked((uint)x) turns it into 2147483653.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(59)]
        uint GIFTranColor { [return: global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; [param: global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// Filter text as a BSTR. The characters it lists, and how the control reads them, are not
        /// set by this declaration.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(60)]
        string OCRCharFilter { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// Raw 16-bit mode code with no enum here.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(61)]
        short OCRRecognizeMode { get; set; }

        /// <summary>
        /// A date held as text, not as a COM DATE, so no DateTime conversion happens here. The
        /// caller formats and parses the string itself.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(62)]
        string PDFCreatedDate { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// VARIANT_BOOL flag. The two password strings that follow are separate properties with
        /// their own DispIds.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(63)]
        bool PDFIsEncrypted { get; set; }

        /// <summary>
        /// Text date like PDFCreatedDate. The string crosses as it is, with no DateTime conversion.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(64)]
        string PDFModifiedDate { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// Version as a double, so a value such as 1.4 crosses as VT_R8. 1.4 has no exact binary
        /// form, so comparing it with == can fail where a tolerance test would pass.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(65)]
        double PDFVersion { get; set; }

        /// <summary>
        /// BSTR string property under its own DispId, set and read like the other text values.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(66)]
        string PDFOwnerPassword { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// BSTR string property, set independently of PDFOwnerPassword.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(67)]
        string PDFUserPassword { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// 16-bit horizontal render resolution.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(68)]
        short PDFRenderDPIX { get; set; }

        /// <summary>
        /// Vertical partner of PDFRenderDPIX. Both are shorts and are set by separate calls.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(69)]
        short PDFRenderDPIY { get; set; }

        /// <summary>
        /// VARIANT_BOOL flag under its own DispId.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(70)]
        bool EnableDropFile { get; set; }

        /// <summary>
        /// 16-bit quality value, distinct from JPEGQuality at DispId 11, so setting one does not
        /// change the other on this side.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(71)]
        short PDFJPEGQuality { get; set; }

        /// <summary>
        /// VARIANT_BOOL flag, set independently of PDFJPEGQuality.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(72)]
        bool PDFUseJPEGCompression { get; set; }

        /// <summary>
        /// VARIANT_BOOL flag and the last property; from DispId 74 onward the members are methods
        /// invoked as calls, not as property gets and puts.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(73)]
        bool RefreshAfterLoadImage { get; set; }

        /// <summary>
        /// ComImport members carry no body. InternalCall tells the runtime to supply the call stub,
        /// and that stub forwards to the COM object. Renaming a member is harmless, but changing a
        /// DispId sends the call to a different method on the control, or to none.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(74)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Rotate90();

        /// <summary>
        /// Both strings are marshaled as BSTRs. A null C# string arrives as a null BSTR, so the
        /// control sees no text at all rather than an empty string. The short result comes back as
        /// a 16-bit value, so callers must compare against 16-bit codes.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(75)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short Save([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileName, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileType);

        /// <summary>
        /// Returns a 16-bit position. Any position the control holds outside -32768..32767 cannot
        /// be reported through this signature.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(76)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short GetHorzScrollBarPos();

        /// <summary>
        /// Same 16-bit return as GetHorzScrollBarPos. Reading both before a change lets the caller
        /// hand the pair to SetScrollBarPos later with no conversion.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(77)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short GetVertScrollBarPos();

        /// <summary>
        /// Takes the same 16-bit range that the two getters return, so a value read from them can
        /// be passed straight back.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(78)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetScrollBarPos(short x, short y);

        /// <summary>
        /// bShow crosses as VARIANT_BOOL. The short result is a raw code whose meanings come from
        /// the control, not from this declaration.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(79)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short PrintImage(bool bShow);

        /// <summary>
        /// OLE_COLOR travels as an unsigned 32-bit value. The ComAliasName only records the
        /// type-library alias and does not convert from System.Drawing.Color. Callers must pack the
        /// value themselves, for example with ColorTranslator.ToOle.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(80)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetBackgroundColor([global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint bgColor);

        /// <summary>
        /// No arguments and no result, so the call is a bare command sent through Invoke with an
        /// empty argument list.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(81)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Redraw();

        /// <summary>
        /// The page number is a short, so no page beyond 32767 can be addressed through this call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(82)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short LoadMultiPage([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileName, short iPage);

        /// <summary>
        /// 16-bit count. Whether page numbers passed to LoadMultiPage start at 0 or 1 is not fixed
        /// here. A loop with an int counter must cast it with (short) for each LoadMultiPage call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(83)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short GetTotalPage();

        /// <summary>
        /// Width and height are shorts, which caps the requested output size at 32767 pixels on
        /// each side.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(84)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short SaveBySize([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileName, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileType, short iUserWidth, short iUserHeight);

        /// <summary>
        /// No arguments. One of three fixed-angle calls beside Rotate90 and Rotate270; Rotate takes
        /// a value instead.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(85)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Rotate180();

        /// <summary>
        /// The picture comes back as a stdole.StdPicture COM interface pointer. The runtime wraps
        /// it in an RCW, and that wrapper keeps the COM object alive until it is released or
        /// collected.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(86)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        global::stdole.StdPicture Copy2PictureBox();

        /// <summary>
        /// The handle is returned as a 32-bit int. Callers must treat it as an opaque value and not
        /// do arithmetic on it.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(87)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Copy2HBITMAP();

        /// <summary>
        /// A COM VARIANT_BOOL result is marshaled to a C# bool.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(88)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool Copy2Clipboard();

        /// <summary>
        /// Printer name as a BSTR. The short result is a raw code, like the one from PrintImage.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(89)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short PrintImage2Printer([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strPrintName);

        /// <summary>
        /// AddTIF, SaveTIF, GetTIFCount, GetTIFFileName, RemoveTIF and RemoveAllTIF act together on
        /// one list inside the control. Indexes passed to GetTIFFileName and RemoveTIF refer to
        /// that list.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(90)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool AddTIF([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileName);

        /// <summary>
        /// Writes out the list built by AddTIF. The VARIANT_BOOL result arrives as a C# bool.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(91)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool SaveTIF([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileName);

        /// <summary>
        /// List length as a short. The list lives in the control, so re-read the length after
        /// AddTIF or RemoveTIF rather than keeping a managed counter that can drift from it.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(92)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short GetTIFCount();

        /// <summary>
        /// The name comes back as a BSTR, which the marshaler copies into a managed string and then
        /// frees.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(93)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetTIFFileName(short iIndex);

        /// <summary>
        /// Takes a 16-bit index into the shared list and reports success as a bool. An index at or
        /// above GetTIFCount lies outside that list.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(94)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool RemoveTIF(short iIndex);

        /// <summary>
        /// Empties the whole shared list in one call. Afterwards GetTIFCount is the source for the
        /// new length.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(95)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoveAllTIF();

        /// <summary>
        /// Source and destination paths as BSTRs. Both are strings, so swapping them compiles
        /// without warning. The short result is a raw code.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(96)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short Image2PDF([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strSourceFile, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strPDFFile);

        /// <summary>
        /// No arguments, like Rotate90 and Rotate180.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(97)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Rotate270();

        /// <summary>
        /// Takes a 16-bit value whose unit and allowed values the control sets. A constant such as
        /// Rotate(45) compiles without a cast because 45 fits in a short, but an int variable needs
        /// one. RotateAt takes a double angle instead.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(98)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Rotate(short iValue);

        /// <summary>
        /// Returns a VARIANT_BOOL as a bool. Copy2Clipboard and Crop2Clipboard are the calls on the
        /// other side of the clipboard.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(99)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool PasteFromClipboard();

        /// <summary>
        /// Takes a 16-bit style value and two OLE_COLOR values that the caller packs as unsigned
        /// 32-bit numbers.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(100)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetHashBrushValue(short iBrushStyle, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrForeColor, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrBackColor);

        /// <summary>
        /// One packed OLE_COLOR. Black is 0 and white is 0x00FFFFFF = 16777215; a literal up to
        /// that size assigns to uint with no cast.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(101)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetOutlineTextBackColor([global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrBack);

        /// <summary>
        /// Packed OLE_COLOR, like SetOutlineTextBackColor, sent by its own call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(102)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetOutlineTextBorderColor([global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrBorder);

        /// <summary>
        /// Image path as a BSTR. The control opens the file itself, so the caller passes a path
        /// rather than image data.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(103)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetTextureBrushImage([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strImage);

        /// <summary>
        /// pField is passed as a bare IUnknown pointer. The object given must expose the COM
        /// interfaces the control queries for, because the declaration itself puts no type on it.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(104)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool ReadBinary([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pField);

        /// <summary>
        /// Uses the same IUnknown passing as ReadBinary, so the object given must expose whatever
        /// interface the control queries for.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(105)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool WriteBinary([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pField);

        /// <summary>
        /// Passes the caller's StdPicture interface pointer to the control. The caller's RCW stays
        /// valid after the call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(106)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ImportFromPictureBox([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)] global::stdole.StdPicture pic);

        /// <summary>
        /// Width is 16-bit and color is a packed OLE_COLOR, so AddBorder(5, 0x00FF0000) passes
        /// width 5 and pure blue, 16711680. Both constants compile without casts.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(107)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddBorder(short iBorderWidth, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrBorder);

        /// <summary>
        /// Carries two packed OLE_COLOR values. iGradientMode is a raw 16-bit code with no enum in
        /// this file.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(108)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddGradientBorder(short iBorderWidth, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrColor1, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrColor2, short iGradientMode);

        /// <summary>
        /// Coordinates and the alpha value are shorts. clrTranColor is a packed OLE_COLOR.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(109)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawImage(short iXPos, short iYPos, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strImageFile, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrTranColor, short iAlphaValue);

        /// <summary>
        /// GetExifTagsCount, GetExifTagsName and GetExifTagsValue share one index space. An index
        /// passed to the name and value getters must be below the count.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(110)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short GetExifTagsCount();

        /// <summary>
        /// Index is a short, in the same index space as GetExifTagsValue. The name comes back as a
        /// BSTR that is copied into a managed string.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(111)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetExifTagsName(short index);

        /// <summary>
        /// Takes the same index as GetExifTagsName, so reading both at one index pairs a tag's name
        /// with its value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(112)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetExifTagsValue(short index);

        /// <summary>
        /// No arguments and no result.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(113)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void InvertColor();

        /// <summary>
        /// Tag name and value both cross as BSTRs. The bool result reports whether the control
        /// accepted the write.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(114)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool SetExifStringValue([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strTagName, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strValue);

        /// <summary>
        /// Three separate 16-bit channel values, not an OLE_COLOR. Because shorts are signed, a
        /// negative number such as -20 reaches the control as given.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(115)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Brightness(short iRed, short iGreen, short iBlue);

        /// <summary>
        /// One 16-bit value, which may be negative since short is signed.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(116)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Contrast(short iValue);

        /// <summary>
        /// One 16-bit value, like Contrast.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(117)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Saturation(short iValue);

        /// <summary>
        /// Three 16-bit channels, in the same shape as Brightness and Ligthness.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(118)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Hue(short iRed, short iGreen, short iBlue);

        /// <summary>
        /// Unlike the other adjustment calls, Gamma takes a double, so fractional values reach the
        /// control unrounded.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(119)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Gamma(double iValue);

        /// <summary>
        /// The member name is spelled this way in the type library. Binding is by DispId, but code
        /// that calls it late-bound by name must use this exact spelling.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(120)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Ligthness(short iRed, short iGreen, short iBlue);

        /// <summary>
        /// No arguments. Unlike Saturation, it takes no value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(121)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeSaturation();

        /// <summary>
        /// No arguments. SharpenEdge takes a value instead.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(122)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Sharpen();

        /// <summary>
        /// One 16-bit value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(123)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AntiNoise(short iValue);

        /// <summary>
        /// One 16-bit value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(124)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Diffuse(short iValue);

        /// <summary>
        /// Two 16-bit values, amount first and then direction. Both are short, so swapping them
        /// still compiles. C# named arguments such as iDirection: 1 are mapped to positions at
        /// compile time, which keeps the order right.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(125)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Emboss(short iValue, short iDirection);

        /// <summary>
        /// Two shorts, type first and then value. As with Emboss, named arguments keep the order
        /// right, because the types alone cannot.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(126)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Mosaic(short iType, short iValue);

        /// <summary>
        /// A 16-bit brightness and two packed OLE_COLORs. Both colors are uint, so passing them in
        /// the wrong order also compiles.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(127)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Monochrome(short iBrightness, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrColor1, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrColor2);

        /// <summary>
        /// Four shorts: two radii, then an X and Y position. Nothing in the types stops a mix-up,
        /// so named arguments help keep the order.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(128)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void FocalBW(short iRadius1, short iRadius2, short iX, short iY);

        /// <summary>
        /// One 16-bit value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(129)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SharpenEdge(short iValue);

        /// <summary>
        /// One 16-bit value. The parameter is spelled iDegress in the type library.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(130)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Twirl(short iDegress);

        /// <summary>
        /// Value first, then a raw type code, both 16-bit.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(131)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Noise(short iValue, short iType);

        /// <summary>
        /// iSBCode is a 16-bit scroll code passed through unchanged.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(132)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void VScroll(short iSBCode);

        /// <summary>
        /// Horizontal partner of VScroll, taking the same kind of 16-bit code.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(133)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void HScroll(short iSBCode);

        /// <summary>
        /// Thumbnail width and height are shorts. clrBackColor is a packed OLE_COLOR.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(134)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short CreateThumbnail([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileName, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileType, short iThumbnailWidth, short iThumbnailHeight, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrBackColor);

        /// <summary>
        /// pStream is a bare IUnknown pointer. The control queries it for the stream interface it
        /// needs.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(135)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool LoadFromStream([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pStream);

        /// <summary>
        /// The URL is passed as a BSTR, and the page number is a short.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(136)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool LoadImageFromURL([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strURL, short iPageNo);

        /// <summary>
        /// No arguments. GetScaleX and GetScaleY read the scale values as doubles.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(137)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ZoomIn();

        /// <summary>
        /// No arguments; counterpart of ZoomIn.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(138)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ZoomOut();

        /// <summary>
        /// All four arguments are by reference, so the control writes the rectangle back into the
        /// caller's variables. Their values on entry are passed in as well.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(139)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetSelectionRect(ref int iLeft, ref int iTop, ref int iWidth, ref int iHeight);

        /// <summary>
        /// Crop, Crop2ImageFile, Crop2HBITMAP and Crop2Clipboard work from the selection that
        /// GetSelectionRect and DrawSelectionRect expose.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(140)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool Crop();

        /// <summary>
        /// Path and type strings as BSTRs, the same pair that Save takes. The short result is a raw
        /// code.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(141)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short Crop2ImageFile([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileName, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileType);

        /// <summary>
        /// The bitmap handle is returned as a 32-bit int, like Copy2HBITMAP.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(142)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Crop2HBITMAP();

        /// <summary>
        /// Returns a VARIANT_BOOL as a bool. PasteFromClipboard reads from the same clipboard.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(143)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool Crop2Clipboard();

        /// <summary>
        /// File path plus a 16-bit page number. The file is named directly, so this call does not
        /// read the list built by AddTIF.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(144)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool TIFDeletePage([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileName, short iPageNo);

        /// <summary>
        /// Three BSTR paths: two inputs and one output. All three are strings, so a wrong order
        /// compiles silently; named arguments guard against that.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(145)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool TIFMerge([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strTIFFile1, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strTIFFile2, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strOutputTIFFile);

        /// <summary>
        /// Splits the source at iStartFromPageNo into the two output files. The page number is a
        /// short.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(146)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool TIFSplit([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strSourceTIFFile, short iStartFromPageNo, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strOutputTIFFile1, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strOutputTIFFile2);

        /// <summary>
        /// iInsertAtPageNo is a 16-bit page position in the source file.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(147)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool TIFAddPage([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strSourceTIFFile, short iInsertAtPageNo, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strAppendTIFFile);

        /// <summary>
        /// A path plus two 16-bit page numbers, passed in the order written. Both pages share one
        /// type, so nothing in the types catches a swap.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(148)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool TIFSwap([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strSourceTIFFile, short iPage1, short iPage2);

        /// <summary>
        /// bReDraw crosses as VARIANT_BOOL, so false is sent as 0 and true as -1.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(149)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ResetDefaultImage(bool bReDraw);

        /// <summary>
        /// No arguments. The VARIANT_BOOL result arrives as a bool.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(150)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool BackupCurrentImage();

        /// <summary>
        /// Clears the selection set by DrawSelectionRect. After this, the values GetSelectionRect
        /// writes back come from the control's state.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(151)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ClearSelectionRect();

        /// <summary>
        /// These rectangle values are ints, unlike the many short coordinates elsewhere in this
        /// interface.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(152)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawSelectionRect(int iLeft, int iTop, int iWidth, int iHeight);

        /// <summary>
        /// UnmanagedType.Struct marshals the object as a VARIANT. A managed byte[] therefore
        /// travels as a SAFEARRAY inside that VARIANT.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(153)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool LoadFromByteArray([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object pBuffer);

        /// <summary>
        /// GetScaleX and GetScaleY return doubles, so fractional zoom factors are preserved.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(154)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double GetScaleX();

        /// <summary>
        /// Vertical partner of GetScaleX, read by a separate Invoke, so the two doubles are fetched
        /// one at a time.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(155)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double GetScaleY();

        /// <summary>
        /// Every OCRGetRecognizedChar* getter takes a character index. That index must be below
        /// OCRGetRecognizedCharCount.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(156)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int OCRGetRecognizedCharBottom(int iCharIndex);

        /// <summary>
        /// Takes an int character index like the other OCRGetRecognizedChar* getters, and returns
        /// an int code.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(157)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int OCRGetRecognizedCharCode(int iCharIndex);

        /// <summary>
        /// An int index goes in and an int confidence comes out, on a scale the control defines.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(158)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int OCRGetRecognizedCharConfidence(int iCharIndex);

        /// <summary>
        /// An int count, read once before a loop. Index and count are both int, so a loop counter
        /// passes to each getter with no cast.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(159)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int OCRGetRecognizedCharCount();

        /// <summary>
        /// An int index goes in and an int position comes out.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(160)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int OCRGetRecognizedCharLeft(int iCharIndex);

        /// <summary>
        /// An int index goes in and an int line value comes out.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(161)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int OCRGetRecognizedCharLine(int iCharIndex);

        /// <summary>
        /// An int index goes in and an int position comes out. Subtracting OCRGetRecognizedCharLeft
        /// from it is plain int arithmetic with no cast.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(162)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int OCRGetRecognizedCharRight(int iCharIndex);

        /// <summary>
        /// An int index goes in and an int count comes out.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(163)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int OCRGetRecognizedCharSpaces(int iCharIndex);

        /// <summary>
        /// An int index goes in and an int position comes out, like OCRGetRecognizedCharBottom.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(164)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int OCRGetRecognizedCharTop(int iCharIndex);

        /// <summary>
        /// Returns the whole recognized text as one BSTR, copied into a managed string.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(165)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string OCRGetRecognizedText();

        /// <summary>
        /// OCRIsRecognizing lets callers poll the control when OCRScanTextAsync has switched
        /// scanning to run asynchronously.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(166)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool OCRIsRecognizing();

        /// <summary>
        /// Output path as a BSTR, with a bool result.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(167)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool OCRSaveRecognizedText([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strTextFile);

        /// <summary>
        /// Four ints in the same order as DrawSelectionRect, so a rectangle read with
        /// GetSelectionRect can be passed here unchanged.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(168)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OCRSetRect(int iLeft, int iTop, int iWidth, int iHeight);

        /// <summary>
        /// iDictionaryType is a raw 16-bit code. The dictionary path travels as a BSTR.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(169)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short OCRStartScan(short iDictionaryType, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDictionaryPath);

        /// <summary>
        /// No arguments. It pairs with OCRStartScan.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(170)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OCRStopScan();

        /// <summary>
        /// No arguments and no result. The ConvertTo* calls each take nothing and return nothing,
        /// so no value here confirms the change.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(171)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ConvertTo16bppRGB555();

        /// <summary>
        /// Takes the same dictionary code and path pair as OCRStartScan. OCR2SearchablePDFStop has
        /// its own DispId and is declared as a separate call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(172)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short OCR2SearchableMultipagePDF([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strPDFFile, short iDictionaryType, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDictionaryPath);

        /// <summary>
        /// Same three-argument shape as OCR2SearchableMultipagePDF: a BSTR output path, a 16-bit
        /// dictionary code and a BSTR dictionary path.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(173)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short OCR2SearchablePDF([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strPDFFile, short iDictionaryType, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDictionaryPath);

        /// <summary>
        /// No arguments or result, like ConvertTo16bppRGB555.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(174)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ConvertTo16bppRGB565();

        /// <summary>
        /// No arguments or result.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(175)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ConvertTo1bpp();

        /// <summary>
        /// No arguments or result.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(176)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ConvertTo24bpp();

        /// <summary>
        /// No arguments or result.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(177)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ConvertTo32bpp();

        /// <summary>
        /// No arguments or result, on a DispId separate from ConvertTo32bpp.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(178)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ConvertTo32bppARGB();

        /// <summary>
        /// No arguments or result.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(179)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ConvertTo4bpp();

        /// <summary>
        /// No arguments or result. ConvertTo8bppGrayScale is a separate call with its own DispId.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(180)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ConvertTo8bpp();

        /// <summary>
        /// No arguments or result.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(181)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ConvertTo8bppGrayScale();

        /// <summary>
        /// iPageNo and iBpp are both shorts. The output format is named by the strFileType string.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(182)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short ExportTIF([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strInputFile, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strOutputFile, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileType, short iPageNo, short iBpp);

        /// <summary>
        /// One 16-bit size value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(183)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Median(short iSize);

        /// <summary>
        /// No arguments. Median takes a size instead.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(184)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Blur();

        /// <summary>
        /// DrawPageOnly and ClearDrawPageOnly form a set-and-clear pair on the control.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(185)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawPageOnly(short iPage);

        /// <summary>
        /// No arguments. It clears the setting made by DrawPageOnly.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(186)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ClearDrawPageOnly();

        /// <summary>
        /// BarCodeGetType, BarCodeGetValue and BarCodeGetScore take an index into the results of
        /// the most recent BarCodeReadFullPage or BarCodeReadByZone call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(187)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string BarCodeGetType(short iIndex);

        /// <summary>
        /// Returns a 16-bit count, so no more than 32767 results can be reported.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(188)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short BarCodeReadFullPage();

        /// <summary>
        /// Takes the same 16-bit index as BarCodeGetType and BarCodeGetScore, so one loop index
        /// reads all three values for a result.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(189)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string BarCodeGetValue(short iIndex);

        /// <summary>
        /// The zone is given in ints, like the selection rectangle.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(190)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short BarCodeReadByZone(int iLeft, int iTop, int iWidth, int iHeight);

        /// <summary>
        /// Returns a 16-bit score for the result at iIndex, on a scale the control defines.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(191)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short BarCodeGetScore(short iIndex);

        /// <summary>
        /// No arguments. It is the clearing counterpart of RotateMultiPageOnly.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(192)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ClearRotateMultiPageOnly();

        /// <summary>
        /// ROTATE_TYPE is an enum declared elsewhere in this namespace. It is marshaled as its
        /// underlying integer value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(193)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RotateMultiPage(ROTATE_TYPE iRotateType);

        /// <summary>
        /// A 16-bit page and a ROTATE_TYPE enum. RotateMultiPage takes only the enum.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(194)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RotateMultiPageOnly(short iPage, ROTATE_TYPE iRotateType);

        /// <summary>
        /// Returns a 16-bit compression code read from the given TIFF.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(195)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short TIFGetCompressionInfo([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strSourceTIF);

        /// <summary>
        /// strTIFFFileList is one string that holds several file names, split on strDelimit. The
        /// delimiter must not appear inside any of the names.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(196)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short TIFMergeMultiFiles([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strTIFFFileList, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strOutputTIFFile, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDelimit);

        /// <summary>
        /// The angle is a double. The background is passed as three separate 16-bit channel values
        /// rather than as an OLE_COLOR.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(197)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RotateAt(double iAngle, short iBgRedColor, short iBgGreenColor, short iBgBlueColor);

        /// <summary>
        /// iStartPage and iEndPage bound the pages that are written into strOutputDir.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(198)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool TIFExportPages([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strSourceTIF, short iStartPage, short iEndPage, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strOutputDir);

        /// <summary>
        /// Each ClearDraw* call pairs with the Draw* method of the same shape.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(199)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ClearDrawArc();

        /// <summary>
        /// No arguments. Each ClearDraw* call has its own DispId, so clearing one shape kind takes
        /// one call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(200)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ClearDrawBezier();

        /// <summary>
        /// No arguments. It pairs with DrawEllipse; DrawFillEllipse has its own clear call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(201)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ClearDrawEllipse();

        /// <summary>
        /// No arguments. It is separate from ClearDrawEllipse.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(202)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ClearDrawFillEllipse();

        /// <summary>
        /// No arguments. It is separate from ClearDrawPie.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(203)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ClearDrawFillPie();

        /// <summary>
        /// No arguments. It is separate from ClearDrawRectangle.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(204)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ClearDrawFillRectangle();

        /// <summary>
        /// No arguments. It is separate from ClearDrawTexturedLine.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(205)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ClearDrawLine();

        /// <summary>
        /// No arguments.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(206)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ClearDrawPie();

        /// <summary>
        /// No arguments.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(207)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ClearDrawRectangle();

        /// <summary>
        /// No arguments; this is the last ClearDraw* call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(208)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ClearDrawTexturedLine();

        /// <summary>
        /// The angles are doubles. Pen width, dash style and alpha are 16-bit codes, and the color
        /// is a packed OLE_COLOR.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(209)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawArc(int iLeft, int iTop, int iWidth, int iHeight, short iPenWidth, short iDashStyle, double iStartAngle, double iSweepAngle, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);

        /// <summary>
        /// Takes four ordered control points given as int coordinates.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(210)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawBezier(int iLeft1, int iTop1, int iLeft2, int iTop2, int iLeft3, int iTop3, int iLeft4, int iTop4, short iPenWidth, short iDashStyle, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);

        /// <summary>
        /// Box given in ints, pen width and dash style as shorts, then a packed color, a 16-bit
        /// alpha and a VARIANT_BOOL anti-alias flag. DrawArc ends with the same arguments.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(211)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawEllipse(int iX, int iY, int iWidth, int iHeight, short iPenWidth, short iDashStyle, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);

        /// <summary>
        /// A filled shape, so there is no pen width or dash style: only the box, the color, the
        /// alpha and the anti-alias flag.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(212)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawFillEllipse(int iX, int iY, int iWidth, int iHeight, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);

        /// <summary>
        /// Filled pie: a box, two double angles, color, alpha and the anti-alias flag, with no pen
        /// settings. Int angles such as 90 convert to double implicitly.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(213)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawFillPie(int iLeft, int iTop, int iWidth, int iHeight, double iStartAngle, double iSweepAngle, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);

        /// <summary>
        /// Filled rectangle with the same argument tail as DrawFillEllipse.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(214)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawFillRectangle(int iLeft, int iTop, int iWidth, int iHeight, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);

        /// <summary>
        /// Position and size are shorts, unlike the int coordinates of the shape methods.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(215)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawImageEx(short iXPos, short iYPos, short iWidth, short iHeight, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strImageFile, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrTranColor, short iAlphaValue, short iInterpolationMode);

        /// <summary>
        /// Two int end points, then the shared pen, color, alpha and anti-alias arguments. Alpha is
        /// short, so a Color.A byte passes without a cast.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(216)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawLine(int iLeft1, int iTop1, int iLeft2, int iTop2, short iPenWidth, short iDashStyle, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);

        /// <summary>
        /// Same argument layout as DrawArc: box, pen, two double angles, color, alpha and flag.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(217)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawPie(int iLeft, int iTop, int iWidth, int iHeight, short iPenWidth, short iDashStyle, double iStartAngle, double iSweepAngle, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);

        /// <summary>
        /// Same layout as DrawEllipse, with the box named by left and top.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(218)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawRectangle(int iLeft, int iTop, int iWidth, int iHeight, short iPenWidth, short iDashStyle, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha, bool bAntiAlias);

        /// <summary>
        /// The texture is a file path sent as a BSTR in place of a color.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(219)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawTexturedLine(int iLeft1, int iTop1, int iLeft2, int iTop2, short iPenWidth, short iDashStyle, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strTextureFilePath, short iAlpha, bool bAntiAlias);

        /// <summary>
        /// Switches the scan mode used by later OCR scans. It returns nothing, so completion must
        /// be polled through OCRIsRecognizing.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(220)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OCRScanTextAsync(bool bAsync);

        /// <summary>
        /// Text position is given in shorts. DrawTextAlignment sets the alignment as a separate
        /// call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(221)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawText(short iXPos, short iYPos, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strText, bool bAntiAlias);

        /// <summary>
        /// A 16-bit alignment code. DrawText itself takes no alignment argument, so this value is
        /// set by a separate call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(222)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawTextAlignment(short iAlignment);

        /// <summary>
        /// Returns a double. Compare it with the threshold passed to BlankPageIsBlank.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(223)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double BlankPageGetConfidence();

        /// <summary>
        /// The threshold is a double. BlankPageGetConfidence returns a value of the same type.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(224)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool BlankPageIsBlank(double iConfidence);

        /// <summary>
        /// Takes the 32-bit int handle form that Copy2HBITMAP, Crop2HBITMAP and
        /// BarCodeWriterSaveHBITMAP return.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(225)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteBitmapHandle(int iBitmapHandle);

        /// <summary>
        /// Accepts a bitmap handle in the same 32-bit int form.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(226)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawImageHBITMAP(short iXPos, short iYPos, int hBitmapHandle, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrTranColor, short iAlphaValue);

        /// <summary>
        /// The BarCodeWriter* setters change state held in the control. BarCodeWriterPreview,
        /// BarCodeWriterSave and BarCodeWriterSaveHBITMAP then render using that state.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(227)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BarCodeWriterFitToRect(bool bFit);

        /// <summary>
        /// Returns a BSTR that is copied into a managed string. It can be read after a writer call
        /// returns a failing code.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(228)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string BarCodeWriterGetErrorMessage();

        /// <summary>
        /// Two ints that set a position in the writer state.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(229)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BarCodeWriterLeftTopPos(int iLeft, int iTop);

        /// <summary>
        /// Renders from the writer state and returns a 16-bit result code.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(230)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short BarCodeWriterPreview();

        /// <summary>
        /// Path and type strings as BSTRs, like Save. It renders from the writer state.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(231)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short BarCodeWriterSave([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileName, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileType);

        /// <summary>
        /// Returns the handle as a 32-bit int, the form DeleteBitmapHandle takes. The garbage
        /// collector sees only a number, so nothing on the managed side releases it.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(232)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int BarCodeWriterSaveHBITMAP();

        /// <summary>
        /// A 16-bit font size setting.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(233)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BarCodeWriterSetFontSize(short iFontSize);

        /// <summary>
        /// A 32-bit height, unlike the 16-bit font size.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(234)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BarCodeWriterSetHeight(int iHeight);

        /// <summary>
        /// Two ints, width then height.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(235)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BarCodeWriterSetOutputArea(int iWidth, int iHeight);

        /// <summary>
        /// A 16-bit index that picks the standard; the control defines the values.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(236)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BarCodeWriterSetStandard(short iIndex);

        /// <summary>
        /// Value text as a BSTR.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(237)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BarCodeWriterSetValue([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strValue);

        /// <summary>
        /// VARIANT_BOOL flag.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(238)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BarCodeWriterShowCheckDigit(bool bShow);

        /// <summary>
        /// VARIANT_BOOL flag, independent of BarCodeWriterShowCheckDigit.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(239)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BarCodeWriterShowText(bool bShow);

        /// <summary>
        /// iElapse is an int and is passed unchanged to the control.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(240)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool DICOMDisplayAllFrame(int iElapse);

        /// <summary>
        /// A 16-bit starting frame plus the same int interval that DICOMDisplayAllFrame takes.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(241)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool DICOMDisplayAllFrameStartFrom(short iStartFrameIndex, int iElapse);

        /// <summary>
        /// A 16-bit frame index. DICOMGetTotalPage returns a short count in the same range.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(242)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool DICOMDisplayFrame(short iFrameIndex);

        /// <summary>
        /// DICOMGetTagsSubItemName and DICOMGetTagsSubItemValue take an index pair. The first index
        /// must be below DICOMGetTagsCount, and the second below DICOMGetTagsSubItemCount for that
        /// first index.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(243)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int DICOMGetTagsCount();

        /// <summary>
        /// Takes an int index below DICOMGetTagsCount. The name comes back as a BSTR.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(244)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string DICOMGetTagsName(int iIndex);

        /// <summary>
        /// The sub-item count for one tag. A nested loop reads it once for each outer index.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(245)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int DICOMGetTagsSubItemCount(int iIndex);

        [global::System.Runtime.InteropServices.DispId(246)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string DICOMGetTagsSubItemName(int iIndex, int iSubItemIndex);

        /// <summary>
        /// Takes the same index pair as DICOMGetTagsSubItemName, so the two getters read the same
        /// entry.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(247)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string DICOMGetTagsSubItemValue(int iIndex, int iSubItemIndex);

        /// <summary>
        /// A 16-bit total. The tag counts above are ints, while this is a short.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(248)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short DICOMGetTotalPage();

        /// <summary>
        /// Path as a BSTR, with a bool success result.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(249)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool DICOMLoadImage([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileName);

        /// <summary>
        /// Search direction and case sensitivity are independent flags. The outline style uses the
        /// same pen width, dash style and alpha codes as the Draw* methods.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(250)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool PDFFindTextDrawRect([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strText, bool bFindBackward, bool bCaseSensitive, short iPenWidth, short iDashStyle, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha);

        /// <summary>
        /// Like PDFFindTextDrawRect, but the match is filled, so there is no pen width or dash
        /// style.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(251)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool PDFFindTextFillRect([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strText, bool bFindBackward, bool bCaseSensitive, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint clrColor, short iAlpha);

        /// <summary>
        /// No arguments. It is the stop call for the OCR2Searchable* conversions.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(252)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OCR2SearchablePDFStop();

        /// <summary>
        /// Every PSDGetLayer* getter and PSDShowLayerImage takes a 16-bit layer index, which must
        /// be below this count.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(253)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short PSDGetLayerCount();

        /// <summary>
        /// Shows one layer chosen by a 16-bit index and returns a bool.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(254)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool PSDShowLayerImage(short iIndex);

        /// <summary>
        /// A 16-bit index goes in and a 16-bit height comes out.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(255)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short PSDGetLayerHeight(short iIndex);

        /// <summary>
        /// A 16-bit index goes in and a 16-bit position comes out.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(256)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short PSDGetLayerLeft(short iIndex);

        /// <summary>
        /// A 16-bit index goes in and the layer name comes back as a BSTR.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(257)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string PSDGetLayerName(short iIndex);

        /// <summary>
        /// A 16-bit index goes in and a 16-bit opacity comes out.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(258)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short PSDGetLayerOpacity(short iIndex);

        /// <summary>
        /// A 16-bit index goes in and a 16-bit position comes out.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(259)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short PSDGetLayerTop(short iIndex);

        /// <summary>
        /// A 16-bit index goes in and a 16-bit width comes out.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(260)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short PSDGetLayerWidth(short iIndex);

        /// <summary>
        /// Colors here are six separate 16-bit channel values rather than packed OLE_COLOR values.
        /// Column and row are ints.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(261)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool DocxAddChar(short iPageNo, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strChar, int iCol, int iRow, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strFontName, short iFontSize, short iBgColorR, short iBgColorG, short iBgColorB, short iFgColorR, short iFgColorG, short iFgColorB, bool bBold, bool bItalic, bool bUnderline);

        /// <summary>
        /// Image path as a BSTR, with a bool result.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(262)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool DocxAddImage([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strImageFile);

        /// <summary>
        /// DocxAddChar and DocxAddImage write into a document made by DocxCreateFile, which
        /// suggests that call comes first.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(263)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool DocxCreateFile([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strDocxFile);

        /// <summary>
        /// Two BSTR paths, source first and then output.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(264)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool DocxPDF2Docx([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strSourceImage, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strOutputDocx);

        /// <summary>
        /// Same two-path shape as DocxPDF2Docx.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(265)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool DocxTIFF2Docx([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strSourceImage, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string strOutputDocx);
    }
}
