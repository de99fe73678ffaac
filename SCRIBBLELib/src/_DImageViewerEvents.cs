/*
 * Declares the dispatch interface through which the image viewer control raises its events to
 * connected sinks: mouse and key input, a drawn selection rectangle, OCR results, DICOM frame
 * notices and OCRPDFA values. Each method is matched by its DispId, not by its name or its place
 * in the list. Sinks only receive these calls; none of them returns a value to the control.
 */
namespace SCRIBBLELib
{
    /// <summary>
    /// Dispatch-only source interface of the control: the control calls these through
    /// IDispatch::Invoke on every advised sink. Its Guid is the one the event provider asks the
    /// connection point container for. The stock events keep the standard negative DispIds.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport]
    [global::System.Runtime.InteropServices.Guid("C9460282-3EED-11D0-A647-00A0C91EF7B9")]
    [global::System.Runtime.InteropServices.InterfaceType(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DImageViewerEvents
    {
        /// <summary>
        /// Click takes no arguments. A sink matches it by DispId -600 alone, so changing that
        /// number breaks the matching, while reordering members in this list does not.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(-600)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Click();

        [global::System.Runtime.InteropServices.DispId(-601)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DblClick();

        /// <summary>
        /// MouseMove comes before MouseDown here even though its DispId is higher, which is
        /// harmless because only DispIds matter. Button and shift arrive as 16-bit values and the
        /// coordinates as 32-bit integers.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(-606)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseMove(short button, short shift, int x, int y);

        [global::System.Runtime.InteropServices.DispId(-605)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseDown(short button, short shift, int x, int y);

        [global::System.Runtime.InteropServices.DispId(-607)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseUp(short button, short shift, int x, int y);

        /// <summary>
        /// keyCode is passed by reference, so a sink can assign to it and the new value goes back
        /// to the control through the dispatch call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(-602)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyDown(ref short keyCode, short shift);

        [global::System.Runtime.InteropServices.DispId(-604)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyUp(ref short keyCode, short shift);

        /// <summary>
        /// KeyPress has a single by-reference argument, which a handler can also overwrite before
        /// returning.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(-603)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyPress(ref short keyAscii);

        /// <summary>
        /// The control's own events use positive DispIds 1 to 4, which keeps them clear of the
        /// negative stock range. The rectangle is given as an origin plus a size, so a call with
        /// 10, 20, 100, 50 covers x from 10 to 110 and y from 20 to 70.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SelectionRectDrawn(int iLeft, int iTop, int iWidth, int iHeight);

        /// <summary>
        /// Over IDispatch this boolean is marshalled as a VARIANT_BOOL.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(2)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OCRRecognized(bool bSuccess);

        /// <summary>
        /// The frame index is a 16-bit short, so values above 32767 cannot be carried.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(3)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DICOMPlaying(short iFrameIndex);

        /// <summary>
        /// OCRPDFA passes a single short value to the sink.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(4)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OCRPDFA(short iValue);
    }
}
