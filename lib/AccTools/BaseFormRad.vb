''' <summary>
''' The base of AccWin's Telerik dialogs.
''' </summary>
Public Class BaseFormRad
    Inherits Telerik.WinControls.UI.RadForm
End Class
