// Stand-in for the J# run time (vjslib), of which WOIView's converted Program.cs calls these
// members only.
using System;

namespace com.ms.vjsharp.lang
{
    public class ObjectImpl
    {
        // Java's Object.clone check: the object must be Cloneable, which the run time marks
        // with ICloneable.
        public static object clone(object o)
        {
            if (!(o is ICloneable)) throw new NotSupportedException("java.lang.CloneNotSupportedException: " + o.GetType().FullName);
            return o;
        }

        // Java's Object.toString: class name, '@', hash code in hex.
        public static string jloToString(object o)
        {
            return o.GetType().FullName + "@" + o.GetHashCode().ToString("x");
        }
    }
}

namespace com.ms.vjsharp.util
{
    public class Utilities
    {
        public static void cleanupAfterMainReturns()
        {
            Console.Out.Flush();
            Console.Error.Flush();
        }
    }
}

namespace com.ms.vjsharp.cor
{
    [AttributeUsage(AttributeTargets.All)]
    public sealed class JavaFlagsAttribute : Attribute
    {
        public readonly int Flags;
        public JavaFlagsAttribute(int flags) { Flags = flags; }
    }

    [AttributeUsage(AttributeTargets.All)]
    public sealed class JavaThrownExceptionsAttribute : Attribute
    {
        public readonly string Exceptions;
        public JavaThrownExceptionsAttribute(string exceptions) { Exceptions = exceptions; }
    }
}
