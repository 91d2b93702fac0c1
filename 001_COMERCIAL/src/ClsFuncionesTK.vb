''' <summary>
''' Funciones del complemento que usan las formas; frmvts09 sólo la crea.
''' </summary>
Public Class ClsFuncionesTK

End Class
