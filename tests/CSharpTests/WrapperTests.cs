/*
 * Tests the AxCalreviaDCAM wrapper itself: how it behaves before it is attached to a form, and how
 * AxCalreviaDCAMEventMulticaster turns callbacks into wrapper events. It also checks how calls,
 * pixels, colours and the shutter feature act once Ui.Attached has hosted the wrapper.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using AxCyveZo;
using Xunit;

namespace CSharpTests
{
    public class WrapperTests
    {
        [Fact]
        public void CallsBeforeAttachThrowInvalidActiveXState()
        {
            AxCalreviaDCAM ax = new AxCalreviaDCAM();
            // Before attach, both a method and a property setter throw
            // InvalidActiveXStateException.
            Assert.Throws<AxCyveZo.AxHost.InvalidActiveXStateException>(() => ax.Grab());
            Assert.Throws<AxCyveZo.AxHost.InvalidActiveXStateException>(() => ax.Acquire = true);
        }

        [Fact]
        public void StockPropertiesFallBackToBaseBeforeAttach()
        {
            AxCalreviaDCAM ax = new AxCalreviaDCAM();
            Font font = new Font(FontFamily.GenericSansSerif, 14);
            ax.BackColor = Color.Navy;
            ax.Enabled = false;
            ax.Font = font;
            // Before attach, stock properties are kept by the base control and read back as set,
            // the same Font instance included.
            Assert.Equal(Color.Navy, ax.BackColor);
            Assert.False(ax.Enabled);
            Assert.Same(font, ax.Font);
        }

        [Fact]
        public void MulticasterRaisesTheWrapperEventsWithTheirArguments()
        {
            AxCalreviaDCAM ax = new AxCalreviaDCAM();
            AxCalreviaDCAMEventMulticaster sink = new AxCalreviaDCAMEventMulticaster(ax);
            _ICalreviaDCAMEvents_MouseDownEvent down = null;
            object sender = null;
            int frames = 0, recorded = -1;
            ax.MouseDownEvent += (s, e) => { sender = s; down = e; };
            ax.FrameAcquired += (s, e) => frames++;
            ax.FrameRecorded += (s, e) => recorded = e.frame;
            // Each multicaster call raises the matching wrapper event at once, with the wrapper as
            // sender and the callback's arguments in the event args.
            sink.MouseDown(3, 4);
            sink.FrameAcquired();
            sink.FrameRecorded(7);
            Assert.Same(ax, sender);
            Assert.Equal(3, down.x);
            Assert.Equal(4, down.y);
            Assert.Equal(1, frames);
            Assert.Equal(7, recorded);
        }

        [Fact]
        public void AttachedWrapperForwardsCallsAndEvents()
        {
            using (Form form = new Form())
            {
                AxCalreviaDCAM ax = Ui.Attached(form);
                int frames = 0;
                ax.FrameAcquired += (s, e) => frames++;
                // Grab raises FrameAcquired before it returns, with no message pump.
                ax.Grab();
                Assert.Equal(1, frames);
                // The short overload sends -1 for green and blue: grey of the red value.
                ax.DrawPixel(10, 12, 200);
                Assert.Equal(200, ax.GetPixel(10, 12));
                ax.Mode = 2;
                ax.DrawPixel(10, 12, 200);
                // In mode 2 the grey pixel packs 200 = 0xC8 into each of the three bytes.
                Assert.Equal(0xC8C8C8, ax.GetPixel(10, 12));
                ax.BackColor = Color.Navy;
                // Compared by ARGB because Color equality also compares names, and Color.Navy is a
                // named colour.
                Assert.Equal(Color.Navy.ToArgb(), ax.BackColor.ToArgb());
            }
        }

        [Fact]
        public void AbsoluteShutterAndRawShutterMoveTogether()
        {
            using (Form form = new Form())
            {
                AxCalreviaDCAM ax = Ui.Attached(form);
                Assert.True(ax.GetFeatureCapability("Shutter", "Absolute"));
                ax.SetFeatureControl("Shutter", "Absolute", true);
                Assert.True(ax.GetFeatureMin("Shutter") > 0);
                ax.SetFeature("Shutter", 0.02f);
                // Both pairs fit raw = 10000 × absolute: 0.02 gives 200 and 1000 gives 0.1. With
                // absolute control off, GetFeature returns the raw value.
                Assert.Equal(200, ax.Shutter);
                ax.Shutter = 1000;
                Assert.Equal(0.1f, ax.GetFeature("Shutter"), 4);
                ax.SetFeatureControl("Shutter", "Absolute", false);
                Assert.Equal(1000f, ax.GetFeature("Shutter"));
            }
        }
    }
}
