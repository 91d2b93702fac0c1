Imports System.ComponentModel
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmCos12
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Class-level Dim makes these fields private to FrmCos12 across all its partial parts; both
    ''' Integers start at 0.
    ''' </summary>
    Dim iNumMes As Integer
    Dim iTotalProges As Integer
    ''' <summary>
    ''' Both String fields start as Nothing until assigned.
    ''' </summary>
    Dim sTipo As String
    Dim sCampo As String
End Class
