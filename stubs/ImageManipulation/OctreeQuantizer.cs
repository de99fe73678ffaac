// Stands in for ImageManipulation.OctreeQuantizer, the octree colour quantizer of a published
// sample; the work is done by the ImageProcessor package's octree quantizer.
using System.Drawing;

namespace ImageManipulation
{
    public class OctreeQuantizer
    {
        private readonly ImageProcessor.Imaging.Quantizers.OctreeQuantizer quantizer;

        public OctreeQuantizer(int maxColors, int maxColorBits)
        {
            quantizer = new ImageProcessor.Imaging.Quantizers.OctreeQuantizer(maxColors, maxColorBits);
        }

        public Bitmap Quantize(Image source)
        {
            // The package copies the source resolution to its output, which fails on 0 dpi.
            if (source.HorizontalResolution > 0 && source.VerticalResolution > 0)
                return quantizer.Quantize(source);
            using (Bitmap copy = new Bitmap(source))
            {
                copy.SetResolution(96, 96);
                return quantizer.Quantize(copy);
            }
        }
    }
}
