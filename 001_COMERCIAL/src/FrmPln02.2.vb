' Creates helper objects and empty DataTables with each form instance, reads one byte-sized
' setting at that time, and releases the form's component list when the form is disposed.
Partial Public Class FrmPln02
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

#Region "Declaraciones"
    Dim ICLSDevuelveDts As New CLSdevuelveDts
    Dim ICLSLlenaControl As New CLSLlenaControl
    Dim IClsFuncionesTK As New ClsFuncionesTK
    Dim ICLSConfiguraControl As New CLSConfiguraControl
    Dim IClsManttoTablas As New ClsManttoTablas
    Dim dttProductos As New DataTable
    Dim dttPlaneaProd As New DataTable
    Dim dttPlaneaProdOA As New DataTable
    Dim DTTM26 As New DataTable
    Dim dttMoldesNomb As New DataTable
    Dim dttMaquinasNomb As New DataTable
    ''' <summary>
    ''' Read from application settings once, when the form instance is constructed, so a later
    ''' change to the setting does not reach an already open form.
    ''' </summary>
    Dim bTiempoME As Byte = My.Settings.TiempoMolienda
#End Region

    ''' <summary>
    ''' Field initializers above run before this body, and then InitializeComponent builds the
    ''' form's controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only when disposing is True, that is, on an explicit Dispose
            ' call rather than from finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form's cleanup still runs if disposing the component
            ' list throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
