using System;
using System.Diagnostics;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;

[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]

namespace CSharpTests
{
    /// <summary>Drives the programs' forms as a user would: shows them, pumps messages, reads their fields.</summary>
    internal static class Ui
    {
        public static T Field<T>(object o, string name)
        {
            return (T)o.GetType().GetField(name, BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public).GetValue(o);
        }

        public static void Pump(int ms)
        {
            Stopwatch sw = Stopwatch.StartNew();
            do { Application.DoEvents(); Thread.Sleep(5); } while (sw.ElapsedMilliseconds < ms);
        }

        public static T Show<T>(T form) where T : Form
        {
            form.Show();
            Pump(100);
            return form;
        }

        /// <summary>A wrapper attached to the camera stand-in on a shown form.</summary>
        public static AxCyveZo.AxCalreviaDCAM Attached(Form form)
        {
            AxCyveZo.AxCalreviaDCAM ax = new AxCyveZo.AxCalreviaDCAM();
            form.Controls.Add(ax);
            Show(form);
            return ax;
        }

        /// <summary>Sends a mouse event to the hosted camera control, at a point of the control.</summary>
        public static void Mouse(Control host, string kind, int x, int y)
        {
            Control camera = host.Controls[0];
            typeof(Control).GetMethod("On" + kind, BindingFlags.Instance | BindingFlags.NonPublic)
                .Invoke(camera, new object[] { new MouseEventArgs(MouseButtons.Left, kind == "MouseDoubleClick" ? 2 : 1, x, y, 0) });
        }
    }
}
