/*
 * Checks the wrapper's two recording paths on a plain form with an attached AxCalreviaDCAM:
 * time-lapse capture to numbered image files, and an in-memory sequence saved to and loaded from
 * AVI. Each test uses a fresh temporary name built from a GUID and removes it after the form is
 * disposed. A failed assertion skips that removal.
 */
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
                AxCalreviaDCAM ax = Ui.Attached(form);
                int recorded = 0, completed = -1;
                ax.FrameRecorded += (s, e) => recorded++;
                ax.CaptureCompleted += (s, e) => completed = e.frames;
                ax.StartCapture(Path.Combine(dir, "shot.png"), 0.5f, 0);
                ax.Grab();
                ax.Grab();
                ax.Grab();
                // Three grabs in quick succession record only the first; after a 600 ms pump,
                // longer than the 0.5 lapse, the next grab is recorded.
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

        [Fact]
        public void SequenceSavedAsAviLoadsBackTheSameFrames()
        {
            string file = Path.Combine(Path.GetTempPath(), "seq" + Guid.NewGuid().ToString("N") + ".avi");
            using (Form form = new Form())
            {
                AxCalreviaDCAM ax = Ui.Attached(form);
                int completed = -1, loaded = 0;
                ax.CaptureCompleted += (s, e) => completed = e.frames;
                ax.FrameLoaded += (s, e) => loaded++;
                ax.StartSequenceCapture(3);
                for (int i = 0; i < 4; i++) ax.Grab();
                // The fourth grab is past the three-frame limit, so the capture completes with
                // three frames.
                Assert.Equal(3, completed);
                Assert.Equal(3, ax.GetSequenceFrameCount());
                // Pixel (5, 6) differs between the first and third frames, so the round-trip check
                // can tell frames apart.
                int[] pixels = { ax.GetSequencePixel(0, 5, 6), ax.GetSequencePixel(2, 5, 6) };
                Assert.NotEqual(pixels[0], pixels[1]);
                ax.SaveSequence(file);
                ax.LoadSequence(file);
                Assert.Equal(3, loaded);
                Assert.Equal(3, ax.GetSequenceFrameCount());
                Assert.Equal(pixels, new[] { ax.GetSequencePixel(0, 5, 6), ax.GetSequencePixel(2, 5, 6) });
            }
            File.Delete(file);
        }
    }
}
