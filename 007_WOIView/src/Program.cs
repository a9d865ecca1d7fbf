/*
 * Starts a Windows Forms app showing Form1, readying ObjectImpl beforehand and running cleanup
 * once the form closes; cloning and ToString go through ObjectImpl.
 */
using System;
using System.Windows.Forms;

namespace WOIView
{
    public class Program
    {
        [STAThread]
        public static void Main(String[] args)
        {
            // Forces ObjectImpl's static initializer to run before the form is built.
            System.Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(typeof(com.ms.vjsharp.lang.ObjectImpl).TypeHandle);
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new Form1());
            // Reached only after Application.Run returns, when the main form has closed.
            com.ms.vjsharp.util.Utilities.cleanupAfterMainReturns();
        }

        [com.ms.vjsharp.cor.JavaFlags(4227077)]
        [com.ms.vjsharp.cor.JavaThrownExceptions("1;java/lang/CloneNotSupportedException;")]
        public new virtual object MemberwiseClone()
        {
            // If this call throws, the shallow copy below never runs.
            com.ms.vjsharp.lang.ObjectImpl.clone(this);
            return base.MemberwiseClone();
        }

        [com.ms.vjsharp.cor.JavaFlags(4227073)]
        public override String ToString() { return com.ms.vjsharp.lang.ObjectImpl.jloToString(this); }
    }
}
