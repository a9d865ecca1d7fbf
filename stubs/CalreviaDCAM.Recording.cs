// Camera stand-in, part: recording to AVI (uncompressed DIB or Motion JPEG) or to numbered image
// files, single images, the codec dialogs, and sequences of frames kept in memory.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Text;
using System.Windows.Forms;

namespace CyveZo
{
    /// <summary>Writes frames to an AVI file, or each to the path with its number before the extension.</summary>
    internal class Recorder
    {
        private readonly string path;
        private readonly bool mjpeg;
        private readonly int quality;
        private readonly float fps;
        private readonly List<int[]> index = new List<int[]>();
        private BinaryWriter avi;
        private long moviAt;
        private int width, height;

        public int Frames;

        public Recorder(string path, bool mjpeg, int quality, float fps)
        {
            this.path = path;
            this.mjpeg = mjpeg;
            this.quality = quality;
            this.fps = fps;
            string ext = Path.GetExtension(path).ToLowerInvariant();
            if (ext == ".avi") avi = new BinaryWriter(new FileStream(path, FileMode.Create, FileAccess.Write));
            else if (Format(path) == null) throw new ArgumentException("Unknown file type " + ext);
            else if (!Directory.Exists(Path.GetDirectoryName(Path.GetFullPath(path)))) throw new DirectoryNotFoundException(path);
        }

        public static ImageFormat Format(string path)
        {
            switch (Path.GetExtension(path).ToLowerInvariant())
            {
                case ".bmp": return ImageFormat.Bmp;
                case ".jpg": case ".jpeg": return ImageFormat.Jpeg;
                case ".tif": case ".tiff": return ImageFormat.Tiff;
                case ".png": return ImageFormat.Png;
                default: return null;
            }
        }

        public static string Numbered(string path, int n)
        {
            return Path.Combine(Path.GetDirectoryName(path), Path.GetFileNameWithoutExtension(path) + n + Path.GetExtension(path));
        }

        /// <summary>The frame's levels as a 24-bit bitmap (16-bit frames by their high bytes).</summary>
        public static Bitmap ToBitmap(Frame f)
        {
            Bitmap b = new Bitmap(f.Width, f.Height, PixelFormat.Format24bppRgb);
            BitmapData bd = b.LockBits(new Rectangle(0, 0, f.Width, f.Height), ImageLockMode.WriteOnly, PixelFormat.Format24bppRgb);
            byte[] row = new byte[bd.Stride];
            for (int y = 0; y < f.Height; y++)
            {
                for (int x = 0; x < f.Width; x++)
                    for (int c = 0; c < 3; c++)
                        row[x * 3 + c] = (byte)(f.Bpp == 2 ? f.Get(x, y, 2 - c) >> 8 : f.Get(x, y, 2 - c));
                System.Runtime.InteropServices.Marshal.Copy(row, 0, bd.Scan0 + y * bd.Stride, row.Length);
            }
            b.UnlockBits(bd);
            return b;
        }

        /// <summary>Writes a picture into the frame: grey of red for mono, 16-bit levels scaled up.</summary>
        public static void FromBitmap(Bitmap b, Frame f)
        {
            for (int y = 0; y < Math.Min(b.Height, f.Height); y++)
                for (int x = 0; x < Math.Min(b.Width, f.Width); x++)
                {
                    Color c = b.GetPixel(x, y);
                    f.SetPixel(x, y, f.Bpp == 3 ? c.R << 16 | c.G << 8 | c.B : f.Bpp == 2 ? c.R * 257 : c.R);
                }
        }

        /// <summary>The frame as a JPEG file's bytes, at quality percent (0: 75).</summary>
        public static byte[] Jpeg(Frame f, int quality)
        {
            EncoderParameters p = new EncoderParameters(1);
            p.Param[0] = new EncoderParameter(System.Drawing.Imaging.Encoder.Quality, (long)(quality > 0 ? quality : 75));
            ImageCodecInfo codec = Array.Find(ImageCodecInfo.GetImageEncoders(), c => c.FormatID == ImageFormat.Jpeg.Guid);
            using (Bitmap b = ToBitmap(f))
            using (MemoryStream ms = new MemoryStream())
            {
                b.Save(ms, codec, p);
                return ms.ToArray();
            }
        }

        /// <summary>The frame as an image file of the type that the path's extension names.</summary>
        public static void SaveImage(Frame f, string file, int quality)
        {
            if (Format(file) == ImageFormat.Jpeg) File.WriteAllBytes(file, Jpeg(f, quality));
            else using (Bitmap b = ToBitmap(f)) b.Save(file, Format(file));
        }

