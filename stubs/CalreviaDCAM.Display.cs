// Camera stand-in, part: the display (magnification, scrolling, palettes, bit shift), the overlay
// layer, drawing into the frame and into the alpha layer, and the mouse events.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Windows.Forms;
using AxCyveZo;

namespace CyveZo
{
    public partial class CalreviaDCAM
    {
        private class OverlayItem
        {
            public char Kind; // T text, L line, R rectangle, E ellipse, P pixel
            public int X1, Y1, X2, Y2, Width;
            public string Text;
        }

        private readonly List<OverlayItem> overlays = new List<OverlayItem>();
        private Bitmap view, alphaLayer;
        private HScrollBar hBar;
        private VScrollBar vBar;
        private int[] paletteTable;
        private bool display = true, scrollBars = true;
        private float magnification = 1;
        private int scrollX, scrollY, palette, bitShift;
        private stdole.IFontDisp overlayFont;

        private void InitDisplay()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint, true);
            view = new Bitmap(SensorWidth, SensorHeight, PixelFormat.Format32bppRgb);
            alphaLayer = new Bitmap(SensorWidth, SensorHeight, PixelFormat.Format32bppArgb);
            hBar = new HScrollBar { Dock = DockStyle.Bottom, Visible = false };
            vBar = new VScrollBar { Dock = DockStyle.Right, Visible = false };
            hBar.Scroll += (s, e) => SetScroll(e.NewValue, scrollY);
            vBar.Scroll += (s, e) => SetScroll(scrollX, e.NewValue);
            Controls.Add(hBar);
            Controls.Add(vBar);
            paletteTable = MakePalette(0);
        }

        public bool Display { get { return display; } set { display = value; } }

        public bool Overlay { get; set; }

        public bool Alpha { get; set; }

        public uint OverlayColor { get; set; } = 0x0000FF00;

        public stdole.IFontDisp OverlayFont { get { return overlayFont ?? new OleFont(Font); } set { overlayFont = value; } }

        public void let_OverlayFont(stdole.IFontDisp pFont) { OverlayFont = pFont; }

        stdole.IFontDisp ICalreviaDCAM.Font { get { return new OleFont(Font); } set { Font = ((OleFont)value).Font; } }

        public void let_Font(stdole.IFontDisp pFont) { ((ICalreviaDCAM)this).Font = pFont; }

        uint ICalreviaDCAM.BackColor { get { return (uint)ColorTranslator.ToOle(BackColor); } set { BackColor = ColorTranslator.FromOle((int)value); } }

        public int Palette
        {
            get { return palette; }
            set { if (value < 0 || value > 7) throw new ArgumentOutOfRangeException("Palette"); palette = value; paletteTable = MakePalette(value); if (display) Draw(); }
        }

        public int BitShift { get { return bitShift; } set { bitShift = Math.Max(0, Math.Min(8, value)); if (display) Draw(); } }

        public float Magnification
        {
            get { return magnification; }
            set { if (value <= 0) throw new ArgumentOutOfRangeException("Magnification"); magnification = value; SetScroll(scrollX, scrollY); UpdateBars(); Invalidate(); }
        }

        public bool ScrollBars { get { return scrollBars; } set { scrollBars = value; UpdateBars(); } }

        public int ScrollX { get { return scrollX; } set { SetScroll(value, scrollY); } }

        public int ScrollY { get { return scrollY; } set { SetScroll(scrollX, value); } }

        private Size ViewSize
        {
            get
            {
                return new Size(ClientSize.Width - (vBar.Visible ? vBar.Width : 0), ClientSize.Height - (hBar.Visible ? hBar.Height : 0));
            }
        }

        private void SetScroll(int x, int y)
        {
            x = Math.Max(0, Math.Min(x, frame.Width - (int)(ViewSize.Width / magnification)));
            y = Math.Max(0, Math.Min(y, frame.Height - (int)(ViewSize.Height / magnification)));
            if (x == scrollX && y == scrollY) return;
            scrollX = x;
            scrollY = y;
            UpdateBars();
            Invalidate();
            Raise(s => s.Scroll((short)x, (short)y));
        }

        private void UpdateBars()
        {
            if (hBar == null) return;
            hBar.Visible = scrollBars && frame.Width * magnification > ClientSize.Width;
            vBar.Visible = scrollBars && frame.Height * magnification > ClientSize.Height;
            Size v = ViewSize;
            hBar.Maximum = frame.Width - 1;
            hBar.LargeChange = Math.Max(1, (int)(v.Width / magnification));
            hBar.Value = Math.Min(scrollX, hBar.Maximum);
            vBar.Maximum = frame.Height - 1;
            vBar.LargeChange = Math.Max(1, (int)(v.Height / magnification));
            vBar.Value = Math.Min(scrollY, vBar.Maximum);
        }

        protected override void OnResize(EventArgs e)
        {
            base.OnResize(e);
            UpdateBars();
            SetScroll(scrollX, scrollY);
        }

        /// <summary>Level to colour maps: Gray, Inverse, Saturated, Isodense, Rainbow, Spectra, Multiphase, Random.</summary>
        private static int[] MakePalette(int index)
        {
            int[] table = new int[256];
            Random random = new Random(7);
            for (int i = 0; i < 256; i++)
            {
                Color c;
                switch (index)
                {
                    case 1: c = Color.FromArgb(255 - i, 255 - i, 255 - i); break;
                    case 2: c = i == 0 ? Color.Blue : i == 255 ? Color.Red : Color.FromArgb(i, i, i); break;
                    case 3: c = (i & 16) == 0 ? Color.FromArgb(i, i, i) : HueColor(i * 360.0 / 256); break;
                    case 4: c = HueColor(270 - i * 270.0 / 255); break;
                    case 5: c = i < 32 ? Color.FromArgb(0, 0, i * 8) : i < 224 ? HueColor(240 - (i - 32) * 240.0 / 192) : Color.FromArgb(255, (i - 224) * 8, (i - 224) * 8); break;
                    case 6: c = HueColor(i * 4 * 360.0 / 256 % 360); break;
                    case 7: c = Color.FromArgb(random.Next(256), random.Next(256), random.Next(256)); break;
                    default: c = Color.FromArgb(i, i, i); break;
                }
                table[i] = c.ToArgb();
            }
            return table;
        }

        private static Color HueColor(double hue)
        {
            double h = hue / 60, f = h - Math.Floor(h);
            int q = (int)(255 * (1 - f)), t = (int)(255 * f);
            switch ((int)Math.Floor(h) % 6)
            {
                case 0: return Color.FromArgb(255, t, 0);
                case 1: return Color.FromArgb(q, 255, 0);
                case 2: return Color.FromArgb(0, 255, t);
                case 3: return Color.FromArgb(0, q, 255);
                case 4: return Color.FromArgb(t, 0, 255);
                default: return Color.FromArgb(255, 0, q);
            }
        }

        /// <summary>Turns the frame into the shown picture: palette for mono, BitShift for 16 bits.</summary>
        private unsafe void Render()
        {
            BitmapData bd = view.LockBits(new Rectangle(0, 0, SensorWidth, SensorHeight), ImageLockMode.WriteOnly, PixelFormat.Format32bppRgb);
            try
            {
                for (int y = 0; y < frame.Height; y++)
                {
                    byte* s = (byte*)frame.At(0, y);
                    int* d = (int*)((byte*)bd.Scan0 + y * bd.Stride);
                    for (int x = 0; x < frame.Width; x++)
                    {
                        if (frame.Bpp == 1) *d++ = paletteTable[*s++];
                        else if (frame.Bpp == 2) { *d++ = paletteTable[Math.Min(255, (*(ushort*)s << bitShift) >> 8)]; s += 2; }
                        else { *d++ = unchecked((int)0xFF000000) | s[2] << 16 | s[1] << 8 | s[0]; s += 3; }
                    }
                }
            }
            finally { view.UnlockBits(bd); }
        }

        public void Draw()
        {
            long now = clock.ElapsedMilliseconds;
            if (now > lastShown) fps = 1000f / (now - lastShown);
            lastShown = now;
            Render();
            Invalidate();
            Raise(s => s.FrameReady());
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            Graphics g = e.Graphics;
            g.Clear(BackColor);
            g.InterpolationMode = InterpolationMode.NearestNeighbor;
            g.PixelOffsetMode = PixelOffsetMode.Half;
            g.ScaleTransform(magnification, magnification);
            g.TranslateTransform(-scrollX, -scrollY);
            Rectangle r = new Rectangle(0, 0, frame.Width, frame.Height);
            g.DrawImage(view, r, r, GraphicsUnit.Pixel);
            if (Alpha) g.DrawImage(alphaLayer, r, r, GraphicsUnit.Pixel);
            if (!Overlay) return;
            Color color = ColorTranslator.FromOle((int)OverlayColor);
            Font font = ((OleFont)OverlayFont).Font;
            using (Brush brush = new SolidBrush(color))
                foreach (OverlayItem o in overlays)
                    using (Pen pen = new Pen(color, o.Width))
                        DrawShape(g, o.Kind, o.X1, o.Y1, o.X2, o.Y2, o.Text, pen, brush, font);
        }

        private static void DrawShape(Graphics g, char kind, int x1, int y1, int x2, int y2, string text, Pen pen, Brush brush, Font font)
        {
            Rectangle box = Rectangle.FromLTRB(Math.Min(x1, x2), Math.Min(y1, y2), Math.Max(x1, x2), Math.Max(y1, y2));
            switch (kind)
            {
                case 'T': g.DrawString(text, font, brush, x1, y1); break;
                case 'L': g.DrawLine(pen, x1, y1, x2, y2); break;
                case 'R': g.DrawRectangle(pen, box); break;
                case 'E': g.DrawEllipse(pen, box); break;
                default: g.FillRectangle(brush, x1, y1, 1, 1); break;
            }
        }

        // ---- overlay layer ----

        private void AddOverlay(char kind, int x1, int y1, int x2, int y2, int width, string text)
        {
            overlays.Add(new OverlayItem { Kind = kind, X1 = x1, Y1 = y1, X2 = x2, Y2 = y2, Width = width, Text = text });
            Invalidate();
        }

        public void OverlayText(short x, short y, string str) { AddOverlay('T', x, y, x, y, 1, str); }
        public void OverlayLine(short StartX, short StartY, short EndX, short EndY, short Width) { AddOverlay('L', StartX, StartY, EndX, EndY, Width, null); }
        public void OverlayRectangle(short StartX, short StartY, short EndX, short EndY, short Width) { AddOverlay('R', StartX, StartY, EndX, EndY, Width, null); }
        public void OverlayEllipse(short StartX, short StartY, short EndX, short EndY, short Width) { AddOverlay('E', StartX, StartY, EndX, EndY, Width, null); }
        public void OverlayPixel(short x, short y) { AddOverlay('P', x, y, x, y, 1, null); }
        public void OverlayClear() { overlays.Clear(); Invalidate(); }

        // ---- drawing into the frame and the alpha layer ----

        /// <summary>
        /// Draws a shape into the frame, blended at opacity percent. -1 for green and blue means
        /// grey of the red value; mono frames take the grey level of the colour.
        /// </summary>
        private unsafe void DrawIntoFrame(char kind, int x1, int y1, int x2, int y2, int width, string text, int red, int green, int blue, short opacity)
        {
            if (green == -1 && blue == -1) green = blue = red;
            using (Bitmap mask = new Bitmap(frame.Width, frame.Height, PixelFormat.Format32bppArgb))
            {
                using (Graphics g = Graphics.FromImage(mask))
                using (Pen pen = new Pen(Color.White, width))
                    DrawShape(g, kind, x1, y1, x2, y2, text, pen, Brushes.White, Font);
                BitmapData bd = mask.LockBits(new Rectangle(0, 0, frame.Width, frame.Height), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb);
                try
                {
                    int grey = (red + green + blue) / 3;
                    for (int y = 0; y < frame.Height; y++)
                    {
                        int* m = (int*)((byte*)bd.Scan0 + y * bd.Stride);
                        for (int x = 0; x < frame.Width; x++)
                        {
                            int a = (m[x] >> 24 & 255) * opacity / 100;
                            if (a == 0) continue;
                            if (frame.Bpp == 3)
                                for (int c = 0; c < 3; c++)
                                {
                                    int old = frame.Get(x, y, c), val = c == 0 ? red : c == 1 ? green : blue;
                                    *((byte*)frame.At(x, y) + 2 - c) = (byte)(old + (val - old) * a / 255);
                                }
                            else
                            {
                                int old = frame.Pixel(x, y), val = frame.Bpp == 2 ? grey * 257 : grey;
                                frame.SetPixel(x, y, old + (val - old) * a / 255);
                            }
                        }
                    }
                }
                finally { mask.UnlockBits(bd); }
            }
            if (display) Draw();
        }

        private void DrawIntoAlpha(char kind, int x1, int y1, int x2, int y2, int width, string text, int red, int green, int blue, short opacity)
        {
            if (green == -1 && blue == -1) green = blue = red;
            Color c = Color.FromArgb(Math.Max(0, Math.Min(255, opacity * 255 / 100)), red, green, blue);
            using (Graphics g = Graphics.FromImage(alphaLayer))
            using (Pen pen = new Pen(c, width))
            using (Brush brush = new SolidBrush(c))
            {
                g.CompositingMode = CompositingMode.SourceCopy;
                DrawShape(g, kind, x1, y1, x2, y2, text, pen, brush, Font);
            }
            Invalidate();
        }

        public void DrawText(short x, short y, string str, int red, int green, int blue, short opacity) { DrawIntoFrame('T', x, y, x, y, 1, str, red, green, blue, opacity); }
        public void DrawLine(short X1, short Y1, short X2, short Y2, short Width, int red, int green, int blue, short opacity) { DrawIntoFrame('L', X1, Y1, X2, Y2, Width, null, red, green, blue, opacity); }
        public void DrawRectangle(short X1, short Y1, short X2, short Y2, short Width, int red, int green, int blue, short opacity) { DrawIntoFrame('R', X1, Y1, X2, Y2, Width, null, red, green, blue, opacity); }
        public void DrawEllipse(short X1, short Y1, short X2, short Y2, short Width, int red, int green, int blue, short opacity) { DrawIntoFrame('E', X1, Y1, X2, Y2, Width, null, red, green, blue, opacity); }
        public void DrawPixel(short x, short y, int red, int green, int blue, short opacity) { DrawIntoFrame('P', x, y, x, y, 1, null, red, green, blue, opacity); }
        public void DrawAlphaText(short x, short y, string str, int red, int green, int blue, short opacity) { DrawIntoAlpha('T', x, y, x, y, 1, str, red, green, blue, opacity); }
        public void DrawAlphaLine(short X1, short Y1, short X2, short Y2, short Width, int red, int green, int blue, short opacity) { DrawIntoAlpha('L', X1, Y1, X2, Y2, Width, null, red, green, blue, opacity); }
        public void DrawAlphaRectangle(short X1, short Y1, short X2, short Y2, short Width, int red, int green, int blue, short opacity) { DrawIntoAlpha('R', X1, Y1, X2, Y2, Width, null, red, green, blue, opacity); }
        public void DrawAlphaEllipse(short X1, short Y1, short X2, short Y2, short Width, int red, int green, int blue, short opacity) { DrawIntoAlpha('E', X1, Y1, X2, Y2, Width, null, red, green, blue, opacity); }
        public void DrawAlphaPixel(short x, short y, int red, int green, int blue, short opacity) { DrawIntoAlpha('P', x, y, x, y, 1, null, red, green, blue, opacity); }

        public void DrawAlphaClear()
        {
            using (Graphics g = Graphics.FromImage(alphaLayer)) g.Clear(Color.Transparent);
            Invalidate();
        }

        public stdole.IPictureDisp GetPicture()
        {
            return new OlePicture(view.Clone(new Rectangle(0, 0, frame.Width, frame.Height), PixelFormat.Format32bppRgb));
        }

        // ---- mouse, in image coordinates ----

        private short ImageX(int x) { return (short)(scrollX + x / magnification); }

        private short ImageY(int y) { return (short)(scrollY + y / magnification); }

        protected override void OnMouseDown(MouseEventArgs e) { base.OnMouseDown(e); Raise(s => s.MouseDown(ImageX(e.X), ImageY(e.Y))); }

        protected override void OnMouseUp(MouseEventArgs e) { base.OnMouseUp(e); Raise(s => s.MouseUp(ImageX(e.X), ImageY(e.Y))); }

        protected override void OnMouseMove(MouseEventArgs e) { base.OnMouseMove(e); Raise(s => s.MouseMove(ImageX(e.X), ImageY(e.Y))); }

        protected override void OnMouseDoubleClick(MouseEventArgs e) { base.OnMouseDoubleClick(e); Raise(s => s.MouseDblClick(ImageX(e.X), ImageY(e.Y))); }
    }
}
