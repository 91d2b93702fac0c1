' Declares part of a Windows Forms form: the designer's component container, three text columns
' for a data grid, and private fields that hold form state and are visible to every part of the
' partial class.
Imports System.Data.SqlClient
#Region "Importaciones esq flex"
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.Threading.Thread
Imports System.Math
Imports Comercial.FuncionesGlobales
Imports Comercial.ClsLeerDocumento
Imports CtrlMttoTiemposMTE
Imports Newtonsoft.Json
Imports System.Drawing.Printing
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmPln02
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers elsewhere in the partial class bind to these columns through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn60 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn61 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn62 As DataGridViewTextBoxColumn

#Region "Variables"
    ''' <summary>
    ''' sEstadoPedido is typed as a DataTable despite its string-style prefix.
    ''' </summary>
    Dim sEstadoPedido As DataTable
    Dim dttProcesos As DataTable
    Dim iEstadoComp As Short
    Dim iIndice As Integer
    Dim sLote As String
    Dim sIdConcep As String
    Dim iTurnoAnt As Integer

#End Region
End Class
