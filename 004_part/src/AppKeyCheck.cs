/*
 * Wraps one native export of AppKeyX.dll so managed callers can pass two integers and get a
 * boolean back.
 */
using System.Runtime;
using System.Runtime.InteropServices;
using System.Timers;
using System.Windows.Forms;

public class AppKeyCheck
{
    [DllImport("AppKeyX.dll", EntryPoint = "suesappw", CallingConvention = CallingConvention.StdCall)]
    public static extern bool Check(int x, int y); // P/Invoke declaration with StdCall calling convention

}
