' Declares a Windows Forms window: its grid columns, a radio button, two text boxes and a title
' label, plus a fixed integer constant and three private fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmGen29
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets this class's methods handle these controls' events through Handles clauses,
    ''' and Friend makes them reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents cColo As DataGridViewTextBoxColumn
    Friend WithEvents cProceso As DataGridViewTextBoxColumn
    Friend WithEvents cNada As DataGridViewTextBoxColumn
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents txtClaveProceso As TextBox
    Friend WithEvents txtClaveProceso2 As TextBox
    Friend WithEvents OrdproDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents CodigoDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ProductoDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ProcesoDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents AvanceDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents CantidadDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents EntregadoDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents EstatusDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents lblTitulo As Label

    ''' <summary>
    ''' Const fixes this at 70 when compiled, so it cannot be changed while the program runs.
    ''' </summary>
    Const _ciTarget As Integer = 70

    ''' <summary>
    ''' A class-level Dim is private, and until assigned this holds Nothing, so calling string
    ''' members on it would throw.
    ''' </summary>
    Dim sTipo As String

    ''' <summary>
    ''' Both start at 0 until something in the class assigns them.
    ''' </summary>
    Dim iInicio As Integer
    Dim iFinal As Integer

End Class
