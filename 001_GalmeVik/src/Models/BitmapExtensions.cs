/*
 * Converts a GDI+ bitmap, such as a resource image, into a WPF image source by passing it through
 * a PNG in memory. A null bitmap gives null.
 */
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Windows.Media;
using System.Windows.Media.Imaging;

namespace GalmeVik.Models
{
    public static class BitmapExtensions
    {
        /// <summary>
        /// Turns a GDI+ bitmap (a resource image) into a frozen WPF image source.
        /// </summary>
        public static ImageSource ToImageSource(this Bitmap bitmap)
        {
            if (bitmap == null)
                return null;

            using (MemoryStream stream = new MemoryStream()) {
                bitmap.Save(stream, ImageFormat.Png);
                stream.Position = 0;
                BitmapImage image = new BitmapImage();
                image.BeginInit();
                // OnLoad reads the whole stream during EndInit, so the frozen image stays usable
                // after the using block disposes the stream.
                image.CacheOption = BitmapCacheOption.OnLoad;
                image.StreamSource = stream;
                image.EndInit();
                image.Freeze();
                return image;
            }
        }
    }
}
