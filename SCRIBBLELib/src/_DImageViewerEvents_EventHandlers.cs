/*
 * Declares the handler signatures for the image viewer's events: click and double-click with no
 * arguments; mouse move, down and up with button, shift state and x, y; key down, up and press; a
 * drawn selection rectangle; an OCR success flag; a DICOMPlaying frame index; and an OCRPDFA
 * value. _DImageViewerEvents_EventProvider uses each type for one event of
 * _DImageViewerEvents_Event.
 */
namespace SCRIBBLELib
{
    /// <summary>
    /// ComVisible(false) leaves each delegate out of what COM sees, so only .NET code uses them.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DImageViewerEvents_ClickEventHandler();

    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DImageViewerEvents_DblClickEventHandler();

    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DImageViewerEvents_MouseMoveEventHandler(short button, short shift, int x, int y);

    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DImageViewerEvents_MouseDownEventHandler(short button, short shift, int x, int y);

    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DImageViewerEvents_MouseUpEventHandler(short button, short shift, int x, int y);

    /// <summary>
    /// keyCode is passed by ref, so a handler can assign it and the code that raised the event
    /// reads the new value back after the call; KeyUp and KeyPress work the same way.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DImageViewerEvents_KeyDownEventHandler(ref short keyCode, short shift);

    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DImageViewerEvents_KeyUpEventHandler(ref short keyCode, short shift);

    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DImageViewerEvents_KeyPressEventHandler(ref short keyAscii);

    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DImageViewerEvents_SelectionRectDrawnEventHandler(int iLeft, int iTop, int iWidth, int iHeight);

    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DImageViewerEvents_OCRRecognizedEventHandler(bool bSuccess);

    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DImageViewerEvents_DICOMPlayingEventHandler(short iFrameIndex);

    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DImageViewerEvents_OCRPDFAEventHandler(short iValue);
}
