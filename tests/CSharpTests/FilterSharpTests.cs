using System;
using System.Drawing;
using System.Windows.Forms;
using AxCyveZo;
using Xunit;

namespace CSharpTests
{
    public class FilterSharpTests
    {
        [Theory]
        [InlineData(0, 0, 100, 80)]
        [InlineData(1, 4, 100, 80)]
        [InlineData(0, 0, 0, 0)]
        [InlineData(0, 0, 620, 470)]
        public void DragSelectsARegionThatIsFilteredInPlaceEachFrame(int mode, int shift, int x0, int y0)
        {
            using (Form form = Ui.Show(new FilterSharp.Form1()))
            {
                AxCalreviaDCAM ax = Ui.Field<AxCalreviaDCAM>(form, "axCalreviaDCAM1");
                ax.Acquire = false;
                ax.Mode = mode;
                ax.BitShift = shift;
                Ui.Mouse(ax, "MouseDown", x0, y0);
                Ui.Mouse(ax, "MouseMove", x0 + 30, y0 + 20);
                Assert.Equal(Color.Yellow.ToArgb(), ax.OverlayColor.ToArgb());
                Assert.False(Ui.Field<bool>(form, "bSelected"));
                Ui.Mouse(ax, "MouseUp", x0 + 30, y0 + 20);
                Assert.Equal(Color.Cyan.ToArgb(), ax.OverlayColor.ToArgb());

                // The raw frame, read before the program's handler filters it.
                int[,] raw = null;
                short w = (short)Math.Min(x0 + 34, 640), h = (short)Math.Min(y0 + 23, 480);
                ax.RawFrameAcquired += (s, e) => raw = (int[,])ax.GetImageWindow(0, 0, w, h);
                ax.Grab();
                int[,] done = (int[,])ax.GetImageWindow(0, 0, w, h);
                // Mid-grey as shown: the 16-bit mid-level shifted down by BitShift.
                int mid = mode == 0 ? 127 : 32767 >> shift, wrap = mode == 0 ? 256 : 65536;
                // Left to right, top to bottom: right neighbour minus the pixel up and left, which
                // the row above has already replaced. The first row and column of the picture have
                // no pixel up and left, nor the last column one to the right: they stay as they
                // are, as does what a drag past the edge goes over.
                for (int y = 0; y < h; y++)
                    for (int x = 0; x < w; x++)
                    {
                        if (x >= Math.Max(x0, 1) && x < Math.Min(x0 + 30, 639) && y >= Math.Max(y0, 1) && y < y0 + 20)
                            raw[x, y] = ((raw[x + 1, y] - raw[x - 1, y - 1] + mid) % wrap + wrap) % wrap;
                        Assert.Equal(raw[x, y], done[x, y]);
                    }
            }
        }
    }
}
