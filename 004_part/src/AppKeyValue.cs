/*
 * Wraps one native export of AppKeyX.dll so managed callers can pass one integer and get an
 * integer back.
 */
using System.Runtime;
using System.Runtime.InteropServices;
using System.Timers;
using System.Windows.Forms;

public class AppKeyValue
{
    [DllImport("AppKeyX.dll", EntryPoint = "lzeqnqbp", CallingConvention = CallingConvention.StdCall)]
    public static extern int GetValue(int x); // P/Invoke declaration with StdCall calling convention

}
