Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("COMERCIAL.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property BarraI() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BarraI", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BarraM() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BarraM", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Can_Pedido1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Can_Pedido1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CentroCostos() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CentroCostos", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ExpanderDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ExpanderDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Info() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Info", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MatPri() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MatPri", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property aceptar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("aceptar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agregar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("agregar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bannerIng() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bannerIng", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bannerVersion() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bannerVersion", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property barraVersion1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("barraVersion1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property barraVersion2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("barraVersion2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bitacora() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bitacora", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property candadoCerrado() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("candadoCerrado", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cards_stack() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cards_stack", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property centroCos() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("centroCos", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property configuracion() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("configuracion", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cross() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cross", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property degradado2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("degradado2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property deleteitsmall() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("deleteitsmall", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property eliminar2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("eliminar2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property guardar1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("guardar1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property information_white() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("information_white", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property loading() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("loading", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property magnifier_zoom_actual_equal() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("magnifier_zoom_actual_equal", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property modif_datos() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("modif_datos", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property montaCarga() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("montaCarga", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nuevo1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("nuevo1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("print2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property programado() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("programado", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property receipt_excel_text() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("receipt_excel_text", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property recur() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("recur", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property salir() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("salir", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property si() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("si", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tapizProd() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tapizProd", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tick() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tick", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
