/*
 * Receives callbacks from the COM event source and forwards each one to a .NET delegate. The event
 * provider creates one instance per registered handler, advises it on the connection point, stores
 * the returned cookie in m_dwCookie, and sets one delegate field. The other delegate fields stay
 * null, so only one callback method on each instance passes events on. Each callback method checks
 * its delegate for null and, if it is set, invokes it with the arguments it received.
 */
namespace SCRIBBLELib
{
    /// <summary>
    /// deal with event driver through COM
    /// </summary>
    [global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class _DImageViewerEvents_SinkHelper : _DImageViewerEvents
    {
        #region mouse click event
        /// <summary>
        /// Set by the provider's add_Click and compared by remove_Click when searching for this
        /// helper.
        /// </summary>
        public _DImageViewerEvents_ClickEventHandler m_ClickDelegate;

        /// <summary>
        /// RaiseClick 
        /// </summary>
        public void Click()
        {
            // Null on helpers registered for other events, so those helpers drop the Click
            // callback from the source.
            if (this.m_ClickDelegate != null)
            {
                this.m_ClickDelegate();
            }
        }
        #endregion

        #region mouse DblClickDelegate event
        public _DImageViewerEvents_DblClickEventHandler m_DblClickDelegate;

        /// <summary>
        /// RaiseDblClick 
        /// </summary>
        public void DblClick()
        {
            if (this.m_DblClickDelegate != null)
            {
                this.m_DblClickDelegate();
            }
        }
        #endregion

        #region mouse move event
        public _DImageViewerEvents_MouseMoveEventHandler m_MouseMoveDelegate;

        /// <summary>
        /// RaiseMouseMove 
        /// </summary>
        public void MouseMove(short a, short b, int c, int d)
        {
            if (this.m_MouseMoveDelegate != null)
            {
                // Passes all four values through unchanged; neither this class nor the provider
                // inspects them.
                this.m_MouseMoveDelegate(a, b, c, d);
            }
        }
        #endregion

        #region mouse down event
        public _DImageViewerEvents_MouseDownEventHandler m_MouseDownDelegate;

        /// <summary>
        /// RaiseMouseDown 
        /// </summary>
        public void MouseDown(short a, short b, int c, int d)
        {
            if (this.m_MouseDownDelegate != null)
            {
                this.m_MouseDownDelegate(a, b, c, d);
            }
        }
        #endregion

        #region mouse up event
        public _DImageViewerEvents_MouseUpEventHandler m_MouseUpDelegate;

        /// <summary>
        /// RaiseMouseUp 
        /// </summary>
        public void MouseUp(short a, short b, int c, int d)
        {
            if (this.m_MouseUpDelegate != null)
            {
                this.m_MouseUpDelegate(a, b, c, d);
            }
        }
        #endregion

        #region Key down event
        public _DImageViewerEvents_KeyDownEventHandler m_KeyDownDelegate;

        /// <summary>
        /// RaiseKeyDown 
        /// </summary>
        public void KeyDown(ref short a, short b)
        {
            if (this.m_KeyDownDelegate != null)
            {
                // a is passed by ref both into this method and into the delegate, so a value the
                // handler writes to a is visible to the caller of KeyDown when it returns.
                this.m_KeyDownDelegate(ref a, b);
            }
        }
        #endregion

        #region key up event
        public _DImageViewerEvents_KeyUpEventHandler m_KeyUpDelegate;

        /// <summary>
        /// RaiseKeyUp 
        /// </summary>
        public void KeyUp(ref short a, short b)
        {
            if (this.m_KeyUpDelegate != null)
            {
                this.m_KeyUpDelegate(ref a, b);
            }
        }
        #endregion

        #region key press event
        public _DImageViewerEvents_KeyPressEventHandler m_KeyPressDelegate;

        /// <summary>
        /// RaiseKeyPress 
        /// </summary>
        public void KeyPress(ref short a)
        {
            if (this.m_KeyPressDelegate != null)
            {
                // As with KeyDown, a change the handler makes to a reaches the caller of KeyPress
                // through the ref parameter.
                this.m_KeyPressDelegate(ref a);
            }
        }
        #endregion

        #region SelectionRectDrawn event
        public _DImageViewerEvents_SelectionRectDrawnEventHandler m_SelectionRectDrawnDelegate;

        /// <summary>
        /// RaiseSelectionRectDrawn 
        /// </summary>
        public void SelectionRectDrawn(int a, int b, int c, int d)
        {
            if (this.m_SelectionRectDrawnDelegate != null)
            {
                this.m_SelectionRectDrawnDelegate(a, b, c, d);
            }
        }
        #endregion

        #region OCRRecognized event
        public _DImageViewerEvents_OCRRecognizedEventHandler m_OCRRecognizedDelegate;

        /// <summary>
        /// RaiseOCRRecognized 
        /// </summary>
        public void OCRRecognized(bool a)
        {
            if (this.m_OCRRecognizedDelegate != null)
            {
                this.m_OCRRecognizedDelegate(a);
            }
        }
        #endregion

        #region DICOMPlaying event
        public _DImageViewerEvents_DICOMPlayingEventHandler m_DICOMPlayingDelegate;

        /// <summary>
        /// RaiseDICOMPlaying 
        /// </summary>
        public void DICOMPlaying(short a)
        {
            if (this.m_DICOMPlayingDelegate != null)
            {
                this.m_DICOMPlayingDelegate(a);
            }
        }
        #endregion

        #region OCRPDFA event
        public _DImageViewerEvents_OCRPDFAEventHandler m_OCRPDFADelegate;

        /// <summary>
        /// RaiseOCRPDFA 
        /// </summary>
        public void OCRPDFA(short a)
        {
            if (this.m_OCRPDFADelegate != null)
            {
                this.m_OCRPDFADelegate(a);
            }
        }
        #endregion
        
        #region cookie
        /// <summary>
        /// The cookie returned by IConnectionPoint.Advise; the provider passes it to Unadvise when
        /// this helper's delegate is removed.
        /// </summary>
        public int m_dwCookie;
        #endregion


        /// <summary>
        /// Internal, so only code in this assembly, such as the event provider, can create sinks.
        /// Every delegate starts null and the cookie starts at 0 until the provider assigns them
        /// after Advise.
        /// </summary>
        internal _DImageViewerEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ClickDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_KeyDownDelegate = null;
            this.m_KeyUpDelegate = null;
            this.m_KeyPressDelegate = null;
            this.m_SelectionRectDrawnDelegate = null;
            this.m_OCRRecognizedDelegate = null;
            this.m_DICOMPlayingDelegate = null;
            this.m_OCRPDFADelegate = null;
        }
    }
}
