/*
 * Forwards each callback from the native control into managed code without logic of its own. Each
 * callback builds one event object from its arguments and hands it to a single Raise method on the
 * stored AxImageViewer. For key events, one field is then copied back. The parent reference, fixed
 * in the constructor, is the only state, so each multicaster instance serves exactly one wrapper.
 */
using System;
using System.Runtime.InteropServices;

namespace AxSCRIBBLELib
{
    /// <summary>
    /// The sink CreateSink advises on the control's connection point: each event method wraps its
    /// arguments and passes them to the matching Raise method of the parent. Arguments passed by
    /// reference get back what the handlers left in the event object.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxImageViewerEventMulticaster : SCRIBBLELib._DImageViewerEvents
    {
        /// <summary>
        /// Assigned once in the constructor and never changed. Every callback dereferences it, so a
        /// multicaster built with null throws NullReferenceException on its first event.
        /// </summary>
        private AxImageViewer parent;

        public AxImageViewerEventMulticaster(AxImageViewer parent)
        {
            this.parent = parent;
        }

        public virtual void Click()
        {
            // Click has no arguments to carry, so a plain EventArgs is used. The parent, not this
            // multicaster, is passed as sender.
            EventArgs e = new EventArgs();
            parent.RaiseOnClickEvent(parent, e);
        }

        public virtual void DblClick()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnDblClick(parent, e);
        }

        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            // The four values go into the event object unchanged and are never read back, so a
            // handler that edits e.x or e.y changes nothing the control sees.
            _DImageViewerEvents_MouseMoveEvent e = new _DImageViewerEvents_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }

        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            _DImageViewerEvents_MouseDownEvent e = new _DImageViewerEvents_MouseDownEvent(button, shift, x, y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }

        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            _DImageViewerEvents_MouseUpEvent e = new _DImageViewerEvents_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }

        public virtual void KeyDown(ref short keyCode, short shift)
        {
            _DImageViewerEvents_KeyDownEvent e = new _DImageViewerEvents_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            // Runs after RaiseOnKeyDownEvent returns, so whatever the handlers last stored wins: a
            // keyCode of 65 that a handler sets to 0 goes back to the control as 0. shift is
            // passed by value and is not returned.
            keyCode = e.keyCode;
        }

        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DImageViewerEvents_KeyUpEvent e = new _DImageViewerEvents_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }

        public virtual void KeyPress(ref short keyAscii)
        {
            _DImageViewerEvents_KeyPressEvent e = new _DImageViewerEvents_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
        }

        public virtual void SelectionRectDrawn(int iLeft, int iTop, int iWidth, int iHeight)
        {
            _DImageViewerEvents_SelectionRectDrawnEvent e = new _DImageViewerEvents_SelectionRectDrawnEvent(iLeft, iTop, iWidth, iHeight);
            parent.RaiseOnSelectionRectDrawn(parent, e);
        }

        public virtual void OCRRecognized(bool bSuccess)
        {
            // The flag is passed on without being inspected, so success and failure reach the
            // parent by the same path.
            _DImageViewerEvents_OCRRecognizedEvent e = new _DImageViewerEvents_OCRRecognizedEvent(bSuccess);
            parent.RaiseOnOCRRecognized(parent, e);
        }

        public virtual void DICOMPlaying(short iFrameIndex)
        {
            _DImageViewerEvents_DICOMPlayingEvent e = new _DImageViewerEvents_DICOMPlayingEvent(iFrameIndex);
            parent.RaiseOnDICOMPlaying(parent, e);
        }

        public virtual void OCRPDFA(short iValue)
        {
            _DImageViewerEvents_OCRPDFAEvent e = new _DImageViewerEvents_OCRPDFAEvent(iValue);
            parent.RaiseOnOCRPDFA(parent, e);
        }
    }
}
