// Camera stand-in, part: the camera's other settings (registers, memory block, PIO, SIO,
// strobe, channels, settings profiles, LUT, levels, gains, ROI, slope, metering, matrices, bus,
// ISO speed, trigger and format 7 information), each kept as written and given back, and the
// property and about dialogs.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Runtime.InteropServices;
using System.Text;
using System.Windows.Forms;

namespace CyveZo
{
    public partial class CalreviaDCAM
    {
        private readonly Dictionary<int, int> registers = new Dictionary<int, int>();
        private readonly byte[] block = new byte[4096];
        private readonly StringBuilder sio = new StringBuilder();
        private readonly Dictionary<short, int[]> strobes = new Dictionary<short, int[]>();
        private readonly Dictionary<short, Dictionary<string, float>> channels = new Dictionary<short, Dictionary<string, float>>();
        private readonly Dictionary<int, IntPtr> itemLists = new Dictionary<int, IntPtr>();
        private object lut, seqChannels;
        private short lutChannels, isoSpeed = 400;
        private short[] levels = new short[6];
        private float[] gains = { 1, 1, 1, 1 }, spatialMatrix = new float[9], colorMatrix = new float[6];
        private int[] roi = new int[6];
        private int slopeExposure1, slopeExposure2, slopeReset1, slopeReset2, meteringArea = 100, pio;
        private string sioSettings = "9600,N,8,1";
        private byte[] background;

        public int ReadRegister(int address) { int v; return registers.TryGetValue(address, out v) ? v : 0; }
        public void WriteRegister(int address, int Val) { registers[address] = Val; }

        public void ReadBlock(int offset, int pData, int nBytes) { Marshal.Copy(block, offset, (IntPtr)pData, nBytes); }
        public void WriteBlock(int offset, int pData, int nBytes) { Marshal.Copy((IntPtr)pData, block, offset, nBytes); }

        public int ReadPIO() { return pio; }
        public void WritePIO(int value) { pio = value; }
        public short PIOSource { get; set; }

        public void SetSIO(string settings) { sioSettings = settings; }

        /// <summary>The serial port is looped back: what is written is read back.</summary>
        public void WriteSIO(string str, int Timeout) { sio.Append(str); }

        public string ReadSIO(int count, int Timeout)
        {
            string s = sio.ToString(0, Math.Min(count, sio.Length));
            sio.Remove(0, s.Length);
            return s;
        }

        public void SetStrobe(short index, int duration, int delay, bool polarity) { strobes[index] = new[] { duration, delay, polarity ? 1 : 0 }; }

        public short GetMaxChannel() { return 15; }

        public void SaveChannel(short channel)
        {
            Dictionary<string, float> values = new Dictionary<string, float>();
            foreach (KeyValuePair<string, FeatureEntry> f in features) values[f.Key] = f.Value.Value;
            channels[channel] = values;
        }

        public void LoadChannel(short channel)
        {
            Dictionary<string, float> values;
            if (!channels.TryGetValue(channel, out values)) throw new ArgumentException("Channel " + channel + " was never saved");
            foreach (KeyValuePair<string, float> v in values) features[v.Key].Value = v.Value;
        }

        /// <summary>The profile is a file of lines name=value: camera, mode, rate and the features.</summary>
        public void SaveSettings(string profile)
        {
            StringBuilder s = new StringBuilder();
            s.AppendLine("Camera=" + camera).AppendLine("Mode=" + mode).AppendLine("Rate=" + rate.ToString(CultureInfo.InvariantCulture));
            foreach (KeyValuePair<string, FeatureEntry> f in features) s.AppendLine(f.Key + "=" + f.Value.Value.ToString(CultureInfo.InvariantCulture));
            File.WriteAllText(profile, s.ToString());
        }

        public void LoadSettings(string profile)
        {
            foreach (string line in File.ReadAllLines(profile))
            {
                string[] kv = line.Split('=');
                if (kv.Length != 2) continue;
                float v = float.Parse(kv[1], CultureInfo.InvariantCulture);
                if (kv[0] == "Camera") Camera = (int)v;
                else if (kv[0] == "Mode") Mode = (int)v;
                else if (kv[0] == "Rate") Rate = v;
                else SetValue(kv[0], v);
            }
        }

