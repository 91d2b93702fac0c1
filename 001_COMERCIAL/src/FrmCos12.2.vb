' Part of a partial form class that sets up shared helper objects, Spanish month names and the
' current year, and handles construction and disposal.
Imports Newtonsoft.Json.Linq
Imports System.Data.SqlClient
Partial Public Class FrmCos12
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

#Region "Variables"
    Dim iclsConfiguraControl As New CLSConfiguraControl
    Dim iCLSLlenaControl As New CLSLlenaControl
    Dim iCLSdevuelveDts As New CLSdevuelveDts
    Dim iClsManttoTablas As New ClsManttoTablas
    ''' <summary>
    ''' Index 0 to 11, so month number n reads mes(n - 1); for example, 3 gives "MARZO".
    ''' </summary>
    Dim mes() As String = {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"}
    ''' <summary>
    ''' Set once when the form is created, so it keeps that year while the form stays open.
    ''' </summary>
    Dim iAnio As Integer = Now.Year
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally, so base disposal still happens if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
