/*
 * Exercises the DcamControl form end to end. Each test shows a fresh Form1 through Ui.Show, which
 * pumps messages so its Load handler has run. It then reaches the form's private controls and the
 * hosted AxCalreviaDCAM by field name through Ui.Field, and makes changes the way a user would.
 * Results are read back from the wrapper's properties and from the form's labels and grid, so a
 * renamed field breaks these tests at run time rather than at compile time.
 */
using System;
using System.Reflection;
using System.Windows.Forms;
using AxCyveZo;
using Xunit;

namespace CSharpTests
{
    public class DcamControlTests
    {
        private static void Scroll(TrackBar track, int value)
        {
            track.Value = value;
            // Setting Value alone raises ValueChanged but not Scroll, so the protected OnScroll is
            // invoked by reflection to run the form's Scroll handlers as a user drag would.
            typeof(TrackBar).GetMethod("OnScroll", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(track, new object[] { EventArgs.Empty });
        }

        [Fact]
        public void LoadFillsAndChainsTheListsWithAbsoluteShutter()
        {
            using (Form form = Ui.Show(new DcamControl.Form1()))
            {
                AxCalreviaDCAM ax = Ui.Field<AxCalreviaDCAM>(form, "axCalreviaDCAM1");
                ComboBox rates = Ui.Field<ComboBox>(form, "comboRate");
                Assert.Equal(2, Ui.Field<ComboBox>(form, "comboCamera").Items.Count);
                Assert.Equal(3, Ui.Field<ComboBox>(form, "comboMode").Items.Count);
                // By default the last rate in the list is selected, and the (float) cast on the
                // next line needs the items to be boxed floats.
                Assert.Equal(rates.Items.Count - 1, rates.SelectedIndex);
                Assert.Equal((float)rates.Items[rates.SelectedIndex], ax.Rate);
                Assert.True(Ui.Field<CheckBox>(form, "checkAbs").Checked);
                Assert.True(ax.GetFeatureControl("Shutter", "Absolute"));
                Assert.True(ax.Acquire);
            }
        }

        [Fact]
        public void SlidersSetShutterLogarithmicallyOrRawAndGain()
        {
            using (Form form = Ui.Show(new DcamControl.Form1()))
            {
                AxCalreviaDCAM ax = Ui.Field<AxCalreviaDCAM>(form, "axCalreviaDCAM1");
                TrackBar shutter = Ui.Field<TrackBar>(form, "trackShutter");
                float min = ax.GetFeatureMin("Shutter"), max = ax.GetFeatureMax("Shutter");
                // The middle of the log slider is the geometric mean of the range.
                Scroll(shutter, 16000);
                // With, say, min 0.01 and max 1, position 16000 gives sqrt(0.01) = 0.1; the check
                // holds to four decimal places.
                Assert.Equal(Math.Sqrt(min * max), ax.GetFeature("Shutter"), 4);
                Scroll(shutter, 32000);
                Assert.Equal(max, ax.GetFeature("Shutter"), 4);

                // Turning absolute mode off rescales the slider to the raw shutter range, after
                // which a slider position passes through to Shutter unchanged.
                Ui.Field<CheckBox>(form, "checkAbs").Checked = false;
                Assert.Equal(ax.GetShutterMax(), shutter.Maximum);
                Scroll(shutter, 1234);
                Assert.Equal(1234, ax.Shutter);
                Assert.Equal("1234", Ui.Field<Label>(form, "shutterBox").Text);

                Scroll(Ui.Field<TrackBar>(form, "trackGain"), 100);
                Assert.Equal(100, ax.Gain);
                Assert.Equal("100", Ui.Field<Label>(form, "gainBox").Text);
            }
        }

        [Fact]
        public void PaletteReachesTheControlAndIsOffForRgb()
        {
            using (Form form = Ui.Show(new DcamControl.Form1()))
            {
                AxCalreviaDCAM ax = Ui.Field<AxCalreviaDCAM>(form, "axCalreviaDCAM1");
                ComboBox palette = Ui.Field<ComboBox>(form, "comboPalette");
                palette.SelectedIndex = 4;
                Assert.Equal(4, ax.Palette);
                // Mode index 2 gives three bytes per pixel, and the form then disables the palette
                // combo box.
                Ui.Field<ComboBox>(form, "comboMode").SelectedIndex = 2;
                Assert.Equal(3, ax.GetBytesPerPixel());
                Assert.False(palette.Enabled);
            }
        }

        [Fact]
        public void GridShowsPixelsAtTheScrollOffsetAndMouseShowsTheCursor()
        {
            using (Form form = Ui.Show(new DcamControl.Form1()))
            {
                AxCalreviaDCAM ax = Ui.Field<AxCalreviaDCAM>(form, "axCalreviaDCAM1");
                DataGridView grid = Ui.Field<DataGridView>(form, "axMSFlexGrid1");
                ax.Acquire = false;
                ax.ScrollX = 10;
                ax.ScrollY = 20;
                ax.Grab();
                // Header cells show the scroll offset plus the index, left-aligned in seven
                // characters: column 1 reads 10 + 1 = 11 and row 1 reads 20 + 1 = 21, while cell
                // (5, 4) shows the pixel at (15, 24).
                Assert.Equal("11     ", grid[1, 0].Value);
                Assert.Equal("21     ", grid[0, 1].Value);
                Assert.Equal(ax.GetPixel(15, 24).ToString(), grid[5, 4].Value);

                // Mouse positions are in view coordinates and gain the same offsets, so (30, 40)
                // reads as picture point (40, 60).
                Ui.Mouse(ax, "MouseMove", 30, 40);
                Assert.Equal("40", Ui.Field<Label>(form, "xBox").Text);
                Assert.Equal("60", Ui.Field<Label>(form, "yBox").Text);
                Assert.Equal(ax.GetPixel(40, 60).ToString(), Ui.Field<Label>(form, "pixelBox").Text);

                // A drag out of the view, past the picture's left edge: the cursor stays as it was.
                Ui.Mouse(ax, "MouseMove", -20, 40);
                Assert.Equal("40", Ui.Field<Label>(form, "xBox").Text);
            }
        }
    }
}
