// Stands in for COM objects reached by late binding through IDispatch (the image-viewer control
// and the OLE picture objects it hands out): a member is found by its name, and one the object
// doesn't hold raises DISP_E_MEMBERNOTFOUND, as IDispatch::GetIDsOfNames does.
using System;
using System.Drawing;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;

namespace ImageViewer
{
    internal abstract class ComObject : RealProxy
    {
        internal Action Changed;

        protected ComObject(Type dispatchInterface) : base(dispatchInterface)
        {
        }

        public override IMessage Invoke(IMessage msg)
        {
            var call = (IMethodCallMessage)msg;
            var member = GetType().GetMethod(call.MethodName, BindingFlags.Public | BindingFlags.Instance | BindingFlags.DeclaredOnly);
            if (member == null)
                return new ReturnMessage(new COMException("Member not found: " + call.MethodName, unchecked((int)0x80020003)), call);
            try
            {
                return new ReturnMessage(member.Invoke(this, call.Args), null, 0, call.LogicalCallContext, call);
            }
            catch (TargetInvocationException e)
            {
                return new ReturnMessage(e.InnerException, call);
            }
        }

        internal virtual void Draw(Graphics graphics, Rectangle bounds)
        {
        }
    }

    internal sealed class PictureObject : ComObject
    {
        internal readonly Image Image;

        private PictureObject(Image image) : base(typeof(stdole.StdPicture))
        {
            Image = image;
        }

        internal static stdole.StdPicture Create(Image image)
        {
            return (stdole.StdPicture)new PictureObject(image).GetTransparentProxy();
        }
    }
}
