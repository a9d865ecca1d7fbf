/*
 * Turns each callback of the camera control's event interface into a .NET event on the wrapper
 * control, one handler per callback. The sink keeps no state besides the wrapper it was built for.
 * Callbacks can therefore arrive in any order, and each is relayed at once on the thread that
 * makes the call. Callbacks without data send a plain EventArgs, and the others copy their short
 * or int parameters into a matching argument object.
 */
namespace AxCyveZo
{
    /// <summary>
    /// Event sink that CreateSink connects to the control. Each method of the control's event
    /// interface builds the event's argument object from its parameters and raises the matching
    /// event of the AxCalreviaDCAM it was made for, with that control as the sender.
    /// </summary>
    public class AxCalreviaDCAMEventMulticaster : CyveZo._ICalreviaDCAMEvents
    {
        /// <summary>
        /// Fixed at construction and never reassigned. Its RaiseOn methods are the ones that fire,
        /// and it is also the sender that handlers see, so handlers get the wrapper control and not
        /// this sink.
        /// </summary>
        private AxCalreviaDCAM parent;

        /// <summary>
        /// There is no null check: with a null parent the sink is still built, but the first
        /// callback throws NullReferenceException.
        /// </summary>
        public AxCalreviaDCAMEventMulticaster(AxCalreviaDCAM parent)
        {
            this.parent = parent;
        }

        public virtual void FrameAcquired()
        {
            // A new EventArgs is made for each callback instead of reusing a shared instance, so
            // no two events carry the same argument object.
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnFrameAcquired(parent, e);
        }

        public virtual void Timeout()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnTimeoutEvent(parent, e);
        }

        public virtual void FrameDropped()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnFrameDropped(parent, e);
        }

        public virtual void MouseDown(short x, short y)
        {
            // Coordinates reach the argument object as received, with no conversion, clamping or
            // range check in this relay.
            _ICalreviaDCAMEvents_MouseDownEvent e = new _ICalreviaDCAMEvents_MouseDownEvent(x, y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }

        public virtual void MouseUp(short x, short y)
        {
            _ICalreviaDCAMEvents_MouseUpEvent e = new _ICalreviaDCAMEvents_MouseUpEvent(x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }

        public virtual void MouseMove(short x, short y)
        {
            _ICalreviaDCAMEvents_MouseMoveEvent e = new _ICalreviaDCAMEvents_MouseMoveEvent(x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }

        public virtual void Scroll(short scrollX, short scrollY)
        {
            _ICalreviaDCAMEvents_ScrollEvent e = new _ICalreviaDCAMEvents_ScrollEvent(scrollX, scrollY);
            parent.RaiseOnScroll(parent, e);
        }

        public virtual void FormatChanged()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnFormatChanged(parent, e);
        }

        public virtual void MouseDblClick(short x, short y)
        {
            _ICalreviaDCAMEvents_MouseDblClickEvent e = new _ICalreviaDCAMEvents_MouseDblClickEvent(x, y);
            parent.RaiseOnMouseDblClick(parent, e);
        }

        public virtual void FrameAcquiredX()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnFrameAcquiredX(parent, e);
        }

        public virtual void CameraPlugged(short camera)
        {
            // The camera number is passed on unchanged, and plug and unplug events carry only that
            // short.
            _ICalreviaDCAMEvents_CameraPluggedEvent e = new _ICalreviaDCAMEvents_CameraPluggedEvent(camera);
            parent.RaiseOnCameraPlugged(parent, e);
        }

        public virtual void CameraUnplugged(short camera)
        {
            _ICalreviaDCAMEvents_CameraUnpluggedEvent e = new _ICalreviaDCAMEvents_CameraUnpluggedEvent(camera);
            parent.RaiseOnCameraUnplugged(parent, e);
        }

        public virtual void FrameLoaded(int frame)
        {
            // Frame numbers and counts in this and the following callbacks are ints, unlike the
            // short coordinates, and they are passed on without checks.
            _ICalreviaDCAMEvents_FrameLoadedEvent e = new _ICalreviaDCAMEvents_FrameLoadedEvent(frame);
            parent.RaiseOnFrameLoaded(parent, e);
        }

        public virtual void FrameRecorded(int frame)
        {
            _ICalreviaDCAMEvents_FrameRecordedEvent e = new _ICalreviaDCAMEvents_FrameRecordedEvent(frame);
            parent.RaiseOnFrameRecorded(parent, e);
        }

        public virtual void CaptureCompleted(int frames)
        {
            _ICalreviaDCAMEvents_CaptureCompletedEvent e = new _ICalreviaDCAMEvents_CaptureCompletedEvent(frames);
            parent.RaiseOnCaptureCompleted(parent, e);
        }

        public virtual void PlayCompleted(int frames)
        {
            _ICalreviaDCAMEvents_PlayCompletedEvent e = new _ICalreviaDCAMEvents_PlayCompletedEvent(frames);
            parent.RaiseOnPlayCompleted(parent, e);
        }

        public virtual void RawFrameAcquired()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnRawFrameAcquired(parent, e);
        }

        public virtual void FrameReady()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnFrameReady(parent, e);
        }
    }
}
