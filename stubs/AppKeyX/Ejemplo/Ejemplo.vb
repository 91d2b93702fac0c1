' Example: calls the three declarations of the licence DLL AppKeyX.dll (AppKeyNative.Query, AppKeyValue.GetValue, AppKeyCheck.Check); its stand-in refuses each.
Module Ejemplo

    Function Main() As Integer
        Dim consulta As Integer = AppKeyNative.Query(1)
        Console.WriteLine("Query: " & consulta & If(consulta = 0, " (rechazado)", " (aceptado)"))
        Dim valor As Integer = AppKeyValue.GetValue(1)
        Console.WriteLine("GetValue: " & valor & If(valor = 0, " (rechazado)", " (aceptado)"))
        Dim valido As Boolean = AppKeyCheck.Check(1, 2)
        Console.WriteLine("Check: " & valido & If(valido, " (aceptado)", " (rechazado)"))
        Return If(consulta = 0 AndAlso valor = 0 AndAlso Not valido, 0, 1)
    End Function

End Module