        public void SetLUT(object LUT, short Channels) { lut = LUT; lutChannels = Channels; }
        public object GetLUT() { return lut; }
        public short LUTMode { get; set; }

        public void SetLevels(short minR, short maxR, short minG, short maxG, short minB, short maxB) { levels = new[] { minR, maxR, minG, maxG, minB, maxB }; }
        public object GetLevels() { return levels.Clone(); }

        public void SetGains(float fRedGain, float fGreenGain, float fBlueGain, float fGreenGain2) { gains = new[] { fRedGain, fGreenGain, fBlueGain, fGreenGain2 }; }

        public void SetROI(int X1, int Y1, int X2, int Y2, int l1, int l2) { roi = new[] { X1, Y1, X2, Y2, l1, l2 }; }
        public object GetROI() { return roi.Clone(); }

        public void SetSlopeExposure(int value1, int value2) { slopeExposure1 = value1; slopeExposure2 = value2; }
        public void SetSlopeReset(int value1, int value2) { slopeReset1 = value1; slopeReset2 = value2; }
        public void GetSlopeExposure(ref int value1, ref int value2) { value1 = slopeExposure1; value2 = slopeExposure2; }
        public void GetSlopeReset(ref int value1, ref int value2) { value1 = slopeReset1; value2 = slopeReset2; }

        public void SetMeteringArea(int Percent) { meteringArea = Percent; }
        public void SetSpatialMatrix(float w00, float w01, float w02, float w10, float w11, float w12, float w20, float w21, float w22) { spatialMatrix = new[] { w00, w01, w02, w10, w11, w12, w20, w21, w22 }; }
        public void SetColorMatrix(float Rg, float Rb, float Gr, float Gb, float Br, float Bg) { colorMatrix = new[] { Rg, Rb, Gr, Gb, Br, Bg }; }
        public void SetSeqChannels(object Channels) { seqChannels = Channels; }

        /// <summary>The bus is reset: the camera goes away and comes back.</summary>
        public void BusReset()
        {
            Raise(s => s.CameraUnplugged((short)camera));
            Raise(s => s.CameraPlugged((short)camera));
        }

        public short GetIsoSpeed() { return isoSpeed; }
        public void SetIsoSpeed(short value) { isoSpeed = value; }

        public object GetTriggerInfo() { return new object[] { trigger, TriggerMode, TriggerSource, TriggerPolarity, GetValue("TriggerDelay"), TriggerCounter }; }

        /// <summary>
        /// Items in low memory as Int32: 0 the cameras, 1 the modes' bytes per pixel, 2 the rates
        /// in thousandths of a frame a second, 3 the triggers.
        /// </summary>
        public IntPtr GetItemList(int item, ref int count)
        {
            int[] items;
            if (item == 0) items = new[] { 0, 1 };
            else if (item == 1) items = new[] { 1, 2, 3 };
            else if (item == 2) items = Array.ConvertAll(rates, r => (int)(r * 1000));
            else if (item == 3) items = new[] { 0, 1, 2 };
            else throw new ArgumentOutOfRangeException("item");
            IntPtr p;
            if (!itemLists.TryGetValue(item, out p)) itemLists[item] = p = Frame.AllocLow(4096);
            Marshal.Copy(items, 0, p, items.Length);
            count = items.Length;
            return p;
        }

        public void SaveBkg(short Mode, short frames) { background = frame.Bytes(); }

