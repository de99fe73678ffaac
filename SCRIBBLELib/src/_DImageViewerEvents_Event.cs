/*
 * Exposes the control's dispatch events as ordinary .NET events that code can subscribe to with +=
 * on the COM object. The named provider class does the connection-point work behind the scenes.
 */
namespace SCRIBBLELib
{
    /// <summary>
    /// The .NET view of the source interface. ComEventInterface tells the runtime to serve these
    /// events on a COM object through _DImageViewerEvents_EventProvider.
    /// </summary>
    [global::System.Runtime.InteropServices.ComEventInterface(typeof(_DImageViewerEvents), typeof(_DImageViewerEvents_EventProvider))]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [global::System.Runtime.InteropServices.ComVisible(false)]
    public interface _DImageViewerEvents_Event
    {
        /// <summary>
        /// Each event here shares its name with a method of the source interface, and the order in
        /// this list matches that interface. The key events rely on delegates that keep the
        /// by-reference arguments, so handlers can write values back to the control.
        /// </summary>
        event _DImageViewerEvents_ClickEventHandler Click;
        event _DImageViewerEvents_DblClickEventHandler DblClick;
        event _DImageViewerEvents_MouseMoveEventHandler MouseMove;
        event _DImageViewerEvents_MouseDownEventHandler MouseDown;
        event _DImageViewerEvents_MouseUpEventHandler MouseUp;
        event _DImageViewerEvents_KeyDownEventHandler KeyDown;
        event _DImageViewerEvents_KeyUpEventHandler KeyUp;
        event _DImageViewerEvents_KeyPressEventHandler KeyPress;
        event _DImageViewerEvents_SelectionRectDrawnEventHandler SelectionRectDrawn;
        event _DImageViewerEvents_OCRRecognizedEventHandler OCRRecognized;
        event _DImageViewerEvents_DICOMPlayingEventHandler DICOMPlaying;
        event _DImageViewerEvents_OCRPDFAEventHandler OCRPDFA;
    }
}
