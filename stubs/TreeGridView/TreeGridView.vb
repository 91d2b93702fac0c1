' Stand-in for the outside control library AdvancedDataGridView (TreeGridView, TreeGridColumn), which no registry here serves: only the members FrmApt01's designer sets.
Public Class TreeGridView
    Inherits DataGridView

    Public Property ImageList As ImageList
End Class

Public Class TreeGridColumn
    Inherits DataGridViewTextBoxColumn

    Public Property DefaultNodeImage As Image
End Class
