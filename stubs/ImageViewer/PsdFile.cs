// Part of the stand-in for the image-viewer ActiveX control: its reader of PSD files (8-bit RGB or
// RGBA, channels raw or RLE): the merged composite and each layer record's name, place and pixels.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Runtime.InteropServices;
using System.Text;

namespace ImageViewer
{
    internal sealed class PsdLayer
    {
        public string Name;
        public int Left;
        public int Top;
        public Bitmap Image;
    }

    internal sealed class PsdFile
    {
        public readonly Bitmap Composite;
        public readonly List<PsdLayer> Layers = new List<PsdLayer>();
        private readonly byte[] data;
        private int pos;

        public PsdFile(string path)
        {
            data = File.ReadAllBytes(path);
            if (Int() != 0x38425053 || Short() != 1)
                throw new InvalidDataException("Not a PSD file: " + path);
            pos = 12;
            int channels = Short();
            int height = Int();
            int width = Int();
            int depth = Short();
            int mode = Short();
            if (depth != 8 || mode != 3)
                throw new NotSupportedException("Only 8-bit RGB PSD files can be read: " + path);
            Skip();
            Skip();
            int layerSection = Int();
            int end = pos + layerSection;
            if (layerSection > 0)
                ReadLayers();
            pos = end;

            int compression = Short();
            var planes = new byte[4][];
            int src = pos + 2 * height * channels;
            for (int c = 0; c < Math.Min(channels, 4); c++)
            {
                planes[c] = new byte[width * height];
                if (compression == 0)
                    Buffer.BlockCopy(data, pos + c * width * height, planes[c], 0, width * height);
                else
                    src = Unpack(pos + 2 * height * c, src, planes[c], width, height);
            }
            Composite = ToBitmap(width, height, planes);
        }

        private void ReadLayers()
        {
            if (Int() == 0)
                return;
            int count = Math.Abs(Short());
            var sizes = new Size[count];
            var ids = new int[count][];
            var lengths = new int[count][];
            for (int i = 0; i < count; i++)
            {
                var layer = new PsdLayer();
                layer.Top = Int();
                layer.Left = Int();
                sizes[i].Height = Int() - layer.Top;
                sizes[i].Width = Int() - layer.Left;
                ids[i] = new int[Short()];
                lengths[i] = new int[ids[i].Length];
                for (int c = 0; c < ids[i].Length; c++)
                {
                    ids[i][c] = Short();
                    lengths[i][c] = Int();
                }
                pos += 12;
                int extra = Int();
                int next = pos + extra;
                Skip();
                Skip();
                layer.Name = Encoding.Default.GetString(data, pos + 1, data[pos]);
                pos = next;
                Layers.Add(layer);
            }
            for (int i = 0; i < count; i++)
            {
                int width = sizes[i].Width;
                int height = sizes[i].Height;
                var planes = new byte[4][];
                for (int c = 0; c < ids[i].Length; c++)
                {
                    int next = pos + lengths[i][c];
                    int plane = ids[i][c] == -1 ? 3 : ids[i][c];
                    if (plane >= 0 && plane <= 3)
                    {
                        planes[plane] = new byte[width * height];
                        if (Short() == 0)
                            Buffer.BlockCopy(data, pos, planes[plane], 0, width * height);
                        else
                            Unpack(pos, pos + 2 * height, planes[plane], width, height);
                    }
                    pos = next;
                }
                Layers[i].Image = ToBitmap(width, height, planes);
            }
        }

        private int Unpack(int counts, int src, byte[] plane, int width, int height)
        {
            for (int y = 0; y < height; y++)
            {
                int end = src + (data[counts + 2 * y] << 8 | data[counts + 2 * y + 1]);
                int dst = y * width;
                while (src < end)
                {
                    int n = (sbyte)data[src++];
                    if (n >= 0)
                    {
                        Buffer.BlockCopy(data, src, plane, dst, n + 1);
                        src += n + 1;
                        dst += n + 1;
                    }
                    else if (n != -128)
                    {
                        for (int k = 0; k <= -n; k++)
                            plane[dst++] = data[src];
                        src++;
                    }
                }
            }
            return src;
        }

        private static Bitmap ToBitmap(int width, int height, byte[][] planes)
        {
            if (width <= 0 || height <= 0)
                return new Bitmap(1, 1, PixelFormat.Format32bppArgb);
            var pixels = new byte[width * height * 4];
            for (int i = 0; i < width * height; i++)
            {
                pixels[4 * i] = planes[2][i];
                pixels[4 * i + 1] = planes[1][i];
                pixels[4 * i + 2] = planes[0][i];
                pixels[4 * i + 3] = planes[3] == null ? (byte)255 : planes[3][i];
            }
            var bitmap = new Bitmap(width, height, PixelFormat.Format32bppArgb);
            var bits = bitmap.LockBits(new Rectangle(0, 0, width, height), ImageLockMode.WriteOnly, PixelFormat.Format32bppArgb);
            Marshal.Copy(pixels, 0, bits.Scan0, pixels.Length);
            bitmap.UnlockBits(bits);
            return bitmap;
        }

        private void Skip()
        {
            int length = Int();
            pos += length;
        }

        private int Int()
        {
            pos += 4;
            return data[pos - 4] << 24 | data[pos - 3] << 16 | data[pos - 2] << 8 | data[pos - 1];
        }

        private int Short()
        {
            pos += 2;
            return (short)(data[pos - 2] << 8 | data[pos - 1]);
        }
    }
}
