// Example of hCipher: creates the CipherControl COM control through the interop declarations and
// calls it. Where the control is not registered (as on Linux/Mono, which has no COM), it says so
// and ends with exit code 0: the declarations reached COM activation. Any other failure ends it
// with an exception.
using System;
using System.Runtime.InteropServices;
using hCipher;

static class Program
{
    [STAThread]
    static int Main(string[] args)
    {
        string text = args.Length > 0 ? args[0] : "FigureSkating";
        CipherControl control;
        try
        {
            control = new CipherControl();
        }
        catch (Exception ex) when (ex is COMException || ex is DllNotFoundException)
        {
            Console.WriteLine("The CipherControl COM control is not registered here, so it was not called ("
                + ex.GetType().Name + ": " + ex.Message + ").");
            return 0;
        }
        string cipher = control.toCipher(text);
        Console.WriteLine("toCipher(\"" + text + "\") = \"" + cipher + "\"");
        Console.WriteLine("reCipher(...) = \"" + control.reCipher(cipher) + "\"");
        int length = 8;
        Console.WriteLine("RndString(8) = \"" + control.RndString(ref length) + "\"");
        return 0;
    }
}
