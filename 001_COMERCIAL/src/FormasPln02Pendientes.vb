' Stand-in for two forms of the larger program that FrmPln02 opens (FrmGen09, FrmIng14), until issue 5 brings them.
Public Class FrmGen09
    Inherits System.Windows.Forms.Form
End Class

Public Class FrmIng14
    Inherits System.Windows.Forms.Form
    Public Gcodigo As String
End Class
