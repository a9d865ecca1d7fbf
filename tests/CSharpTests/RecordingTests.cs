using System;
using System.IO;
using System.Windows.Forms;
using AxCyveZo;
using Xunit;

namespace CSharpTests
{
    public class RecordingTests
    {
        [Fact]
        public void FramesCloserThanTheTimeLapseAreNotRecorded()
        {
            string dir = Path.Combine(Path.GetTempPath(), "lapse" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            using (Form form = new Form())
            {
                AxCalreviaDCAM ax = new AxCalreviaDCAM();
                form.Controls.Add(ax);
                Ui.Show(form);
                int recorded = 0, completed = -1;
                ax.FrameRecorded += (s, e) => recorded++;
                ax.CaptureCompleted += (s, e) => completed = e.frames;
                ax.StartCapture(Path.Combine(dir, "shot.png"), 0.5f, 0);
                ax.Grab();
                ax.Grab();
                ax.Grab();
                Assert.Equal(1, recorded);
                Ui.Pump(600);
                ax.Grab();
                ax.StopCapture();
                Assert.Equal(2, recorded);
                Assert.Equal(2, completed);
                Assert.True(File.Exists(Path.Combine(dir, "shot1.png")));
                Assert.False(File.Exists(Path.Combine(dir, "shot2.png")));
            }
            Directory.Delete(dir, true);
        }
    }
}