        public void Add(Frame f)
        {
            if (avi == null)
            {
                SaveImage(f, Numbered(path, Frames), quality);
                Frames++;
                return;
            }
            if (Frames == 0) WriteHeaders(f);
            byte[] data;
            if (mjpeg) data = Jpeg(f, quality);
            else
            {
                byte[] dib = CalreviaDCAM.PackedDib(f);
                int header = 40 + (f.Bpp == 3 ? 0 : 1024);
                data = new byte[dib.Length - header];
                Array.Copy(dib, header, data, 0, data.Length);
            }
            index.Add(new[] { (int)(avi.BaseStream.Position - moviAt), data.Length });
            Chunk(mjpeg ? "00dc" : "00db", data);
            Frames++;
        }

        private void Chunk(string id, byte[] data)
        {
            avi.Write(Encoding.ASCII.GetBytes(id));
            avi.Write(data.Length);
            avi.Write(data);
            if (data.Length % 2 == 1) avi.Write((byte)0);
        }

        private void WriteHeaders(Frame f)
        {
            width = f.Width;
            height = f.Height;
            byte[] dib = CalreviaDCAM.PackedDib(f);
            byte[] strf = new byte[40 + (f.Bpp == 3 || mjpeg ? 0 : 1024)];
            Array.Copy(dib, strf, strf.Length);
            if (mjpeg)
            {
                Encoding.ASCII.GetBytes("MJPG").CopyTo(strf, 16);
                BitConverter.GetBytes((short)24).CopyTo(strf, 14);
                BitConverter.GetBytes(0).CopyTo(strf, 32);
            }
            avi.Write(Encoding.ASCII.GetBytes("RIFF"));
            avi.Write(0);
            avi.Write(Encoding.ASCII.GetBytes("AVI LIST"));
            avi.Write(4 + 8 + 56 + 8 + 4 + 8 + 56 + 8 + strf.Length);
            avi.Write(Encoding.ASCII.GetBytes("hdrlavih"));
            avi.Write(56);
            avi.Write((int)(1000000 / fps));
            avi.Write(0);
            avi.Write(0);
            avi.Write(0x10); // AVIF_HASINDEX
            avi.Write(0); // total frames, written on close
            avi.Write(0);
            avi.Write(1);
            avi.Write(width * height * 3);
            avi.Write(width);
            avi.Write(height);
            avi.Write(new byte[16]);
            avi.Write(Encoding.ASCII.GetBytes("LIST"));
            avi.Write(4 + 8 + 56 + 8 + strf.Length);
            avi.Write(Encoding.ASCII.GetBytes("strlstrh"));
            avi.Write(56);
            avi.Write(Encoding.ASCII.GetBytes(mjpeg ? "vidsMJPG" : "vidsDIB "));
            avi.Write(0);
            avi.Write(0);
            avi.Write(0);
            avi.Write(1000);
            avi.Write((int)(fps * 1000));
            avi.Write(0);
            avi.Write(0); // length, written on close
            avi.Write(width * height * 3);
            avi.Write(-1);
            avi.Write(0);
            avi.Write((short)0);
            avi.Write((short)0);
            avi.Write((short)width);
            avi.Write((short)height);
            Chunk("strf", strf);
            avi.Write(Encoding.ASCII.GetBytes("LIST"));
            avi.Write(0);
            moviAt = avi.BaseStream.Position;
            avi.Write(Encoding.ASCII.GetBytes("movi"));
        }

        public void Close()
        {
            if (avi == null) return;
            if (Frames == 0) { avi.Close(); File.Delete(path); return; }
            long moviEnd = avi.BaseStream.Position;
            avi.Write(Encoding.ASCII.GetBytes("idx1"));
            avi.Write(index.Count * 16);
            foreach (int[] e in index)
            {
                avi.Write(Encoding.ASCII.GetBytes(mjpeg ? "00dc" : "00db"));
                avi.Write(0x10); // AVIIF_KEYFRAME
                avi.Write(e[0]);
                avi.Write(e[1]);
            }
            long end = avi.BaseStream.Position;
            Patch(4, (int)(end - 8));
            Patch(48, Frames);
            Patch(140, Frames);
            Patch(moviAt - 4, (int)(moviEnd - moviAt));
            avi.Close();
            avi = null;
        }

        private void Patch(long at, int value)
        {
            avi.BaseStream.Position = at;
            avi.Write(value);
        }

