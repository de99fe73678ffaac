/*
 * The events are implemented explicitly, so they can be reached only through a
 * _DImageViewerEvents_Event reference. Each add and remove passes the handler straight to the
 * matching add_X or remove_X method of the other part of the class. Finalize undoes every
 * subscription at once. Under a lock on the provider, it unadvises each sink helper by its cookie,
 * releases the connection point and clears both fields. A second call then finds m_ConnectionPoint
 * null and does nothing.
 */
namespace SCRIBBLELib
{
    /// <summary>
    /// Joins the add_X/remove_X methods of the other part to the events of
    /// _DImageViewerEvents_Event, and holds the Finalize that Dispose calls.
    /// </summary>
    internal sealed partial class _DImageViewerEvents_EventProvider
    {
        event _DImageViewerEvents_ClickEventHandler _DImageViewerEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        event _DImageViewerEvents_DblClickEventHandler _DImageViewerEvents_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        event _DImageViewerEvents_MouseMoveEventHandler _DImageViewerEvents_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event _DImageViewerEvents_MouseDownEventHandler _DImageViewerEvents_Event.MouseDown
        {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }

        event _DImageViewerEvents_MouseUpEventHandler _DImageViewerEvents_Event.MouseUp
        {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }

        event _DImageViewerEvents_KeyDownEventHandler _DImageViewerEvents_Event.KeyDown
        {
            add { this.add_KeyDown(value); }
            remove { this.remove_KeyDown(value); }
        }

        event _DImageViewerEvents_KeyUpEventHandler _DImageViewerEvents_Event.KeyUp
        {
            add { this.add_KeyUp(value); }
            remove { this.remove_KeyUp(value); }
        }

        event _DImageViewerEvents_KeyPressEventHandler _DImageViewerEvents_Event.KeyPress
        {
            add { this.add_KeyPress(value); }
            remove { this.remove_KeyPress(value); }
        }

        event _DImageViewerEvents_SelectionRectDrawnEventHandler _DImageViewerEvents_Event.SelectionRectDrawn
        {
            add { this.add_SelectionRectDrawn(value); }
            remove { this.remove_SelectionRectDrawn(value); }
        }

        event _DImageViewerEvents_OCRRecognizedEventHandler _DImageViewerEvents_Event.OCRRecognized
        {
            add { this.add_OCRRecognized(value); }
            remove { this.remove_OCRRecognized(value); }
        }

        event _DImageViewerEvents_DICOMPlayingEventHandler _DImageViewerEvents_Event.DICOMPlaying
        {
            add { this.add_DICOMPlaying(value); }
            remove { this.remove_DICOMPlaying(value); }
        }

        event _DImageViewerEvents_OCRPDFAEventHandler _DImageViewerEvents_Event.OCRPDFA
        {
            add { this.add_OCRPDFA(value); }
            remove { this.remove_OCRPDFA(value); }
        }

        // Summary:
        //     Unadvises every registered sink and releases the connection point. C# reserves
        //     the destructor for the garbage collector, so this is a plain method that Dispose calls.
#pragma warning disable 0465
        private void Finalize()
#pragma warning restore 0465
        {
            // Monitor.Enter with a ref flag sets lockTaken only once the lock is really held, so
            // the finally block knows whether it must release it.
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DImageViewerEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
                    {
                        // Each sink is unadvised by the cookie its helper holds, which stops the
                        // connection point from calling that sink again.
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    // ReleaseComObject drops this wrapper's reference to the COM connection point.
                    // Setting the field to null afterwards keeps later calls from touching the
                    // released object.
                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    // Both fields are cleared together, so the null test on m_ConnectionPoint
                    // above also keeps the foreach from running over a null list.
                    this.m_aEventSinkHelpers = null;
                }
            }
            finally
            {
                // Monitor.Exit throws if the lock is not held, so it runs only when Enter
                // succeeded.
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }
    }
}
