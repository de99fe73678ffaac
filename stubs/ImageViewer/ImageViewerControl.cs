// Stands in for the image-viewer ActiveX control object (CLSID e589da78-ad4c-4fc5-b6b9-9e47b110679e),
// reached as SCRIBBLELib._DImageViewer; it holds the members the program calls.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;

namespace ImageViewer
{
    internal sealed class ImageViewerControl : ComObject
    {
        internal static readonly Guid Clsid = new Guid("e589da78-ad4c-4fc5-b6b9-9e47b110679e");

        private static readonly Dictionary<string, ImageFormat> formats = new Dictionary<string, ImageFormat>(StringComparer.OrdinalIgnoreCase)
        {
            { "bmp", ImageFormat.Bmp }, { "jpg", ImageFormat.Jpeg }, { "png", ImageFormat.Png },
            { "gif", ImageFormat.Gif }, { "tif", ImageFormat.Tiff },
        };

        private string fileName = "";
        private Bitmap picture;
        private List<PsdLayer> layers = new List<PsdLayer>();
        private Color background = Color.White;

        public ImageViewerControl() : base(typeof(SCRIBBLELib._DImageViewer))
        {
        }

        public string FileName
        {
            get { return fileName; }
            set
            {
                layers = new List<PsdLayer>();
                picture = null;
                if (value.EndsWith(".psd", StringComparison.OrdinalIgnoreCase))
                {
                    var psd = new PsdFile(value);
                    layers = psd.Layers;
                    picture = psd.Composite;
                }
                else if (value != "")
                {
                    using (var image = Image.FromFile(value))
                        picture = new Bitmap(image);
                }
                fileName = value;
                Changed?.Invoke();
            }
        }

        public short View { get; set; }

        public string LicenseKey { get; set; } = "";

        public void SetBackgroundColor(uint bgColor)
        {
            background = ColorTranslator.FromOle((int)bgColor);
            Changed?.Invoke();
        }

        public stdole.StdPicture Copy2PictureBox()
        {
            return picture == null ? null : PictureObject.Create(new Bitmap(picture));
        }

        public short PSDGetLayerCount()
        {
            return (short)layers.Count;
        }

        public string PSDGetLayerName(short iIndex)
        {
            return layers[iIndex].Name;
        }

        public short PSDGetLayerLeft(short iIndex)
        {
            return (short)layers[iIndex].Left;
        }

        public short PSDGetLayerTop(short iIndex)
        {
            return (short)layers[iIndex].Top;
        }

        public bool PSDShowLayerImage(short iIndex)
        {
            if (iIndex < 0 || iIndex >= layers.Count)
                return false;
            picture = layers[iIndex].Image;
            Changed?.Invoke();
            return true;
        }

        public short Save(string strFileName, string strFileType)
        {
            ImageFormat format;
            if (picture == null || !formats.TryGetValue(strFileType, out format))
                return 0;
            picture.Save(strFileName + "." + strFileType, format);
            return 1;
        }

        internal override void Draw(Graphics graphics, Rectangle bounds)
        {
            graphics.Clear(background);
            if (picture == null)
                return;
            float scale = Math.Min((float)bounds.Width / picture.Width, (float)bounds.Height / picture.Height);
            var size = new SizeF(picture.Width * scale, picture.Height * scale);
            graphics.DrawImage(picture, new RectangleF(bounds.X + (bounds.Width - size.Width) / 2, bounds.Y + (bounds.Height - size.Height) / 2, size.Width, size.Height));
        }
    }
}
