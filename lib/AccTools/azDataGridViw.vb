''' <summary>The data grid of AccWin's forms.</summary>
Public Class azDataGridViw
    Inherits DataGridView
End Class
