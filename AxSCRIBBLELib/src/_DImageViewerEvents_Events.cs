/*
 * Declares a delegate type and an argument class for each event that carries data; each
 * constructor copies its parameters into public fields in order. AxImageViewerEventMulticaster
 * builds these objects and passes them to the wrapper's Raise methods. For the key events it reads
 * a field back afterwards, which depends on those fields being public and writable. Click and
 * DblClick use plain EventArgs there, so no class for them appears here.
 */
namespace AxSCRIBBLELib
{
    /// <summary>
    /// Handlers get as sender the AxImageViewer the multicaster was built with, not the multicaster
    /// itself.
    /// </summary>
    public delegate void _DImageViewerEvents_MouseMoveEventHandler(object sender, _DImageViewerEvents_MouseMoveEvent e);

    /// <summary>
    /// Has the same four fields as the MouseDown and MouseUp classes but is an unrelated type, so a
    /// method taking this class cannot be bound to the MouseDown or MouseUp delegate.
    /// </summary>
    public class _DImageViewerEvents_MouseMoveEvent
    {
        /// <summary>
        /// The multicaster never reads these fields back, so a handler that changes them does not
        /// affect the control.
        /// </summary>
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DImageViewerEvents_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DImageViewerEvents_MouseDownEventHandler(object sender, _DImageViewerEvents_MouseDownEvent e);

    public class _DImageViewerEvents_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DImageViewerEvents_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DImageViewerEvents_MouseUpEventHandler(object sender, _DImageViewerEvents_MouseUpEvent e);

    public class _DImageViewerEvents_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DImageViewerEvents_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DImageViewerEvents_KeyDownEventHandler(object sender, _DImageViewerEvents_KeyDownEvent e);

    public class _DImageViewerEvents_KeyDownEvent
    {
        /// <summary>
        /// The only field of this class copied back after handlers run. Setting it to 0, for
        /// example, returns 0 through KeyDown's ref keyCode.
        /// </summary>
        public short keyCode;
        /// <summary>
        /// Passed in by value and never copied back, so edits here are dropped.
        /// </summary>
        public short shift;

        public _DImageViewerEvents_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public delegate void _DImageViewerEvents_KeyUpEventHandler(object sender, _DImageViewerEvents_KeyUpEvent e);

    public class _DImageViewerEvents_KeyUpEvent
    {
        public short keyCode;
        public short shift;

        public _DImageViewerEvents_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public delegate void _DImageViewerEvents_KeyPressEventHandler(object sender, _DImageViewerEvents_KeyPressEvent e);

    public class _DImageViewerEvents_KeyPressEvent
    {
        /// <summary>
        /// Read back after handlers run, like keyCode. As a short it holds only -32768 to 32767.
        /// </summary>
        public short keyAscii;

        public _DImageViewerEvents_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }

    public delegate void _DImageViewerEvents_SelectionRectDrawnEventHandler(object sender, _DImageViewerEvents_SelectionRectDrawnEvent e);

    public class _DImageViewerEvents_SelectionRectDrawnEvent
    {
        /// <summary>
        /// Stored exactly as the control reports it; nothing checks that width or height is
        /// positive.
        /// </summary>
        public int iLeft;
        public int iTop;
        public int iWidth;
        public int iHeight;

        public _DImageViewerEvents_SelectionRectDrawnEvent(int iLeft, int iTop, int iWidth, int iHeight)
        {
            this.iLeft = iLeft;
            this.iTop = iTop;
            this.iWidth = iWidth;
            this.iHeight = iHeight;
        }
    }

    public delegate void _DImageViewerEvents_OCRRecognizedEventHandler(object sender, _DImageViewerEvents_OCRRecognizedEvent e);

    public class _DImageViewerEvents_OCRRecognizedEvent
    {
        public bool bSuccess;

        public _DImageViewerEvents_OCRRecognizedEvent(bool bSuccess)
        {
            this.bSuccess = bSuccess;
        }
    }

    public delegate void _DImageViewerEvents_DICOMPlayingEventHandler(object sender, _DImageViewerEvents_DICOMPlayingEvent e);

    public class _DImageViewerEvents_DICOMPlayingEvent
    {
        /// <summary>
        /// A short, so a frame index above 32767 cannot be carried by this event.
        /// </summary>
        public short iFrameIndex;

        public _DImageViewerEvents_DICOMPlayingEvent(short iFrameIndex)
        {
            this.iFrameIndex = iFrameIndex;
        }
    }

    public delegate void _DImageViewerEvents_OCRPDFAEventHandler(object sender, _DImageViewerEvents_OCRPDFAEvent e);

    public class _DImageViewerEvents_OCRPDFAEvent
    {
        public short iValue;

        public _DImageViewerEvents_OCRPDFAEvent(short iValue)
        {
            this.iValue = iValue;
        }
    }
}
