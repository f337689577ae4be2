''' <summary>
''' The typed data set of the Chicken table, with the columns that ChickenTableAdapter reads and
''' writes.
''' </summary>
Partial Public Class dsChicken
    Inherits DataSet

    Public Sub New()
        Me.DataSetName = "dsChicken"
        ' Adding the table here is what lets the Chicken property find it by name. The adapter's
        ' table mapping also targets that name.
        Me.Tables.Add(New ChickenDataTable())
    End Sub

    Public ReadOnly Property Chicken() As ChickenDataTable
        Get
            ' The cast holds because the constructor adds a ChickenDataTable under this name.
            Return CType(Me.Tables("Chicken"), ChickenDataTable)
        End Get
    End Property

    Partial Public Class ChickenDataTable
        Inherits DataTable

        ' Each column's name and type, in the order of the adapter's SELECT; "?" marks a nullable one.
        Private Const ColumnList As String =
            "ID Int64, Number Int64, OrderDate DateTime, FormPrice Decimal, BasePrice Decimal, " &
            "PrintCount Int32, OrderTotalID Int64, OrderControlID Int64, OrderDetailID1 Int64, " &
            "OrderDetailID2 Int64, SellerTotalID Int64, SellerControlID Int64, " &
            "SellerDetailID1 Int64, SellerDetailID2 Int64, BuyerTotalID Int64, " &
            "BuyerControlID Int64, BuyerDetailID1 Int64, BuyerDetailID2 Int64, Request Decimal, " &
            "Box Int32, EachBox Int32, TotalCount Int32?, Mean Decimal?, UsedMean Decimal, " &
            "BuyType Int32, BuyPrice Decimal, BuyPriceTypeAdd Decimal, BuyPriceActual Decimal?, " &
            "SellType Int32, SellPrice Decimal, SellPriceTypeAdd Decimal, " &
            "SellPriceActual Decimal?, TruckNo String, TruckRunner String, TruckBarName String, " &
            "TruckTel String, TruckPrice Decimal, TruckPrice2 Decimal, TruckTotalID Int64, " &
            "TruckControlID Int64, TruckDetailID1 Int64, TruckDetailID2 Int64, Source String, " &
            "SendDate DateTime, BuyPayTime DateTime, SellPayTime DateTime, Canceled Boolean, " &
            "CancelDate DateTime, MelliCode String, City String, Destination String, " &
            "Address String, Description String, BuyerPaid Boolean, SellerPaid Boolean, " &
            "IsPermanent Boolean, DocItemID Int64, DocItemRelationID Int32, DocHeaderID Int64, " &
            "InsertDate DateTime, Inserter Int64, UpdateDate DateTime, Updater Int64, " &
            "ReportDate DateTime, BuyerRef Int64, DocIsValid Boolean, MeanMin Decimal, " &
            "MeanMax Decimal, BaseWeight Decimal, PriceUp Decimal, WeightUp Decimal, " &
            "BaseBuyMonth Decimal, BuyIsFix Boolean, BuyFix Decimal, BuyPercent Decimal, " &
            "BaseSellMonth Decimal, SellIsFix Boolean, SellFix Decimal, SellPercent Decimal, " &
            "Morghdari String, BuyDays Int32, SellDays Int32, Status Int32, Zayeat Decimal?"

        ''' <summary>
        ''' Of the 84 columns, only the five marked ? accept DBNull. Every other column except the
        ''' auto-numbered ID needs a value before the row can be added.
        ''' </summary>
        Public Sub New()
            MyBase.New("Chicken")
            ' Columns are added in list order, so ordinals follow ColumnList: ID is 0, Number is
            ' 1, PrintCount is 5.
            AddColumns(Me, ColumnList)
            Me.Columns("ID").AutoIncrement = True
            ' A seed and step of -1 give new rows the IDs -1, -2 and so on. These cannot clash
            ' with stored positive IDs, and the insert command's reread replaces them.
            Me.Columns("ID").AutoIncrementSeed = -1
            Me.Columns("ID").AutoIncrementStep = -1
            ' The key lets Rows.Find look rows up by ID, and it makes adding a second row with an
            ' existing ID fail.
            Me.PrimaryKey = {Me.Columns("ID")}
        End Sub
    End Class
End Class
