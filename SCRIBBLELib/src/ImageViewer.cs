namespace SCRIBBLELib
{
    /// <summary>
    /// The coclass interface: the default dispatch interface plus the control's events.
    /// `new ImageViewer()` creates ImageViewerClass.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport]
    [global::System.Runtime.InteropServices.Guid("C9460281-3EED-11D0-A647-00A0C91EF7B9")]
    [global::System.Runtime.InteropServices.CoClass(typeof(ImageViewerClass))]
    public interface ImageViewer : _DImageViewer, _DImageViewerEvents_Event
    {
    }
}
