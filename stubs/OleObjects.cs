// Stand-ins for the OLE font and picture objects that ActiveX controls pass (stdole.IFontDisp and
// stdole.IPictureDisp): plain holders of a System.Drawing font or image, which the AxHost
// stand-in converts back and forth.
using System;
using System.Drawing;

namespace AxCyveZo
{
    public class OleFont : stdole.IFontDisp
    {
        public readonly Font Font;

        public OleFont(Font font) { Font = font; }

        public string Name { get { return Font.Name; } set { } }
        public decimal Size { get { return (decimal)Font.SizeInPoints; } set { } }
        public bool Bold { get { return Font.Bold; } set { } }
        public bool Italic { get { return Font.Italic; } set { } }
        public bool Underline { get { return Font.Underline; } set { } }
        public bool Strikethrough { get { return Font.Strikeout; } set { } }
        public short Weight { get { return (short)(Font.Bold ? 700 : 400); } set { } }
        public short Charset { get { return Font.GdiCharSet; } set { } }
    }

    public class OlePicture : stdole.IPictureDisp
    {
        public readonly Image Image;

        public OlePicture(Image image) { Image = image; }

        public int Handle { get { return 0; } }
        public int hPal { get { return 0; } set { } }
        public short Type { get { return 1; } }
        // OLE pictures measure in HIMETRIC units (0.01 mm); the stand-in assumes 96 dpi.
        public int Width { get { return Image.Width * 2540 / 96; } }
        public int Height { get { return Image.Height * 2540 / 96; } }

        public void Render(int hdc, int x, int y, int cx, int cy, int xSrc, int ySrc, int cxSrc, int cySrc, IntPtr prcWBounds)
        {
            using (Graphics g = Graphics.FromHdc((IntPtr)hdc))
                g.DrawImage(Image, new Rectangle(x, y, cx, cy), xSrc, ySrc, cxSrc, cySrc, GraphicsUnit.Pixel);
        }
    }
}