        public bool Edge { get; set; }
        public bool AntiTearing { get; set; }
        public int Rotate { get; set; }
        public bool MonitorSync { get; set; }
        public int Flip { get; set; }
        public bool Asynch { get; set; }
        public int PacketSize { get; set; } = 4096;
        public bool SwapBytes { get; set; }
        public short Bayer { get; set; }
        public int BayerLayout { get; set; }
        public int TriggerMode { get; set; }
        public int TriggerCounter { get; set; }
        public bool TriggerPolarity { get; set; }
        public int TriggerSource { get; set; }
        public bool TriggerOverlap { get; set; }
        public bool TriggerPrecision { get; set; }
        public bool VDSync { get; set; }
        public bool ColorProcess { get; set; }
        public bool SeqShutter { get; set; }
        public short BkgCorrect { get; set; }
        public string BkgName { get; set; } = "";
        public short HotPixelCorrect { get; set; }
        public int HotPixelLevel { get; set; }
        public short TestPattern { get; set; }
        public bool SpatialFilter { get; set; }
        public short NoiseReduction { get; set; }
        public int IntegrateWnd { get; set; }
        public short Integrate { get; set; }
        public uint WhiteShading { get; set; } = 0xFFFFFF;

        public void AboutBox()
        {
            MessageBox.Show(this, "Synthetic camera: a stand-in for the camera ActiveX control.", "About");
        }

        /// <summary>
        /// Modal dialog: camera (only when enableCamList), mode and rate on page 0, the feature
        /// values on page 1; OK applies them.
        /// </summary>
        public void ShowProperties(bool EnableCamList, short Page)
        {
            using (Form dlg = new Form { Text = "Camera properties", FormBorderStyle = FormBorderStyle.FixedDialog, ClientSize = new System.Drawing.Size(320, 360), StartPosition = FormStartPosition.CenterParent })
            {
                TabControl tabs = new TabControl { Dock = DockStyle.Top, Height = 320 };
                TableLayoutPanel format = AddPage(tabs, "Format"), values = AddPage(tabs, "Features");
                ComboBox cams = AddCombo(format, "Camera", cameraNames, camera);
                cams.Enabled = EnableCamList;
                ComboBox modes = AddCombo(format, "Mode", modeNames, mode);
                ComboBox rateBox = AddCombo(format, "Rate", Array.ConvertAll(rates, r => r.ToString()), Math.Max(0, Array.IndexOf(rates, rate)));
                Dictionary<string, NumericUpDown> boxes = new Dictionary<string, NumericUpDown>();
                foreach (KeyValuePair<string, FeatureEntry> f in features)
                {
                    NumericUpDown n = new NumericUpDown { Minimum = (decimal)f.Value.Min, Maximum = (decimal)f.Value.Max, Value = (decimal)f.Value.Value, Name = f.Key };
                    AddRow(values, f.Key, n);
                    boxes[f.Key] = n;
                }
                tabs.SelectedIndex = Math.Max(0, Math.Min(1, (int)Page));
                Button ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Location = new System.Drawing.Point(150, 328) };
                Button cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Location = new System.Drawing.Point(235, 328) };
                dlg.Controls.AddRange(new Control[] { tabs, ok, cancel });
                dlg.AcceptButton = ok;
                dlg.CancelButton = cancel;
                if (dlg.ShowDialog(this) != DialogResult.OK) return;
                Camera = cams.SelectedIndex;
                Mode = modes.SelectedIndex;
                Rate = rates[rateBox.SelectedIndex];
                foreach (KeyValuePair<string, NumericUpDown> b in boxes) SetValue(b.Key, (float)b.Value.Value);
                Fill();
                if (display) Draw();
            }
        }

        private static TableLayoutPanel AddPage(TabControl tabs, string title)
        {
            TabPage page = new TabPage(title);
            TableLayoutPanel table = new TableLayoutPanel { Dock = DockStyle.Fill, ColumnCount = 2, AutoScroll = true };
            page.Controls.Add(table);
            tabs.TabPages.Add(page);
            return table;
        }

        private static void AddRow(TableLayoutPanel table, string label, Control control)
        {
            table.Controls.Add(new Label { Text = label, AutoSize = true });
            table.Controls.Add(control);
        }

        private static ComboBox AddCombo(TableLayoutPanel table, string label, string[] items, int selected)
        {
            ComboBox box = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList, Name = label, Width = 180 };
            box.Items.AddRange(items);
            box.SelectedIndex = selected;
            AddRow(table, label, box);
            return box;
        }
    }
}
