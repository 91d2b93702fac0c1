' Designer-managed partial form that holds a checkbox and declares the Win32 SendMessage call for
' posting window messages.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmUti02
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chk29 As CheckBox

    ''' <summary>
    ''' Declare Auto lets the runtime choose user32's ANSI or Unicode SendMessage export.
    ''' </summary>
    Public Declare Auto Function SendMessage Lib "user32" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
End Class
