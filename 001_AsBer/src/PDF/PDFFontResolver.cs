using PdfSharp.Fonts;
using System.IO;

namespace AsBer.PDF
{
    /// <summary>
    /// PDFsharp's fonts where Windows' own are not at hand: every family resolves to Liberation
    /// Sans (the metric twin of Arial), or to DejaVu Sans where that is missing, from Debian's font
    /// folders. A style without a file of its own is simulated from the regular face.
    /// </summary>
    internal class PDFFontResolver : IFontResolver
    {
        // Regular, bold, italic, bold italic.
        private static readonly string[][] families =
        {
            new[] { "/usr/share/fonts/truetype/liberation/LiberationSans-Regular.ttf", "/usr/share/fonts/truetype/liberation/LiberationSans-Bold.ttf",
                    "/usr/share/fonts/truetype/liberation/LiberationSans-Italic.ttf", "/usr/share/fonts/truetype/liberation/LiberationSans-BoldItalic.ttf" },
            new[] { "/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf", "/usr/share/fonts/truetype/dejavu/DejaVuSans-Bold.ttf",
                    "/usr/share/fonts/truetype/dejavu/DejaVuSans-Oblique.ttf", "/usr/share/fonts/truetype/dejavu/DejaVuSans-BoldOblique.ttf" }
        };

        public FontResolverInfo ResolveTypeface(string familyName, bool isBold, bool isItalic)
        {
            int style = (isBold ? 1 : 0) + (isItalic ? 2 : 0);
            foreach (string[] faces in families)
            {
                if (File.Exists(faces[style]))
                    return new FontResolverInfo(faces[style]);
                if (File.Exists(faces[0]))
                    return new FontResolverInfo(faces[0], isBold, isItalic);
            }
            return null;
        }

        /// <summary>
        /// The face name is the font file's path.
        /// </summary>
        public byte[] GetFont(string faceName)
        {
            return File.ReadAllBytes(faceName);
        }
    }
}
