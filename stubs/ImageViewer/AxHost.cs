// Stands in for System.Windows.Forms.AxHost, the host of ActiveX controls, which Mono lacks. In
// namespace AxSCRIBBLELib, so AxImageViewer binds to it when built on a system other than Windows.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Runtime.Remoting;
using System.Windows.Forms;
using ImageViewer;

namespace AxSCRIBBLELib
{
    public abstract class AxHost : Control, ISupportInitialize
    {
        private readonly object ocx;

        protected AxHost(string clsid)
        {
            if (new Guid(clsid) != ImageViewerControl.Clsid)
                throw new COMException("Class not registered: " + clsid, unchecked((int)0x80040154));
            var control = new ImageViewerControl();
            control.Changed = Invalidate;
            ocx = control.GetTransparentProxy();
            SetStyle(ControlStyles.ResizeRedraw, true);
            AttachInterfaces();
            CreateSink();
        }

        public System.Windows.Forms.AxHost.State OcxState { get; set; }

        /// <summary>
        /// Empty, as is EndInit, so initialization order and OcxState have no effect here; the real
        /// AxHost applies its state and creates the control when initialization ends.
        /// </summary>
        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }

        public object GetOcx()
        {
            return ocx;
        }

        protected virtual void AttachInterfaces()
        {
        }

        protected virtual void CreateSink()
        {
        }

        protected virtual void DetachSink()
        {
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            ((ComObject)RemotingServices.GetRealProxy(ocx)).Draw(e.Graphics, ClientRectangle);
            base.OnPaint(e);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
                DetachSink();
            base.Dispose(disposing);
        }

        protected static Image GetPictureFromIPicture(object picture)
        {
            return picture == null ? null : new Bitmap(((PictureObject)RemotingServices.GetRealProxy(picture)).Image);
        }

        protected static object GetIPictureFromPicture(Image image)
        {
            return image == null ? null : PictureObject.Create(new Bitmap(image));
        }

        protected static Color GetColorFromOleColor(uint color)
        {
            return ColorTranslator.FromOle((int)color);
        }

        protected static uint GetOleColorFromColor(Color color)
        {
            return (uint)ColorTranslator.ToOle(color);
        }

        public enum ActiveXInvokeKind
        {
            MethodInvoke,
            PropertyGet,
            PropertySet,
        }

        public class InvalidActiveXStateException : Exception
        {
            public InvalidActiveXStateException(string name, ActiveXInvokeKind kind)
                : base("The ActiveX control is not created: " + kind + " of " + name + " failed.")
            {
            }
        }

        [AttributeUsage(AttributeTargets.Class, Inherited = false)]
        public sealed class ClsidAttribute : Attribute
        {
            /// <summary>
            /// The CLSID argument is dropped and there is no Value property, unlike the library's
            /// AxHost.ClsidAttribute, which keeps it in Value.
            /// </summary>
            public ClsidAttribute(string clsid)
            {
            }
        }

        public class ConnectionPointCookie
        {
            private readonly IConnectionPoint connectionPoint;
            private readonly int cookie;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                var container = source as IConnectionPointContainer;
                if (container == null)
                    throw new ArgumentException("The object has no connection points.", nameof(source));
                Guid iid = eventInterface.GUID;
                container.FindConnectionPoint(ref iid, out connectionPoint);
                connectionPoint.Advise(sink, out cookie);
            }

            public void Disconnect()
            {
                connectionPoint.Unadvise(cookie);
            }
        }
    }
}
