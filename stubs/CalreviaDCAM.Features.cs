// Camera stand-in, part: the feature table behind the value properties, their Control
// properties, the Get...Min/Max methods and the by-name feature methods.
using System;
using System.Collections.Generic;

namespace CyveZo
{
    public partial class CalreviaDCAM
    {
        private class FeatureEntry
        {
            public float Min, Max, Value;
            public short Control;
            /// <summary>Seconds (or other unit) per raw step; 0 when the feature has no absolute control.</summary>
            public float AbsScale;
            public readonly Dictionary<string, bool> Controls = new Dictionary<string, bool>(StringComparer.OrdinalIgnoreCase);

            public bool Absolute { get { bool on; return AbsScale > 0 && Controls.TryGetValue("Absolute", out on) && on; } }
        }

        private readonly Dictionary<string, FeatureEntry> features = new Dictionary<string, FeatureEntry>(StringComparer.OrdinalIgnoreCase);

        private void InitFeatures()
        {
            AddFeature("Brightness", 0, 255, 128);
            AddFeature("AutoExposure", 0, 1023, 512);
            AddFeature("Sharpness", 0, 255, 80);
            AddFeature("WhiteBalance", 0, 1023, 512);
            AddFeature("Hue", 0, 255, 128);
            AddFeature("Saturation", 0, 255, 128);
            AddFeature("Gamma", 0, 2, 1);
            AddFeature("Shutter", 1, 4095, 500).AbsScale = 0.0001f;
            AddFeature("Gain", 0, 255, 64);
            AddFeature("Iris", 0, 15, 4);
            AddFeature("Focus", 0, 1023, 512);
            AddFeature("Temperature", 0, 1023, 512);
            AddFeature("Zoom", 0, 1023, 512);
            AddFeature("Pan", 0, 360, 180);
            AddFeature("Tilt", 0, 360, 180);
            AddFeature("OpticalFilter", 0, 3, 1);
            AddFeature("TriggerDelay", 0, 4095, 10);
            AddFeature("WhiteShading", 0, 255, 128);
            AddFeature("FrameRate", 1, 60, 30);
        }

        private FeatureEntry AddFeature(string name, float min, float max, float value)
        {
            FeatureEntry f = new FeatureEntry { Min = min, Max = max, Value = value };
            features.Add(name, f);
            return f;
        }

        private FeatureEntry Feature(string name)
        {
            FeatureEntry f;
            if (!features.TryGetValue(name, out f)) throw new ArgumentException("Unknown feature " + name);
            return f;
        }

        private int GetValue(string name) { return (int)Feature(name).Value; }

        private void SetValue(string name, float value)
        {
            FeatureEntry f = Feature(name);
            f.Value = Math.Max(f.Min, Math.Min(f.Max, value));
        }

        private float Scale(FeatureEntry f) { return f.Absolute ? f.AbsScale : 1; }

        public float GetFeature(string name) { FeatureEntry f = Feature(name); return f.Value * Scale(f); }

        public void SetFeature(string name, float value)
        {
            FeatureEntry f = Feature(name);
            SetValue(name, f.Absolute ? (float)Math.Round(value / f.AbsScale) : value);
        }

        public float GetFeatureMin(string name) { FeatureEntry f = Feature(name); return f.Min * Scale(f); }

        public float GetFeatureMax(string name) { FeatureEntry f = Feature(name); return f.Max * Scale(f); }

        public bool GetFeatureCapability(string name, string inquiry)
        {
            FeatureEntry f;
            if (!features.TryGetValue(name, out f)) return false;
            return !string.Equals(inquiry, "Absolute", StringComparison.OrdinalIgnoreCase) || f.AbsScale > 0;
        }

        public bool GetFeatureControl(string name, string Control)
        {
            bool on;
            return Feature(name).Controls.TryGetValue(Control, out on) && on;
        }

        public void SetFeatureControl(string name, string Control, bool state)
        {
            if (!GetFeatureCapability(name, Control)) throw new ArgumentException(name + " has no " + Control + " control");
            Feature(name).Controls[Control] = state;
        }

        public int IsControls()
        {
            return (1 << features.Count) - 1;
        }

