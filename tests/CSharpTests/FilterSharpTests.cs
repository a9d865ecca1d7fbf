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
                ax.RawFrameAcquired += (s, e) => raw = (int[,])ax.GetImageWindow(0, 0, (short)(x0 + 34), (short)(y0 + 23));
                ax.Grab();
                int[,] done = (int[,])ax.GetImageWindow(0, 0, (short)(x0 + 34), (short)(y0 + 23));
                // Mid-grey as shown: the 16-bit mid-level shifted down by BitShift.
                int mid = mode == 0 ? 127 : 32767 >> shift, wrap = mode == 0 ? 256 : 65536;
                // Left to right, top to bottom: right neighbour minus the pixel up and left, which
                // the row above has already replaced. The first row and column of the picture have
                // no pixel up and left, and stay as they are.
                for (int y = 0; y < y0 + 23; y++)
                    for (int x = 0; x < x0 + 34; x++)
                    {
                        if (x >= Math.Max(x0, 1) && x < x0 + 30 && y >= Math.Max(y0, 1) && y < y0 + 20)
                            raw[x, y] = ((raw[x + 1, y] - raw[x - 1, y - 1] + mid) % wrap + wrap) % wrap;
                        Assert.Equal(raw[x, y], done[x, y]);
                    }
            }
        }
    }
}
