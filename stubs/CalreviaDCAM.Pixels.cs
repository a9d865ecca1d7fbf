// Camera stand-in, part: reading and writing the pixels of the current frame (and of any kept
// frame, for the sequence members).
using System;
using System.Runtime.InteropServices;

namespace CyveZo
{
    public partial class CalreviaDCAM
    {
        private IntPtr rawCopy, dib;

        private static void CheckInside(Frame f, int x, int y)
        {
            if (x < 0 || y < 0 || x >= f.Width || y >= f.Height) throw new ArgumentOutOfRangeException("x, y", "(" + x + ", " + y + ") is outside the frame");
        }

        private static int[,] Window(Frame f, int x, int y, int sx, int sy)
        {
            CheckInside(f, x, y);
            CheckInside(f, x + sx - 1, y + sy - 1);
            int[,] w = new int[sx, sy];
            for (int j = 0; j < sy; j++)
                for (int i = 0; i < sx; i++) w[i, j] = f.Pixel(x + i, y + j);
            return w;
        }

        private static int[,] Component(Frame f, int component)
        {
            int[,] w = new int[f.Width, f.Height];
            for (int j = 0; j < f.Height; j++)
                for (int i = 0; i < f.Width; i++) w[i, j] = f.Get(i, j, component);
            return w;
        }

        /// <summary>The frame's bytes as an array, or their address in low memory.</summary>
        private static object Raw(Frame f, bool isPointer, ref IntPtr copy)
        {
            if (!isPointer) return f.Bytes();
            if (copy == IntPtr.Zero) copy = Frame.AllocLow(MaxRow * SensorHeight);
            byte[] b = f.Bytes();
            Marshal.Copy(b, 0, copy, b.Length);
            return (int)copy;
        }

        public int GetPixel(short x, short y) { CheckInside(frame, x, y); return frame.Pixel(x, y); }

        public object GetRGBPixel(short x, short y)
        {
            CheckInside(frame, x, y);
            return new int[] { frame.Get(x, y, 0), frame.Get(x, y, 1), frame.Get(x, y, 2) };
        }

        public object GetImageWindow(short x, short y, short sx, short sy) { return Window(frame, x, y, sx, sy); }

        public void SetImageWindow(short x, short y, object value)
        {
            Array a = (Array)value;
            int sx = a.GetLength(0), sy = a.Rank > 1 ? a.GetLength(1) : 1;
            CheckInside(frame, x, y);
            CheckInside(frame, x + sx - 1, y + sy - 1);
            for (int j = 0; j < sy; j++)
                for (int i = 0; i < sx; i++)
                    frame.SetPixel(x + i, y + j, Convert.ToInt32(a.Rank > 1 ? a.GetValue(i, j) : a.GetValue(i)));
            if (display) Draw();
        }

        public object GetImageLine(short y)
        {
            int[,] w = Window(frame, 0, y, frame.Width, 1);
            int[] line = new int[frame.Width];
            for (int i = 0; i < line.Length; i++) line[i] = w[i, 0];
            return line;
        }

        public object GetComponentLine(short y, short component)
        {
            CheckInside(frame, 0, y);
            int[] line = new int[frame.Width];
            for (int i = 0; i < line.Length; i++) line[i] = frame.Get(i, y, component);
            return line;
        }

        public object GetImageData() { return Window(frame, 0, 0, frame.Width, frame.Height); }

        public object GetComponentData(short component) { return Component(frame, component); }

        public object GetRawData(bool isPointer) { return Raw(frame, isPointer, ref rawCopy); }

        public object GetImagePointer(short x, short y) { CheckInside(frame, x, y); return (int)frame.At(x, y); }

        public object GetHistogram(short component, int bins, short step)
        {
            int[] h = new int[bins];
            int levels = frame.Bpp == 2 ? 65536 : 256;
            for (int y = 0; y < frame.Height; y += step)
                for (int x = 0; x < frame.Width; x += step)
                    h[(long)frame.Get(x, y, component) * bins / levels]++;
            return h;
        }

        /// <summary>Minimum, maximum, mean and standard deviation of one component.</summary>
        public object GetImageStat(short component, short step)
        {
            double sum = 0, sum2 = 0, n = 0, min = double.MaxValue, max = double.MinValue;
            for (int y = 0; y < frame.Height; y += step)
                for (int x = 0; x < frame.Width; x += step)
                {
                    int v = frame.Get(x, y, component);
                    sum += v; sum2 += (double)v * v; n++;
                    min = Math.Min(min, v); max = Math.Max(max, v);
                }
            double mean = sum / n;
            return new double[] { min, max, mean, Math.Sqrt(Math.Max(0, sum2 / n - mean * mean)) };
        }

        /// <summary>
        /// The frame as a packed device-independent bitmap: BITMAPINFOHEADER, a grey palette for
        /// 8 bits (16-bit frames are given as their high bytes), then bottom-up rows padded to 4
        /// bytes. The same bytes serve GetDIB, BMP files and uncompressed AVI frames.
        /// </summary>
        internal static byte[] PackedDib(Frame f)
        {
            int bits = f.Bpp == 3 ? 24 : 8, stride = (f.Width * bits / 8 + 3) & ~3, colours = bits == 8 ? 256 : 0;
            byte[] b = new byte[40 + colours * 4 + stride * f.Height];
            BitConverter.GetBytes(40).CopyTo(b, 0);
            BitConverter.GetBytes(f.Width).CopyTo(b, 4);
            BitConverter.GetBytes(f.Height).CopyTo(b, 8);
            BitConverter.GetBytes((short)1).CopyTo(b, 12);
            BitConverter.GetBytes((short)bits).CopyTo(b, 14);
            BitConverter.GetBytes(stride * f.Height).CopyTo(b, 20);
            BitConverter.GetBytes(colours).CopyTo(b, 32);
            for (int i = 0; i < colours; i++) { b[40 + i * 4] = b[41 + i * 4] = b[42 + i * 4] = (byte)i; }
            int bitsAt = 40 + colours * 4;
            for (int y = 0; y < f.Height; y++)
            {
                int row = bitsAt + (f.Height - 1 - y) * stride;
                if (f.Bpp == 3) Marshal.Copy(f.At(0, y), b, row, f.Stride);
                else for (int x = 0; x < f.Width; x++) b[row + x] = (byte)(f.Bpp == 2 ? f.Get(x, y, 0) >> 8 : f.Get(x, y, 0));
            }
            return b;
        }

        public int GetDIB()
        {
            byte[] b = PackedDib(frame);
            if (dib == IntPtr.Zero) dib = Frame.AllocLow(40 + 1024 + MaxRow * SensorHeight);
            Marshal.Copy(b, 0, dib, b.Length);
            return (int)dib;
        }
    }
}