        public int GetFrameRateMin() { return (int)Feature("FrameRate").Min; }
        public int GetFrameRateMax() { return (int)Feature("FrameRate").Max; }
        public int GetBrightnessMin() { return (int)Feature("Brightness").Min; }
        public int GetBrightnessMax() { return (int)Feature("Brightness").Max; }
        public int GetExposureMin() { return (int)Feature("AutoExposure").Min; }
        public int GetExposureMax() { return (int)Feature("AutoExposure").Max; }
        public int GetSharpnessMin() { return (int)Feature("Sharpness").Min; }
        public int GetSharpnessMax() { return (int)Feature("Sharpness").Max; }
        public int GetWhiteBalanceMin() { return (int)Feature("WhiteBalance").Min; }
        public int GetWhiteBalanceMax() { return (int)Feature("WhiteBalance").Max; }
        public int GetHueMin() { return (int)Feature("Hue").Min; }
        public int GetHueMax() { return (int)Feature("Hue").Max; }
        public int GetSaturationMin() { return (int)Feature("Saturation").Min; }
        public int GetSaturationMax() { return (int)Feature("Saturation").Max; }
        public int GetGammaMin() { return (int)Feature("Gamma").Min; }
        public int GetGammaMax() { return (int)Feature("Gamma").Max; }
        public int GetShutterMin() { return (int)Feature("Shutter").Min; }
        public int GetShutterMax() { return (int)Feature("Shutter").Max; }
        public int GetGainMin() { return (int)Feature("Gain").Min; }
        public int GetGainMax() { return (int)Feature("Gain").Max; }
        public int GetIrisMin() { return (int)Feature("Iris").Min; }
        public int GetIrisMax() { return (int)Feature("Iris").Max; }
        public int GetFocusMin() { return (int)Feature("Focus").Min; }
        public int GetFocusMax() { return (int)Feature("Focus").Max; }
        public int GetZoomMin() { return (int)Feature("Zoom").Min; }
        public int GetZoomMax() { return (int)Feature("Zoom").Max; }
        public int GetPanMin() { return (int)Feature("Pan").Min; }
        public int GetPanMax() { return (int)Feature("Pan").Max; }
        public int GetTiltMin() { return (int)Feature("Tilt").Min; }
        public int GetTiltMax() { return (int)Feature("Tilt").Max; }
        public int GetOpticalFilterMin() { return (int)Feature("OpticalFilter").Min; }
        public int GetOpticalFilterMax() { return (int)Feature("OpticalFilter").Max; }
        public int GetTriggerDelayMin() { return (int)Feature("TriggerDelay").Min; }
        public int GetTriggerDelayMax() { return (int)Feature("TriggerDelay").Max; }
        public int GetWhiteShadingMin() { return (int)Feature("WhiteShading").Min; }
        public int GetWhiteShadingMax() { return (int)Feature("WhiteShading").Max; }

        public int Brightness { get { return GetValue("Brightness"); } set { SetValue("Brightness", value); } }
        public int AutoExposureRef { get { return GetValue("AutoExposure"); } set { SetValue("AutoExposure", value); } }
        public int Sharpness { get { return GetValue("Sharpness"); } set { SetValue("Sharpness", value); } }
        public int WhiteBalanceUB { get { return GetValue("WhiteBalance"); } set { SetValue("WhiteBalance", value); } }
        public int WhiteBalanceVR { get; set; } = 512;
        public int Hue { get { return GetValue("Hue"); } set { SetValue("Hue", value); } }
        public int Saturation { get { return GetValue("Saturation"); } set { SetValue("Saturation", value); } }
        public int Gamma { get { return GetValue("Gamma"); } set { SetValue("Gamma", value); } }
        public int Shutter { get { return GetValue("Shutter"); } set { SetValue("Shutter", value); } }
        public int Gain { get { return GetValue("Gain"); } set { SetValue("Gain", value); } }
        public int Iris { get { return GetValue("Iris"); } set { SetValue("Iris", value); } }
        int ICalreviaDCAM.Focus { get { return GetValue("Focus"); } set { SetValue("Focus", value); } }
        public int Zoom { get { return GetValue("Zoom"); } set { SetValue("Zoom", value); } }
        public int Pan { get { return GetValue("Pan"); } set { SetValue("Pan", value); } }
        public int Tilt { get { return GetValue("Tilt"); } set { SetValue("Tilt", value); } }
        public int Temperature { get { return GetValue("Temperature"); } set { SetValue("Temperature", value); } }
        public int OpticalFilter { get { return GetValue("OpticalFilter"); } set { SetValue("OpticalFilter", value); } }
        public int TriggerDelay { get { return GetValue("TriggerDelay"); } set { SetValue("TriggerDelay", value); } }
        public int FrameRate { get { return GetValue("FrameRate"); } set { SetValue("FrameRate", value); } }

        public short BrightnessControl { get { return Feature("Brightness").Control; } set { Feature("Brightness").Control = value; } }
        public short AutoExposure { get { return Feature("AutoExposure").Control; } set { Feature("AutoExposure").Control = value; } }
        public short SharpnessControl { get { return Feature("Sharpness").Control; } set { Feature("Sharpness").Control = value; } }
        public short WhiteBalanceControl { get { return Feature("WhiteBalance").Control; } set { Feature("WhiteBalance").Control = value; } }
        public short HueControl { get { return Feature("Hue").Control; } set { Feature("Hue").Control = value; } }
        public short SaturationControl { get { return Feature("Saturation").Control; } set { Feature("Saturation").Control = value; } }
        public short GammaControl { get { return Feature("Gamma").Control; } set { Feature("Gamma").Control = value; } }
        public short ShutterControl { get { return Feature("Shutter").Control; } set { Feature("Shutter").Control = value; } }
        public short GainControl { get { return Feature("Gain").Control; } set { Feature("Gain").Control = value; } }
        public short IrisControl { get { return Feature("Iris").Control; } set { Feature("Iris").Control = value; } }
        public short FocusControl { get { return Feature("Focus").Control; } set { Feature("Focus").Control = value; } }
        public short ZoomControl { get { return Feature("Zoom").Control; } set { Feature("Zoom").Control = value; } }
        public short PanControl { get { return Feature("Pan").Control; } set { Feature("Pan").Control = value; } }
        public short TiltControl { get { return Feature("Tilt").Control; } set { Feature("Tilt").Control = value; } }
        public short TemperatureControl { get { return Feature("Temperature").Control; } set { Feature("Temperature").Control = value; } }
        public short OpticalFilterControl { get { return Feature("OpticalFilter").Control; } set { Feature("OpticalFilter").Control = value; } }
        public short WhiteShadingControl { get { return Feature("WhiteShading").Control; } set { Feature("WhiteShading").Control = value; } }
        public short FrameRateControl { get { return Feature("FrameRate").Control; } set { Feature("FrameRate").Control = value; } }
    }
}
