// Stand-in for Aspose.PDF (the real library is not served): PDFsharp needs a font resolver outside
// Windows to lay out form fields and text; this one maps every family to the DejaVu fonts of the system.
using System;
using System.IO;
using System.Linq;
using PdfSharp.Fonts;

namespace Aspose.Pdf
{
    internal sealed class SystemFontResolver : IFontResolver
    {
        private static readonly string[] Folders = { "/usr/share/fonts", "/usr/local/share/fonts", "/usr/lib/mono" };

        /// <summary>Sets the resolver once when none is set and Windows' fonts are not at hand.</summary>
        internal static void Install()
        {
            if (GlobalFontSettings.FontResolver != null || Environment.OSVersion.Platform == PlatformID.Win32NT) return;
            GlobalFontSettings.FontResolver = new SystemFontResolver();
        }

        public FontResolverInfo ResolveTypeface(string familyName, bool isBold, bool isItalic)
        {
            bool mono = (familyName ?? string.Empty).IndexOf("Courier", StringComparison.OrdinalIgnoreCase) >= 0
                        || (familyName ?? string.Empty).IndexOf("Mono", StringComparison.OrdinalIgnoreCase) >= 0;
            string face = (mono ? "DejaVuSansMono" : "DejaVuSans") + (isBold && isItalic ? "-BoldOblique" : isBold ? "-Bold" : isItalic ? "-Oblique" : string.Empty);
            return new FontResolverInfo(face);
        }

        public byte[] GetFont(string faceName)
        {
            string path = Find(faceName + ".ttf") ?? Find("DejaVuSans.ttf")
                          ?? throw new FileNotFoundException("No TrueType font found (install fonts-dejavu-core).", faceName + ".ttf");
            return File.ReadAllBytes(path);
        }

        private static string Find(string fileName)
        {
            foreach (string folder in Folders.Where(Directory.Exists))
            {
                string path = Directory.EnumerateFiles(folder, fileName, SearchOption.AllDirectories).FirstOrDefault();
                if (path != null) return path;
            }
            return null;
        }
    }
}
