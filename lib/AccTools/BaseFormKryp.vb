''' <summary>
''' The base of AccWin's Krypton forms: it holds the palette that a form's designer code sets.
''' </summary>
Public Class BaseFormKryp
    Inherits Form

    Protected ReadOnly Property BasePalette As New ComponentFactory.Krypton.Toolkit.KryptonPalette()
End Class
