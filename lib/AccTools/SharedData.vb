''' <summary>The configuration that AccWin's parts share while the program runs.</summary>
Public Module SharedData
    Public Property AppConfig As New AppConfiguration()

    Public Class AppConfiguration
        Public Property Company As New CompanyConfiguration()
    End Class

    Public Class CompanyConfiguration
        Public Property SellFactor As New SellFactorConfiguration()
    End Class

    Public Class SellFactorConfiguration
        ''' <summary>The company's prefix of the port's quota (kotaj) number, written before each order's cottage.</summary>
        Public Property bandarKotajNumberPref As String = ""
    End Class
End Module
