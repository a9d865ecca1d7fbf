/*
 * Tests WOIView's window-of-interest controls, which are four NumericUpDown boxes and an Apply
 * button on Form1, and the wrapper state they drive. Apply fills all four boxes before clicking.
 * Boxes reads them back in the order x, y, width, height.
 */
using System;
using System.Windows.Forms;
using AxCyveZo;
using Xunit;

namespace CSharpTests
{
    public class WOIViewTests
    {
        private static void Apply(Form form, int x, int y, int width, int height)
        {
            Ui.Field<NumericUpDown>(form, "numX").Value = x;
            Ui.Field<NumericUpDown>(form, "numY").Value = y;
            Ui.Field<NumericUpDown>(form, "numWidth").Value = width;
            Ui.Field<NumericUpDown>(form, "numHeight").Value = height;
            Ui.Field<Button>(form, "buttonApply").PerformClick();
        }

        private static int[] Boxes(Form form)
        {
            return new[] { (int)Ui.Field<NumericUpDown>(form, "numX").Value, (int)Ui.Field<NumericUpDown>(form, "numY").Value,
                (int)Ui.Field<NumericUpDown>(form, "numWidth").Value, (int)Ui.Field<NumericUpDown>(form, "numHeight").Value };
        }

        [Fact]
        public void ProgramMainIsTheEntryPoint()
        {
            // Program.Main must stay the assembly's entry point.
            Assert.Equal("Main", typeof(WOIView.Program).Assembly.EntryPoint.Name);
        }

        [Fact]
        public void AppliedWindowGivesFramesFromThatPlaceAndIsReadBack()
        {
            using (Form form = Ui.Show(new WOIView.Form1()))
            {
                AxCalreviaDCAM ax = Ui.Field<AxCalreviaDCAM>(form, "axCalreviaDCAM1");
                Assert.True(ax.Acquire);
                Assert.Equal(new[] { 0, 0, 640, 480 }, Boxes(form));
                // In RGB the green and blue of the test picture follow the sensor position only.
                ax.Mode = 2;
                ax.Grab();
                // Full-sensor green and blue planes, taken before the window changes, are the
                // reference the windowed frame is compared with; the arrays are indexed [x, y].
                int[,] green = (int[,])ax.GetComponentData(1), blue = (int[,])ax.GetComponentData(2);

                Apply(form, 100, 50, 320, 240);
                ax.Grab();
                Assert.Equal(new[] { 100, 50, 320, 240 }, Boxes(form));
                Assert.Equal(320, ax.GetWidth());
                Assert.Equal(240, ax.GetHeight());
                Assert.Equal(100, ax.StartX);
                int[,] g = (int[,])ax.GetComponentData(1), b = (int[,])ax.GetComponentData(2);
                // Every seventh pixel of the 320 × 240 frame must match the full frame at the same
                // place shifted by (100, 50).
                for (int x = 0; x < 320; x += 7)
                    for (int y = 0; y < 240; y += 7)
                    {
                        Assert.Equal(green[100 + x, 50 + y], g[x, y]);
                        Assert.Equal(blue[100 + x, 50 + y], b[x, y]);
                    }
            }
        }

        [Fact]
        public void WindowPastTheSensorIsClampedAndZeroWidthRefused()
        {
            using (Form form = Ui.Show(new WOIView.Form1()))
            {
                AxCalreviaDCAM ax = Ui.Field<AxCalreviaDCAM>(form, "axCalreviaDCAM1");
                Apply(form, 600, 400, 320, 240);
                // The window is cut at the sensor's 640 × 480 edge: width 640 - 600 = 40 and
                // height 480 - 400 = 80.
                Assert.Equal(new[] { 600, 400, 40, 80 }, Boxes(form));
                // A zero width is refused as a whole, so the boxes keep the last applied window.
                // Setting 0 must itself lie within numWidth's range, since NumericUpDown throws on
                // values outside it.
                Apply(form, 10, 10, 0, 100);
                Assert.Equal(new[] { 600, 400, 40, 80 }, Boxes(form));
                short x, y, w, h;
                Assert.False(ax.GetWOI(3, out x, out y, out w, out h));
            }
        }
    }
}