        /// <summary>Reads back the frames of an AVI file that Add wrote, as bitmaps.</summary>
        public static List<Bitmap> ReadAvi(string path)
        {
            List<Bitmap> frames = new List<Bitmap>();
            byte[] b = File.ReadAllBytes(path);
            int width = 0, height = 0, bits = 0;
            for (int at = 12; at + 8 <= b.Length;)
            {
                string id = Encoding.ASCII.GetString(b, at, 4);
                int size = BitConverter.ToInt32(b, at + 4);
                if (id == "LIST") { at += 12; continue; }
                if (id == "strf") { width = BitConverter.ToInt32(b, at + 12); height = BitConverter.ToInt32(b, at + 16); bits = BitConverter.ToInt16(b, at + 22); }
                if (id == "00dc") using (MemoryStream ms = new MemoryStream(b, at + 8, size)) frames.Add(new Bitmap(ms));
                if (id == "00db")
                {
                    Bitmap bmp = new Bitmap(width, height, PixelFormat.Format24bppRgb);
                    int stride = (width * bits / 8 + 3) & ~3;
                    for (int y = 0; y < height; y++)
                        for (int x = 0; x < width; x++)
                        {
                            int p = at + 8 + (height - 1 - y) * stride + x * bits / 8;
                            bmp.SetPixel(x, y, bits == 8 ? Color.FromArgb(b[p], b[p], b[p]) : Color.FromArgb(b[p + 2], b[p + 1], b[p]));
                        }
                    frames.Add(bmp);
                }
                at += 8 + size + (size & 1);
            }
            return frames;
        }
    }

    public partial class CalreviaDCAM
    {
        private static readonly string[] codecs = { "Uncompressed DIB", "Motion JPEG" };
        private string codec = codecs[0];
        private int codecQuality;
        private Recorder recorder;
        private float captureLapse;
        private double lastRecorded;
        private readonly List<Frame> sequence = new List<Frame>();
        private int sequenceWanted;
        private bool sequenceCapture;

        public void StartCapture(string filepath, float timelapse, float playrate)
        {
            if (recorder != null) StopCapture();
            recorder = new Recorder(filepath, codec == codecs[1], codecQuality, playrate > 0 ? playrate : rate);
            captureLapse = timelapse;
            lastRecorded = double.MinValue;
        }

        public void StopCapture()
        {
            if (recorder == null) return;
            Recorder r = recorder;
            recorder = null;
            r.Close();
            Raise(s => s.CaptureCompleted(r.Frames));
        }

        /// <summary>Called for each new frame: records it when a capture runs and the time lapse has passed.</summary>
        private void Record()
        {
            if (recorder != null && frame.Timestamp - lastRecorded >= captureLapse)
            {
                lastRecorded = frame.Timestamp;
                recorder.Add(frame);
                int n = recorder.Frames - 1;
                Raise(s => s.FrameRecorded(n));
            }
            if (sequenceCapture && frame.Timestamp - lastSequenceFrame >= sequenceLapse)
            {
                lastSequenceFrame = frame.Timestamp;
                Keep(frame);
                if (sequence.Count >= sequenceWanted) StopSequenceCapture();
            }
        }

        public object GetCodecList() { return codecs.Clone(); }

        public void SetCodec(string name, int quality, int datarate, int keyframe)
        {
            if (Array.IndexOf(codecs, name) < 0) throw new ArgumentException("Unknown codec " + name);
            codec = name;
            codecQuality = quality;
        }

        public string GetCodec() { return codec; }

        public void ShowCompressionDlg() { ShowCodecDlg(); }

