// Stand-in for the camera ActiveX control and the camera behind it: a synthetic camera as a
// UserControl implementing CyveZo.ICalreviaDCAM. It takes event sinks through the AxHost
// stand-in's ConnectionPointCookie and makes a moving test picture whose level follows Shutter,
// Gain and Brightness. Frames live in memory below 2 GiB so that a pointer to them fits an Int32.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace CyveZo
{
    /// <summary>A frame in low memory: rows of width * bpp bytes, mono levels or B, G, R.</summary>
    internal class Frame
    {
        public IntPtr Data;
        public int Width, Height, Bpp;
        private IntPtr block;
        private int blockSize;
        public double Timestamp;

        public int Stride { get { return Width * Bpp; } }

        public IntPtr At(int x, int y) { return Data + y * Stride + x * Bpp; }

        /// <summary>The level of one component (0 R, 1 G, 2 B; any for mono).</summary>
        public int Get(int x, int y, int component)
        {
            IntPtr p = At(x, y);
            if (Bpp == 1) return Marshal.ReadByte(p);
            if (Bpp == 2) return (ushort)Marshal.ReadInt16(p);
            return Marshal.ReadByte(p, 2 - component);
        }

        /// <summary>The mono level, or 0xRRGGBB.</summary>
        public int Pixel(int x, int y)
        {
            return Bpp == 3 ? Get(x, y, 0) << 16 | Get(x, y, 1) << 8 | Get(x, y, 2) : Get(x, y, 0);
        }

        public void SetPixel(int x, int y, int value)
        {
            IntPtr p = At(x, y);
            if (Bpp == 1) Marshal.WriteByte(p, (byte)value);
            else if (Bpp == 2) Marshal.WriteInt16(p, (short)value);
            else { Marshal.WriteByte(p, (byte)value); Marshal.WriteByte(p, 1, (byte)(value >> 8)); Marshal.WriteByte(p, 2, (byte)(value >> 16)); }
        }

        public byte[] Bytes()
        {
            byte[] b = new byte[Stride * Height];
            Marshal.Copy(Data, b, 0, b.Length);
            return b;
        }

        [DllImport("libc")]
        private static extern IntPtr mmap(IntPtr addr, UIntPtr length, int prot, int flags, int fd, IntPtr offset);

        [DllImport("libc")]
        private static extern int munmap(IntPtr addr, UIntPtr length);

        /// <summary>
        /// Read-write anonymous memory wholly below 2 GiB: mmap with a low address hint, tried
        /// upwards until the kernel places it there.
        /// </summary>
        public static IntPtr AllocLow(int size)
        {
            for (long hint = 0x10000000; hint < 0x70000000; hint += 0x1000000)
            {
                IntPtr p = mmap((IntPtr)hint, (UIntPtr)(uint)size, 3, 0x22, -1, IntPtr.Zero);
                if ((long)p == -1) continue;
                if ((long)p + size <= int.MaxValue) return p;
                munmap(p, (UIntPtr)(uint)size);
            }
            throw new OutOfMemoryException("No memory below 2 GiB for a frame");
        }

        public void Free()
        {
            munmap(block, (UIntPtr)(uint)blockSize);
        }

        /// <summary>A frame with a spare row before and after it, rows up to maxRow bytes.</summary>
        public static Frame Create(int width, int height, int bpp, int maxRow, int maxHeight)
        {
            Frame f = new Frame { Width = width, Height = height, Bpp = bpp, blockSize = maxRow * (maxHeight + 2) };
            f.block = AllocLow(f.blockSize);
            f.Data = f.block + maxRow;
            return f;
        }
    }

    [Guid("6e4688a6-4fce-40ff-9d27-8ac603c7bf43")]
    public partial class CalreviaDCAM : UserControl, ICalreviaDCAM
    {
        private const int SensorWidth = 640, SensorHeight = 480, MaxRow = SensorWidth * 3;
        private static readonly string[] cameraNames = { "Synthetic camera 1", "Synthetic camera 2" };
        private static readonly string[] modeNames = { "640 x 480 Mono 8", "640 x 480 Mono 16", "640 x 480 RGB 24" };
        private static readonly float[] rates = { 3.75f, 7.5f, 15f, 30f };

        private readonly List<_ICalreviaDCAMEvents> sinks = new List<_ICalreviaDCAMEvents>();
        private readonly Timer timer = new Timer();
        private readonly Stopwatch clock = Stopwatch.StartNew();
        private readonly Frame frame;
        private int camera, mode, frameNo;
        private float rate = 30;
        private bool acquire, trigger;
        private long lastTick, lastFrame;
        private float fpsAcquired, fps;
        private long lastShown;

        public CalreviaDCAM()
        {
            frame = Frame.Create(SensorWidth, SensorHeight, 1, MaxRow, SensorHeight);
            woi[0] = new Rectangle(0, 0, SensorWidth, SensorHeight);
            // Its own font and colour, not the host's: the host's stock properties read these.
            Font = DefaultFont;
            BackColor = Color.Black;
            InitFeatures();
            InitDisplay();
            timer.Tick += OnTick;
            Fill();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) { timer.Dispose(); frame.Free(); }
            base.Dispose(disposing);
        }

        internal void Advise(_ICalreviaDCAMEvents sink) { sinks.Add(sink); }

        internal void Unadvise(_ICalreviaDCAMEvents sink) { sinks.Remove(sink); }

        private void Raise(Action<_ICalreviaDCAMEvents> call)
        {
            foreach (_ICalreviaDCAMEvents sink in sinks.ToArray()) call(sink);
        }

        // ---- lists and format ----

        public object GetCameraList() { return cameraNames.Clone(); }

        public object GetModeList() { return modeNames.Clone(); }

        public object GetRateList()
        {
            object[] list = new object[rates.Length];
            for (int i = 0; i < rates.Length; i++) list[i] = rates[i];
            return list;
        }

        public object GetTriggerList() { return new object[] { "Internal", "Software", "External" }; }

        public bool IsVideoModeAvailable(short Format, short Mode, short Code) { return Format == 0 && Mode >= 0 && Mode < modeNames.Length; }

        public int Camera
        {
            get { return camera; }
            set { if (value < 0 || value >= cameraNames.Length) throw new ArgumentOutOfRangeException("Camera"); camera = value; Fill(); }
        }

        public int Mode
        {
            get { return mode; }
            set
            {
                if (value < 0 || value >= modeNames.Length) throw new ArgumentOutOfRangeException("Mode");
                if (value == mode) return;
                mode = value;
                frame.Bpp = value + 1;
                Fill();
                Raise(s => s.FormatChanged());
            }
        }

        public float Rate
        {
            get { return rate; }
            set { if (value <= 0) throw new ArgumentOutOfRangeException("Rate"); rate = value; timer.Interval = Math.Max(1, (int)(1000 / value)); }
        }

        public int GetWidth() { return frame.Width; }

        public int GetHeight() { return frame.Height; }

        public int GetBytesPerPixel() { return frame.Bpp; }

        public int GetBitsPerChannel() { return frame.Bpp == 2 ? 16 : 8; }

        // ---- frames ----

        public bool Acquire
        {
            get { return acquire; }
            set
            {
                acquire = value;
                timer.Interval = Math.Max(1, (int)(1000 / rate));
                lastTick = lastFrame = clock.ElapsedMilliseconds;
                timer.Enabled = value;
            }
        }

        public bool Trigger { get { return trigger; } set { trigger = value; lastFrame = clock.ElapsedMilliseconds; } }

        public int Timeout { get; set; } = 10000;

        public void SoftTrigger(bool newVal)
        {
            if (newVal && trigger && acquire) NewFrame();
        }

        public short Grab()
        {
            NewFrame();
            return 0;
        }

        private void OnTick(object sender, EventArgs e)
        {
            long now = clock.ElapsedMilliseconds;
            if (trigger)
            {
                if (Timeout > 0 && now - lastFrame >= Timeout) { lastFrame = now; Raise(s => s.Timeout()); }
                return;
            }
            // Ticks that the UI thread was too busy to take are frames the camera dropped.
            int missed = (int)((now - lastTick) * rate / 1000) - 1;
            lastTick = now;
            for (int i = 0; i < missed; i++) Raise(s => s.FrameDropped());
            NewFrame();
        }

        private void NewFrame()
        {
            long now = clock.ElapsedMilliseconds;
            if (now > lastFrame) fpsAcquired = 1000f / (now - lastFrame);
            lastFrame = now;
            frameNo++;
            Fill();
            frame.Timestamp = clock.Elapsed.TotalSeconds;
            Raise(s => s.RawFrameAcquired());
            Raise(s => s.FrameAcquired());
            Raise(s => s.FrameAcquiredX());
            Record();
            if (display) Draw();
        }

        public double GetTimestamp() { return frame.Timestamp; }

        public float GetFPS() { return fps; }

        public float GetFPSAcquired() { return fpsAcquired; }

        /// <summary>
        /// The test picture at sensor position (sx, sy) of frame n, 0..255: camera 1 a moving
        /// diagonal ramp, camera 2 moving bars over a vertical ramp.
        /// </summary>
        private int Pattern(int sx, int sy, int n)
        {
            if (camera == 0) return (sx + sy + 2 * n) & 255;
            return (((sx + n) >> 5) & 1) == 0 ? sy * 255 / SensorHeight : 255 - sy * 255 / SensorHeight;
        }

        /// <summary>Fills the frame with picture n at the window of interest and the exposure.</summary>
        private unsafe void Fill()
        {
            Rectangle w = woi[0];
            frame.Width = w.Width;
            frame.Height = w.Height;
            double k = Feature("Shutter").Value / 500.0 * (Feature("Gain").Value + 64) / 128.0;
            double offset = Feature("Brightness").Value - 128;
            int[] lut = new int[256];
            for (int i = 0; i < 256; i++) lut[i] = (int)Math.Max(0, Math.Min(255, i * k + offset));
            int[] lut16 = new int[256];
            for (int i = 0; i < 256; i++) lut16[i] = (int)Math.Max(0, Math.Min(65535, i * 257 * k + offset * 257));
            for (int y = 0; y < frame.Height; y++)
            {
                byte* p = (byte*)frame.At(0, y);
                int sy = y + w.Y;
                for (int x = 0; x < frame.Width; x++)
                {
                    int sx = x + w.X, v = Pattern(sx, sy, frameNo);
                    if (frame.Bpp == 1) *p++ = (byte)lut[v];
                    else if (frame.Bpp == 2) { *(ushort*)p = (ushort)lut16[v]; p += 2; }
                    else
                    {
                        *p++ = (byte)lut[sy * 255 / SensorHeight];
                        *p++ = (byte)lut[sx * 255 / SensorWidth];
                        *p++ = (byte)lut[v];
                    }
                }
            }
        }

        // ---- window of interest ----

        private readonly Dictionary<short, Rectangle> woi = new Dictionary<short, Rectangle>();

        public void SetWOI(short Window, short StartX, short StartY, short Width, short Height)
        {
            if (Width <= 0 || Height <= 0) return;
            int x = Math.Max(0, Math.Min((int)StartX, SensorWidth - 1)), y = Math.Max(0, Math.Min((int)StartY, SensorHeight - 1));
            woi[Window] = new Rectangle(x, y, Math.Min(Width, SensorWidth - x), Math.Min(Height, SensorHeight - y));
            if (Window == 0) { Fill(); Invalidate(); Raise(s => s.FormatChanged()); }
        }

        public bool GetWOI(short Window, ref short StartX, ref short StartY, ref short Width, ref short Height)
        {
            Rectangle r;
            if (!woi.TryGetValue(Window, out r)) return false;
            StartX = (short)r.X; StartY = (short)r.Y; Width = (short)r.Width; Height = (short)r.Height;
            return true;
        }

        public int StartX { get { return woi[0].X; } set { Rectangle r = woi[0]; SetWOI(0, (short)value, (short)r.Y, (short)r.Width, (short)r.Height); } }

        public int StartY { get { return woi[0].Y; } set { Rectangle r = woi[0]; SetWOI(0, (short)r.X, (short)value, (short)r.Width, (short)r.Height); } }

        public int SizeX { get { return woi[0].Width; } set { Rectangle r = woi[0]; SetWOI(0, (short)r.X, (short)r.Y, (short)value, (short)r.Height); } }

        public int SizeY { get { return woi[0].Height; } set { Rectangle r = woi[0]; SetWOI(0, (short)r.X, (short)r.Y, (short)r.Width, (short)value); } }

        public object GetF7Info() { return new object[] { SensorWidth, SensorHeight, 1, 1, (object)modeNames.Length }; }
    }
}
