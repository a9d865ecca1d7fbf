// Stand-in for ActiveX hosting (System.Windows.Forms.AxHost), which Mono does not implement.
// Declared in namespace AxCyveZo so that AxHost in the wrapper resolves here. When its window is
// created it makes the managed control whose [Guid] is the CLSID, runs AttachInterfaces and
// CreateSink, and hosts that control as a child filling it; DetachSink runs on dispose.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace AxCyveZo
{
    public class AxHost : Control, ISupportInitialize
    {
        private readonly Guid clsid;
        private Control ocx;

        protected AxHost(string clsid)
        {
            this.clsid = new Guid(clsid);
        }

        [AttributeUsage(AttributeTargets.Class)]
        public sealed class ClsidAttribute : Attribute
        {
            private readonly string val;
            public ClsidAttribute(string clsid) { val = clsid; }
            public string Value { get { return val; } }
        }

        public enum ActiveXInvokeKind { MethodInvoke, PropertyGet, PropertySet }

        public class InvalidActiveXStateException : Exception
        {
            public InvalidActiveXStateException(string name, ActiveXInvokeKind kind)
                : base(kind + " of " + name + " before the ActiveX control is attached") { }
        }

        /// <summary>
        /// Connects a sink to the control's events: the hosted control must take sinks of the
        /// given event interface.
        /// </summary>
        public class ConnectionPointCookie
        {
            private CyveZo.CalreviaDCAM source;
            private CyveZo._ICalreviaDCAMEvents sink;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                if (!(source is CyveZo.CalreviaDCAM) || !eventInterface.IsInstanceOfType(sink))
                    throw new InvalidCastException("The control has no connection point for " + eventInterface);
                this.source = (CyveZo.CalreviaDCAM)source;
                this.sink = (CyveZo._ICalreviaDCAMEvents)sink;
                this.source.Advise(this.sink);
            }

            public void Disconnect()
            {
                if (source != null) source.Unadvise(sink);
                source = null;
            }
        }

        public delegate void AboutBoxDelegate();

        private AboutBoxDelegate aboutBox;

        protected void SetAboutBoxDelegate(AboutBoxDelegate d) { aboutBox = d; }

        public void ShowAboutBox() { if (aboutBox != null) aboutBox(); }

        /// <summary>
        /// Only stored in this stub, whereas the real AxHost builds the state from its ActiveX
        /// control on get and applies it to the control on set.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public System.Windows.Forms.AxHost.State OcxState { get; set; }

        public new virtual bool Enabled { get { return base.Enabled; } set { base.Enabled = value; } }

        /// <summary>
        /// Both do nothing in this stub, while the real AxHost tracks initialization in them. Here
        /// the hosted control is made only in OnHandleCreated.
        /// </summary>
        public void BeginInit() { }

        public void EndInit() { }

        /// <summary>
        /// Returns the managed child control in this stub, where the real AxHost returns the
        /// underlying ActiveX object.
        /// </summary>
        public object GetOcx() { return ocx; }

        protected bool PropsValid() { return ocx != null; }

        protected virtual void AttachInterfaces() { }

        protected virtual void CreateSink() { }

        protected virtual void DetachSink() { }

        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            if (ocx != null) return;
            foreach (System.Reflection.Assembly asm in AppDomain.CurrentDomain.GetAssemblies())
            {
                Type[] types;
                try { types = asm.GetTypes(); } catch (System.Reflection.ReflectionTypeLoadException) { continue; }
                foreach (Type t in types)
                    if (typeof(Control).IsAssignableFrom(t) && t.IsDefined(typeof(GuidAttribute), false) && t.GUID == clsid)
                        ocx = (Control)Activator.CreateInstance(t);
            }
            if (ocx == null) throw new COMException("Class not registered: " + clsid.ToString("B"));
            ocx.Dock = DockStyle.Fill;
            Controls.Add(ocx);
            AttachInterfaces();
            CreateSink();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && ocx != null) DetachSink();
            base.Dispose(disposing);
        }

        protected static Color GetColorFromOleColor(uint color)
        {
            return ColorTranslator.FromOle((int)color);
        }

        protected static uint GetOleColorFromColor(Color color)
        {
            return (uint)ColorTranslator.ToOle(color);
        }

        protected static Font GetFontFromIFont(object font)
        {
            OleFont f = font as OleFont;
            return f == null ? null : f.Font;
        }

        protected static object GetIFontFromFont(Font font)
        {
            return font == null ? null : new OleFont(font);
        }

        protected static Image GetPictureFromIPicture(object picture)
        {
            OlePicture p = picture as OlePicture;
            return p == null ? null : p.Image;
        }
    }
}
