' Partial half of a Windows Forms form that carries per-instance state alongside the controls
' built by InitializeComponent: two helper objects, a fixed palette of colours, the constructor
' and the disposal override. Field initializers run when the form is created, before the
' constructor body, so the helpers and the palette already exist once InitializeComponent begins.
' Dispose releases the component container only on an explicit dispose and always hands off to the
' base Form so the window and its controls are torn down.
Partial Public Class FrmGen29
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created eagerly with each form instance, not shared between forms, so every open copy of
    ''' this form holds its own helper object for the form's lifetime.
    ''' </summary>
    Private iclsDevuelveDts As New CLSdevuelveDts
    ''' <summary>
    ''' Also one per form instance and built before InitializeComponent runs, so it is available to
    ''' any code that configures controls from the constructor onward.
    ''' </summary>
    Private ICLSConfiguraControl As New CLSConfiguraControl
    ''' <summary>
    ''' Palette indexed from zero, so valid positions run from 0 to arrColor.Length - 1 and any
    ''' larger index throws IndexOutOfRangeException; for example arrColor(0) is GreenYellow and
    ''' arrColor(5) is LemonChiffon. Entries repeat (Indigo sits at 1 and 7, and Purple, Pink,
    ''' PaleGreen and DarkGreen appear more than once), so distinct indices do not guarantee
    ''' distinct colours. Declared with Dim at class level, it is Private, and each form gets its
    ''' own array, so changing an element affects only that instance.
    ''' </summary>
    Dim arrColor() As System.Drawing.Color = {System.Drawing.Color.GreenYellow, System.Drawing.Color.Indigo,
                                           System.Drawing.Color.LightBlue, System.Drawing.Color.LightCyan,
                                           System.Drawing.Color.LightPink, System.Drawing.Color.LemonChiffon,
                                           System.Drawing.Color.Khaki, System.Drawing.Color.Indigo,
                                           System.Drawing.Color.Red, System.Drawing.Color.Orange,
                                           System.Drawing.Color.Yellow, System.Drawing.Color.LimeGreen,
                                           System.Drawing.Color.Green, System.Drawing.Color.SlateBlue,
                                           System.Drawing.Color.SkyBlue, System.Drawing.Color.Blue,
                                           System.Drawing.Color.Purple, System.Drawing.Color.Magenta,
                                           System.Drawing.Color.Pink, System.Drawing.Color.YellowGreen,
                                           System.Drawing.Color.Purple, System.Drawing.Color.Wheat, System.Drawing.Color.Violet,
                                           System.Drawing.Color.Turquoise, System.Drawing.Color.Tomato,
                                           System.Drawing.Color.Thistle, System.Drawing.Color.Tan,
                                           System.Drawing.Color.SteelBlue, System.Drawing.Color.SpringGreen,
                                           System.Drawing.Color.Sienna, System.Drawing.Color.SeaGreen,
                                           System.Drawing.Color.SandyBrown, System.Drawing.Color.Salmon,
                                           System.Drawing.Color.SaddleBrown, System.Drawing.Color.RoyalBlue,
                                           System.Drawing.Color.RosyBrown, System.Drawing.Color.PowderBlue,
                                           System.Drawing.Color.Plum, System.Drawing.Color.Pink,
                                           System.Drawing.Color.Peru, System.Drawing.Color.PeachPuff,
                                           System.Drawing.Color.PapayaWhip, System.Drawing.Color.PaleVioletRed,
                                           System.Drawing.Color.PaleTurquoise, System.Drawing.Color.PaleGreen,
                                           System.Drawing.Color.PaleGreen, System.Drawing.Color.Orchid,
                                           System.Drawing.Color.OrangeRed, System.Drawing.Color.OliveDrab,
                                           System.Drawing.Color.OldLace, System.Drawing.Color.NavajoWhite,
                                           System.Drawing.Color.MistyRose, System.Drawing.Color.Moccasin,
                                           System.Drawing.Color.MintCream, System.Drawing.Color.MidnightBlue,
                                           System.Drawing.Color.MediumAquamarine, System.Drawing.Color.MediumVioletRed,
                                           System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumSpringGreen,
                                           System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.MediumSeaGreen,
                                           System.Drawing.Color.MediumPurple, System.Drawing.Color.MediumOrchid,
                                           System.Drawing.Color.MediumBlue, System.Drawing.Color.MediumAquamarine,
                                           System.Drawing.Color.Fuchsia, System.Drawing.Color.Linen,
                                           System.Drawing.Color.LimeGreen, System.Drawing.Color.LightYellow,
                                           System.Drawing.Color.LightSteelBlue, System.Drawing.Color.LightSlateGray,
                                           System.Drawing.Color.LightSkyBlue, System.Drawing.Color.LightSeaGreen,
                                           System.Drawing.Color.LightSalmon, System.Drawing.Color.LightPink,
                                           System.Drawing.Color.LightGreen, System.Drawing.Color.LightGray,
                                           System.Drawing.Color.LightGoldenrodYellow, System.Drawing.Color.LightCyan,
                                           System.Drawing.Color.LightCoral, System.Drawing.Color.LightBlue,
                                           System.Drawing.Color.LemonChiffon, System.Drawing.Color.LawnGreen,
                                           System.Drawing.Color.Lavender, System.Drawing.Color.LavenderBlush,
                                           System.Drawing.Color.Khaki, System.Drawing.Color.Ivory,
                                           System.Drawing.Color.Indigo, System.Drawing.Color.IndianRed,
                                           System.Drawing.Color.HotPink, System.Drawing.Color.Honeydew,
                                           System.Drawing.Color.Goldenrod, System.Drawing.Color.Gold,
                                           System.Drawing.Color.GhostWhite, System.Drawing.Color.Gainsboro,
                                           System.Drawing.Color.ForestGreen, System.Drawing.Color.Firebrick,
                                           System.Drawing.Color.DodgerBlue, System.Drawing.Color.DeepSkyBlue,
                                           System.Drawing.Color.DeepPink, System.Drawing.Color.DarkViolet,
                                           System.Drawing.Color.DarkTurquoise, System.Drawing.Color.DarkSlateGray,
                                           System.Drawing.Color.DarkSlateBlue, System.Drawing.Color.DarkSeaGreen,
                                           System.Drawing.Color.DarkSalmon, System.Drawing.Color.DarkRed,
                                           System.Drawing.Color.DarkOrchid, System.Drawing.Color.DarkOrange,
                                           System.Drawing.Color.DarkOliveGreen, System.Drawing.Color.DarkMagenta,
                                           System.Drawing.Color.DarkKhaki, System.Drawing.Color.DarkGreen,
                                           System.Drawing.Color.DarkGreen, System.Drawing.Color.DarkGray,
                                           System.Drawing.Color.DarkGoldenrod, System.Drawing.Color.DarkCyan,
                                           System.Drawing.Color.DarkBlue, System.Drawing.Color.Cyan,
                                           System.Drawing.Color.Crimson, System.Drawing.Color.Cornsilk,
                                           System.Drawing.Color.CornflowerBlue, System.Drawing.Color.Coral,
                                           System.Drawing.Color.Chocolate, System.Drawing.Color.Chartreuse,
                                           System.Drawing.Color.CadetBlue, System.Drawing.Color.BurlyWood,
                                           System.Drawing.Color.Brown, System.Drawing.Color.BlueViolet,
                                           System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Beige,
                                           System.Drawing.Color.Azure, System.Drawing.Color.Bisque,
                                           System.Drawing.Color.Aquamarine, System.Drawing.Color.AntiqueWhite,
                                           System.Drawing.Color.AliceBlue, System.Drawing.Color.Orange,
                                           System.Drawing.Color.Aqua, System.Drawing.Color.Teal,
                                           System.Drawing.Color.Blue, System.Drawing.Color.Navy,
                                           System.Drawing.Color.Yellow, System.Drawing.Color.Olive,
                                           System.Drawing.Color.Lime, System.Drawing.Color.Green,
                                           System.Drawing.Color.Fuchsia, System.Drawing.Color.Purple,
                                           System.Drawing.Color.Red, System.Drawing.Color.Maroon}

    ''' <summary>
    ''' InitializeComponent creates and lays out the form's controls; any code added here that reads
    ''' or changes a control must come after this call, or the control reference is still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base class cleanup runs even when disposing the component
        ' container throws.
        Try
            ' disposing is False when the runtime finalizes the form; managed objects must not be
            ' touched on that path, so the container is only released on an explicit Dispose or
            ' Close. AndAlso short-circuits, and components stays Nothing when the form holds no
            ' non-visual components, so the check avoids a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposes every component registered in the container, such as timers or
                ' tooltips, releasing their resources together with the form.
                components.Dispose()
            End If
        Finally
            ' Runs on both the explicit and the finalizer path so Form can destroy its window
            ' handle and dispose its child controls; skipping it would leak the native window.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
