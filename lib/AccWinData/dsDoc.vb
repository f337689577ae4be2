''' <summary>The typed data set of the documents; here the sell invoices (factors) sent to the port.</summary>
Partial Public Class dsDoc
    Inherits DataSet

    Public Sub New()
        Me.DataSetName = "dsDoc"
        ' The table's constructor names it AccSellFactor, which is the name the AccSellFactor
        ' property looks up.
        Me.Tables.Add(New AccSellFactorDataTable())
    End Sub

    Public ReadOnly Property AccSellFactor() As AccSellFactorDataTable
        Get
            Return CType(Me.Tables("AccSellFactor"), AccSellFactorDataTable)
        End Get
    End Property

    Partial Public Class AccSellFactorDataTable
        Inherits TypedTableBase(Of AccSellFactorRow)

        Public Sub New()
            ' The name is set here because the parameterless base constructor leaves it empty.
            Me.TableName = "AccSellFactor"
            ' No type carries ?, so all eleven columns reject DBNull. Each must be set before the
            ' row is added to Rows.
            AddColumns(Me, "ID Int64, HamlCode Int64, CompanyCode Int64, Destination String, Address String, " &
                "PostalCode String, Tel String, MelliCode String, DestCode String, Request Decimal, Trailer Boolean")
        End Sub

        Public Function NewAccSellFactorRow() As AccSellFactorRow
            ' The cast succeeds only because of the NewRowFromBuilder override below, which makes
            ' NewRow build an AccSellFactorRow.
            Return CType(Me.NewRow(), AccSellFactorRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' DataTable calls this for each row it creates, both from NewRow and when loading
            ' data, so every row of this table is an AccSellFactorRow.
            Return New AccSellFactorRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' Names the typed row class to DataTable, matching NewRowFromBuilder.
            Return GetType(AccSellFactorRow)
        End Function
    End Class

    Partial Public Class AccSellFactorRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Rows come from the table's NewRow, which supplies the builder.
            MyBase.New(builder)
        End Sub

        Public Property ID() As Long
            Get
                ' CLng throws InvalidCastException on DBNull, so reading a column before it is set
                ' fails instead of returning zero.
                Return CLng(Me("ID"))
            End Get
            Set(ByVal value As Long)
                Me("ID") = value
            End Set
        End Property

        Public Property HamlCode() As Long
            Get
                Return CLng(Me("HamlCode"))
            End Get
            Set(ByVal value As Long)
                Me("HamlCode") = value
            End Set
        End Property

        Public Property CompanyCode() As Long
            Get
                Return CLng(Me("CompanyCode"))
            End Get
            Set(ByVal value As Long)
                Me("CompanyCode") = value
            End Set
        End Property

        Public Property Destination() As String
            Get
                ' CStr also throws on DBNull, so an unset text column never reads as an empty
                ' string.
                Return CStr(Me("Destination"))
            End Get
            Set(ByVal value As String)
                ' DataRow converts the value to the column's type as it stores it. A value that
                ' cannot convert throws here.
                Me("Destination") = value
            End Set
        End Property

        Public Property Address() As String
            Get
                Return CStr(Me("Address"))
            End Get
            Set(ByVal value As String)
                Me("Address") = value
            End Set
        End Property

        Public Property PostalCode() As String
            Get
                Return CStr(Me("PostalCode"))
            End Get
            Set(ByVal value As String)
                Me("PostalCode") = value
            End Set
        End Property

        Public Property Tel() As String
            Get
                Return CStr(Me("Tel"))
            End Get
            Set(ByVal value As String)
                Me("Tel") = value
            End Set
        End Property

        Public Property MelliCode() As String
            Get
                Return CStr(Me("MelliCode"))
            End Get
            Set(ByVal value As String)
                Me("MelliCode") = value
            End Set
        End Property

        Public Property DestCode() As String
            Get
                Return CStr(Me("DestCode"))
            End Get
            Set(ByVal value As String)
                Me("DestCode") = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                ' CDec fails on an unset column the same way the other getters do.
                Return CDec(Me("Request"))
            End Get
            Set(ByVal value As Decimal)
                Me("Request") = value
            End Set
        End Property

        Public Property Trailer() As Boolean
            Get
                ' An unset Trailer throws rather than reading as False.
                Return CBool(Me("Trailer"))
            End Get
            Set(ByVal value As Boolean)
                Me("Trailer") = value
            End Set
        End Property
    End Class
End Class
