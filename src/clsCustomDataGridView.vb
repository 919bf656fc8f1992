''' <summary>
''' Subclasses the Windows Forms DataGridView with no added members, marked serializable.
''' </summary>
<Serializable> Public Class clsCustomDataGridView
    Inherits DataGridView

End Class
