''' <summary>
''' Exposes one stdcall export of AppKeyX.dll as a shared method callable from managed code.
''' </summary>
Public Class AppKeyNative

    ''' <summary>
    ''' The empty body never runs; each call goes straight to the native export.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("AppKeyX.dll", CallingConvention:=System.Runtime.InteropServices.CallingConvention.StdCall, EntryPoint:="lzeqnqbp")> Public Shared Function Query(ByVal x As Integer) As Integer
    End Function

End Class
