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
        [InlineData(0)]
        [InlineData(1)]
        public void DragSelectsARegionThatIsFilteredInPlaceEachFrame(int mode)
        {
            using (Form form = Ui.Show(new FilterSharp.Form1()))
            {
                AxCalreviaDCAM ax = Ui.Field<AxCalreviaDCAM>(form, "axCalreviaDCAM1");
                ax.Acquire = false;
                ax.Mode = mode;
                Ui.Mouse(ax, "MouseDown", 100, 80);
                Ui.Mouse(ax, "MouseMove", 130, 100);
                Assert.Equal(Color.Yellow.ToArgb(), ax.OverlayColor.ToArgb());
                Assert.False(Ui.Field<bool>(form, "bSelected"));
                Ui.Mouse(ax, "MouseUp", 130, 100);
                Assert.Equal(Color.Cyan.ToArgb(), ax.OverlayColor.ToArgb());

                // The raw frame, read before the program's handler filters it.
                int[,] raw = null;
                ax.RawFrameAcquired += (s, e) => raw = (int[,])ax.GetImageWindow(98, 78, 34, 23);
                ax.Grab();
                int[,] done = (int[,])ax.GetImageWindow(98, 78, 34, 23);
                int mid = mode == 0 ? 127 : 32767, wrap = mode == 0 ? 256 : 65536;
                // Left to right, top to bottom: right neighbour minus the pixel up and left, which
                // the row above has already replaced.
                for (int y = 2; y < 22; y++)
                    for (int x = 2; x < 32; x++)
                    {
                        raw[x, y] = ((raw[x + 1, y] - raw[x - 1, y - 1] + mid) % wrap + wrap) % wrap;
                        Assert.Equal(raw[x, y], done[x, y]);
                    }
                Assert.Equal(raw[32, 10], done[32, 10]);
            }
        }
    }
}