        /// <summary>Modal list of the codecs; OK makes the chosen one StartCapture's.</summary>
        public void ShowCodecDlg()
        {
            using (Form dlg = new Form { Text = "Video compression", FormBorderStyle = FormBorderStyle.FixedDialog, ClientSize = new Size(260, 130), StartPosition = FormStartPosition.CenterParent })
            {
                ListBox list = new ListBox { Dock = DockStyle.Top, Height = 90, Name = "Codec" };
                list.Items.AddRange(codecs);
                list.SelectedItem = codec;
                Button ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Location = new Point(90, 100) };
                Button cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Location = new Point(175, 100) };
                dlg.Controls.AddRange(new Control[] { list, ok, cancel });
                dlg.AcceptButton = ok;
                dlg.CancelButton = cancel;
                if (dlg.ShowDialog(this) == DialogResult.OK && list.SelectedItem != null) SetCodec((string)list.SelectedItem, codecQuality, 0, 0);
            }
        }

        public void SaveImage(string filepath, int compression)
        {
            if (Recorder.Format(filepath) == null) throw new ArgumentException("Unknown image type " + filepath);
            Recorder.SaveImage(frame, filepath, compression);
        }

        public void LoadImage(string filepath)
        {
            using (Bitmap b = new Bitmap(filepath)) Recorder.FromBitmap(b, frame);
            Raise(s => s.FrameLoaded(0));
            if (display) Draw();
        }

        // ---- sequences ----

        private double lastSequenceFrame, sequenceLapse;

        private void Keep(Frame f)
        {
            Frame copy = Frame.Create(f.Width, f.Height, f.Bpp, MaxRow, SensorHeight);
            copy.Timestamp = f.Timestamp;
            System.Runtime.InteropServices.Marshal.Copy(f.Bytes(), 0, copy.Data, f.Stride * f.Height);
            sequence.Add(copy);
        }

        public void CreateSequence(int frames)
        {
            foreach (Frame f in sequence) f.Free();
            sequence.Clear();
            sequenceWanted = frames;
        }

        public void StartSequenceCapture(int frames, float timelapse)
        {
            CreateSequence(frames);
            sequenceLapse = timelapse;
            lastSequenceFrame = double.MinValue;
            sequenceCapture = true;
        }

        public void StopSequenceCapture()
        {
            if (!sequenceCapture) return;
            sequenceCapture = false;
            Raise(s => s.CaptureCompleted(sequence.Count));
        }

        private Frame SequenceFrame(int n)
        {
            if (n < 0 || n >= sequence.Count) throw new ArgumentOutOfRangeException("Frame", n, "the sequence holds " + sequence.Count + " frames");
            return sequence[n];
        }

        public int GetSequenceFrameCount() { return sequence.Count; }

        public object GetSequencePointer(int Frame, short x, short y) { Frame f = SequenceFrame(Frame); CheckInside(f, x, y); return (int)f.At(x, y); }

        public stdole.IPictureDisp GetSequencePicture(int Frame) { return new AxCyveZo.OlePicture(Recorder.ToBitmap(SequenceFrame(Frame))); }

        public int GetSequencePixel(int Frame, short x, short y) { Frame f = SequenceFrame(Frame); CheckInside(f, x, y); return f.Pixel(x, y); }

        public object GetSequenceRawData(int Frame, bool isPointer) { Frame f = SequenceFrame(Frame); return isPointer ? (object)(int)f.Data : f.Bytes(); }

        public object GetSequenceWindow(int Frame, short x, short y, short sx, short sy) { return Window(SequenceFrame(Frame), x, y, sx, sy); }

        public double GetSequenceTimestamp(int Frame) { return SequenceFrame(Frame).Timestamp; }

        /// <summary>Frames start to end of the sequence (0 and 0: all of them).</summary>
        private void Range(ref int start, ref int end, int count)
        {
            if (start == 0 && end == 0) end = count - 1;
            end = Math.Min(end, count - 1);
        }

        public void SaveSequence(string filepath, int Start, int End, float FPS)
        {
            Range(ref Start, ref End, sequence.Count);
            Recorder r = new Recorder(filepath, codec == codecs[1], codecQuality, FPS > 0 ? FPS : rate);
            for (int i = Start; i <= End; i++) r.Add(SequenceFrame(i));
            r.Close();
        }

        /// <summary>Reads back what SaveSequence wrote, into the sequence at the current format.</summary>
        public void LoadSequence(string filepath, int Start, int End)
        {
            List<Bitmap> pictures = new List<Bitmap>();
            if (Path.GetExtension(filepath).ToLowerInvariant() == ".avi") pictures = Recorder.ReadAvi(filepath);
            else for (int n = 0; File.Exists(Recorder.Numbered(filepath, n)); n++) pictures.Add(new Bitmap(Recorder.Numbered(filepath, n)));
            Range(ref Start, ref End, pictures.Count);
            CreateSequence(End - Start + 1);
            for (int i = Start; i <= End; i++)
            {
                Frame f = Frame.Create(pictures[i].Width, pictures[i].Height, frame.Bpp, MaxRow, SensorHeight);
                Recorder.FromBitmap(pictures[i], f);
                sequence.Add(f);
                int n = sequence.Count - 1;
                Raise(s => s.FrameLoaded(n));
            }
            foreach (Bitmap b in pictures) b.Dispose();
        }
    }
}
