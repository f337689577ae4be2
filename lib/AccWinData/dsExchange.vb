''' <summary>The typed data set of the orders exchanged with the port (Bandar).</summary>
Partial Public Class dsExchange
    Inherits DataSet

    Public Sub New()
        Me.DataSetName = "dsExchange"
        ' Adding the table here is what lets the Order property find it by name.
        Me.Tables.Add(New OrderDataTable())
    End Sub

    Public ReadOnly Property Order() As OrderDataTable
        Get
            ' The cast holds because the constructor adds an OrderDataTable under this name.
            Return CType(Me.Tables("Order"), OrderDataTable)
        End Get
    End Property

    Partial Public Class OrderDataTable
        Inherits TypedTableBase(Of OrderRow)

        Public Sub New()
            ' The name is set here because the parameterless base constructor leaves it empty.
            Me.TableName = "Order"
            ' All fifteen columns are non-nullable, so each must be set before the row joins Rows.
            ' HAMLcode, BuyerRef and Meli are text here, while dsDoc's HamlCode is Int64, so
            ' copying between the two sets needs a conversion.
            AddColumns(Me, "HAMLcode String, CompanyCode Int64, AddressBandar String, RequestText String, " &
                "Destination String, BuyerRef String, PostalCode String, Tel String, Meli String, DestCode String, " &
                "BKharidId String, BTakhsis String, Request Decimal, Trailer Boolean, Cottage String")
        End Sub

        Public Function NewOrderRow() As OrderRow
            ' The cast works only because NewRowFromBuilder below makes NewRow build an OrderRow.
            Return CType(Me.NewRow(), OrderRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' DataTable calls this for each row it creates, so every row of this table is an
            ' OrderRow.
            Return New OrderRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' Names OrderRow as the row class, keeping it in step with NewRowFromBuilder.
            Return GetType(OrderRow)
        End Function
    End Class

    Partial Public Class OrderRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Rows come from the table's NewRow, which supplies the builder.
            MyBase.New(builder)
        End Sub

        Public Property HAMLcode() As String
            Get
                ' Like every getter here, CStr throws on DBNull. An unset column fails on read
                ' instead of giving an empty string.
                Return CStr(Me("HAMLcode"))
            End Get
            Set(ByVal value As String)
                ' DataRow converts the value to the column's type as it stores it, so setters need
                ' no checks of their own.
                Me("HAMLcode") = value
            End Set
        End Property

        Public Property CompanyCode() As Long
            Get
                ' Only CompanyCode and Request are numeric. CLng and CDec throw on DBNull in the
                ' same way CStr does.
                Return CLng(Me("CompanyCode"))
            End Get
            Set(ByVal value As Long)
                Me("CompanyCode") = value
            End Set
        End Property

        Public Property AddressBandar() As String
            Get
                Return CStr(Me("AddressBandar"))
            End Get
            Set(ByVal value As String)
                Me("AddressBandar") = value
            End Set
        End Property

        Public Property RequestText() As String
            Get
                ' RequestText is a separate text column from the Decimal Request, and nothing here
                ' keeps the two in agreement.
                Return CStr(Me("RequestText"))
            End Get
            Set(ByVal value As String)
                Me("RequestText") = value
            End Set
        End Property

        Public Property Destination() As String
            Get
                Return CStr(Me("Destination"))
            End Get
            Set(ByVal value As String)
                Me("Destination") = value
            End Set
        End Property

        Public Property BuyerRef() As String
            Get
                Return CStr(Me("BuyerRef"))
            End Get
            Set(ByVal value As String)
                Me("BuyerRef") = value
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

        Public Property Meli() As String
            Get
                Return CStr(Me("Meli"))
            End Get
            Set(ByVal value As String)
                Me("Meli") = value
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

        Public Property BKharidId() As String
            Get
                Return CStr(Me("BKharidId"))
            End Get
            Set(ByVal value As String)
                Me("BKharidId") = value
            End Set
        End Property

        Public Property BTakhsis() As String
            Get
                Return CStr(Me("BTakhsis"))
            End Get
            Set(ByVal value As String)
                Me("BTakhsis") = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CDec(Me("Request"))
            End Get
            Set(ByVal value As Decimal)
                Me("Request") = value
            End Set
        End Property

        Public Property Trailer() As Boolean
            Get
                ' CBool throws on DBNull, so an unset Trailer is not read as False.
                Return CBool(Me("Trailer"))
            End Get
            Set(ByVal value As Boolean)
                Me("Trailer") = value
            End Set
        End Property

        Public Property Cottage() As String
            Get
                ' Cottage is returned exactly as stored. This class adds nothing to it.
                Return CStr(Me("Cottage"))
            End Get
            Set(ByVal value As String)
                Me("Cottage") = value
            End Set
        End Property
    End Class
End Class
