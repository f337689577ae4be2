
Partial Public Class ChickenTableAdapter
    Inherits Global.System.ComponentModel.Component
    
    Private _connection As Global.System.Data.SqlClient.SqlConnection
    
    Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitConnection()
        Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        Me._connection.ConnectionString = My.MySettings.Default.dordevel_dan_2015ConnectionString
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitCommandCollection()
        Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
        Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
        Me._commandCollection(0).Connection = Me.Connection
        Me._commandCollection(0).CommandText = "SELECT ID, Number, OrderDate, FormPrice, BasePrice, PrintCount, OrderTotalID, Ord"& _ 
            "erControlID, OrderDetailID1, OrderDetailID2, SellerTotalID, SellerControlID, Sel"& _ 
            "lerDetailID1, SellerDetailID2, BuyerTotalID, BuyerControlID, BuyerDetailID1, Bu"& _ 
            "yerDetailID2, Request, Box, EachBox, TotalCount, Mean, UsedMean, BuyType, BuyPr"& _ 
            "ice, BuyPriceTypeAdd, BuyPriceActual, SellType, SellPrice, SellPriceTypeAdd, Sel"& _ 
            "lPriceActual, TruckNo, TruckRunner, TruckBarName, TruckTel, TruckPrice, TruckPri"& _ 
            "ce2, TruckTotalID, TruckControlID, TruckDetailID1, TruckDetailID2, Source, SendD"& _ 
            "ate, BuyPayTime, SellPayTime, Canceled, CancelDate, MelliCode, City, Destination"& _ 
            ", Address, Description, BuyerPaid, SellerPaid, IsPermanent, DocItemID, DocItemRe"& _ 
            "lationID, DocHeaderID, InsertDate, Inserter, UpdateDate, Updater, ReportDate, Bu"& _ 
            "yerRef, "& _ 
            "DocIsValid, MeanMin, MeanMax, BaseWeight, PriceUp, WeightUp, BaseBuyMonth, BuyIs"& _ 
            "Fix, BuyFix, BuyPercent, BaseSellMonth, SellIsFix, SellFix, SellPercent, Morghda"& _ 
            "ri, BuyDays, SellDays, Status, Zayeat FROM Chicken"
        Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
    Public Overloads Overridable Function Fill(ByVal dataTable As dsChicken.ChickenDataTable) As Integer
        Me.Adapter.SelectCommand = Me.CommandCollection(0)
        If (Me.ClearBeforeFill = true) Then
            dataTable.Clear
        End If
        Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
        Return returnValue
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
    Public Overloads Overridable Function GetData() As dsChicken.ChickenDataTable
        Me.Adapter.SelectCommand = Me.CommandCollection(0)
        Dim dataTable As dsChicken.ChickenDataTable = New dsChicken.ChickenDataTable()
        Me.Adapter.Fill(dataTable)
        Return dataTable
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Overloads Overridable Function Update(ByVal dataTable As dsChicken.ChickenDataTable) As Integer
        Return Me.Adapter.Update(dataTable)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Overloads Overridable Function Update(ByVal dataSet As dsChicken) As Integer
        Return Me.Adapter.Update(dataSet, "Chicken")
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
        Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
        Return Me.Adapter.Update(dataRows)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
    Public Overloads Overridable Function Delete(ByVal Original_ID As Long, ByVal Original_Number As Long, ByVal Original_OrderDate As Date, ByVal Original_FormPrice As Decimal, ByVal Original_BasePrice As Decimal, ByVal Original_PrintCount As Integer, ByVal Original_OrderTotalID As Long, ByVal Original_OrderControlID As Long, ByVal Original_OrderDetailID1 As Long, ByVal Original_OrderDetailID2 As Long, ByVal Original_SellerTotalID As Long, ByVal Original_SellerControlID As Long, ByVal Original_SellerDetailID1 As Long, ByVal Original_SellerDetailID2 As Long, ByVal Original_BuyerTotalID As Long, ByVal Original_BuyerControlID As Long, ByVal Original_BuyerDetailID1 As Long, ByVal Original_BuyerDetailID2 As Long, ByVal Original_Request As Decimal, ByVal Original_Box As Integer, ByVal Original_EachBox As Integer, ByVal Original_TotalCount As Global.System.Nullable(Of Integer), ByVal Original_Mean As Global.System.Nullable(Of Decimal), ByVal Original_UsedMean As Decimal, ByVal Original_BuyType As Integer, ByVal Original_BuyPrice As Decimal, ByVal Original_BuyPriceTypeAdd As Decimal, ByVal Original_BuyPriceActual As Global.System.Nullable(Of Decimal), ByVal Original_SellType As Integer, ByVal Original_SellPrice As Decimal, ByVal Original_SellPriceTypeAdd As Decimal, ByVal Original_SellPriceActual As Global.System.Nullable(Of Decimal), ByVal Original_TruckNo As String, ByVal Original_TruckRunner As String, ByVal Original_TruckBarName As String, ByVal Original_TruckTel As String, ByVal Original_TruckPrice As Decimal, ByVal Original_TruckPrice2 As Decimal, ByVal Original_TruckTotalID As Long, ByVal Original_TruckControlID As Long, ByVal Original_TruckDetailID1 As Long, ByVal Original_TruckDetailID2 As Long, ByVal Original_Source As String, ByVal Original_SendDate As Date, ByVal Original_BuyPayTime As Date, ByVal Original_SellPayTime As Date, ByVal Original_Canceled As Boolean, ByVal Original_CancelDate As Date, ByVal Original_MelliCode As String, ByVal Original_City As String, ByVal Original_Destination As String, ByVal Original_Address As String, ByVal Original_Description As String, ByVal Original_BuyerPaid As Boolean, ByVal Original_SellerPaid As Boolean, ByVal Original_IsPermanent As Boolean, ByVal Original_DocItemID As Long, ByVal Original_DocItemRelationID As Integer, ByVal Original_DocHeaderID As Long, ByVal Original_InsertDate As Date, ByVal Original_Inserter As Long, ByVal Original_UpdateDate As Date, ByVal Original_Updater As Long, ByVal Original_ReportDate As Date, ByVal Original_BuyerRef As Long, ByVal Original_DocIsValid As Boolean, ByVal Original_MeanMin As Decimal, ByVal Original_MeanMax As Decimal, ByVal Original_BaseWeight As Decimal, ByVal Original_PriceUp As Decimal, ByVal Original_WeightUp As Decimal, ByVal Original_BaseBuyMonth As Decimal, ByVal Original_BuyIsFix As Boolean, ByVal Original_BuyFix As Decimal, ByVal Original_BuyPercent As Decimal, ByVal Original_BaseSellMonth As Decimal, ByVal Original_SellIsFix As Boolean, ByVal Original_SellFix As Decimal, ByVal Original_SellPercent As Decimal, ByVal Original_Morghdari As String, ByVal Original_BuyDays As Integer, ByVal Original_SellDays As Integer, ByVal Original_Status As Integer, ByVal Original_Zayeat As Global.System.Nullable(Of Decimal)) As Integer
        Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_ID,Long)
        Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_Number,Long)
        Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_OrderDate,Date)
        Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_FormPrice,Decimal)
        Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_BasePrice,Decimal)
        Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_PrintCount,Integer)
        Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_OrderTotalID,Long)
        Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_OrderControlID,Long)
        Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_OrderDetailID1,Long)
        Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_OrderDetailID2,Long)
        Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_SellerTotalID,Long)
        Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_SellerControlID,Long)
        Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_SellerDetailID1,Long)
        Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_SellerDetailID2,Long)
        Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_BuyerTotalID,Long)
        Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_BuyerControlID,Long)
        Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_BuyerDetailID1,Long)
        Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_BuyerDetailID2,Long)
        Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_Request,Decimal)
        Me.Adapter.DeleteCommand.Parameters(19).Value = CType(Original_Box,Integer)
        Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_EachBox,Integer)
        If (Original_TotalCount.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(21).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_TotalCount.Value,Integer)
        Else
            Me.Adapter.DeleteCommand.Parameters(21).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(22).Value = Global.System.DBNull.Value
        End If
        If (Original_Mean.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(23).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(24).Value = CType(Original_Mean.Value,Decimal)
        Else
            Me.Adapter.DeleteCommand.Parameters(23).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(24).Value = Global.System.DBNull.Value
        End If
        Me.Adapter.DeleteCommand.Parameters(25).Value = CType(Original_UsedMean,Decimal)
        Me.Adapter.DeleteCommand.Parameters(26).Value = CType(Original_BuyType,Integer)
        Me.Adapter.DeleteCommand.Parameters(27).Value = CType(Original_BuyPrice,Decimal)
        Me.Adapter.DeleteCommand.Parameters(28).Value = CType(Original_BuyPriceTypeAdd,Decimal)
        If (Original_BuyPriceActual.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(29).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(30).Value = CType(Original_BuyPriceActual.Value,Decimal)
        Else
            Me.Adapter.DeleteCommand.Parameters(29).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(30).Value = Global.System.DBNull.Value
        End If
        Me.Adapter.DeleteCommand.Parameters(31).Value = CType(Original_SellType,Integer)
        Me.Adapter.DeleteCommand.Parameters(32).Value = CType(Original_SellPrice,Decimal)
        Me.Adapter.DeleteCommand.Parameters(33).Value = CType(Original_SellPriceTypeAdd,Decimal)
        If (Original_SellPriceActual.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(34).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(35).Value = CType(Original_SellPriceActual.Value,Decimal)
        Else
            Me.Adapter.DeleteCommand.Parameters(34).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(35).Value = Global.System.DBNull.Value
        End If
        If (Original_TruckNo Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_TruckNo")
        Else
            Me.Adapter.DeleteCommand.Parameters(36).Value = CType(Original_TruckNo,String)
        End If
        If (Original_TruckRunner Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_TruckRunner")
        Else
            Me.Adapter.DeleteCommand.Parameters(37).Value = CType(Original_TruckRunner,String)
        End If
        If (Original_TruckBarName Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_TruckBarName")
        Else
            Me.Adapter.DeleteCommand.Parameters(38).Value = CType(Original_TruckBarName,String)
        End If
        If (Original_TruckTel Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_TruckTel")
        Else
            Me.Adapter.DeleteCommand.Parameters(39).Value = CType(Original_TruckTel,String)
        End If
        Me.Adapter.DeleteCommand.Parameters(40).Value = CType(Original_TruckPrice,Decimal)
        Me.Adapter.DeleteCommand.Parameters(41).Value = CType(Original_TruckPrice2,Decimal)
        Me.Adapter.DeleteCommand.Parameters(42).Value = CType(Original_TruckTotalID,Long)
        Me.Adapter.DeleteCommand.Parameters(43).Value = CType(Original_TruckControlID,Long)
        Me.Adapter.DeleteCommand.Parameters(44).Value = CType(Original_TruckDetailID1,Long)
        Me.Adapter.DeleteCommand.Parameters(45).Value = CType(Original_TruckDetailID2,Long)
        If (Original_Source Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_Source")
        Else
            Me.Adapter.DeleteCommand.Parameters(46).Value = CType(Original_Source,String)
        End If
        Me.Adapter.DeleteCommand.Parameters(47).Value = CType(Original_SendDate,Date)
        Me.Adapter.DeleteCommand.Parameters(48).Value = CType(Original_BuyPayTime,Date)
        Me.Adapter.DeleteCommand.Parameters(49).Value = CType(Original_SellPayTime,Date)
        Me.Adapter.DeleteCommand.Parameters(50).Value = CType(Original_Canceled,Boolean)
        Me.Adapter.DeleteCommand.Parameters(51).Value = CType(Original_CancelDate,Date)
        If (Original_MelliCode Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_MelliCode")
        Else
            Me.Adapter.DeleteCommand.Parameters(52).Value = CType(Original_MelliCode,String)
        End If
        If (Original_City Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_City")
        Else
            Me.Adapter.DeleteCommand.Parameters(53).Value = CType(Original_City,String)
        End If
        If (Original_Destination Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_Destination")
        Else
            Me.Adapter.DeleteCommand.Parameters(54).Value = CType(Original_Destination,String)
        End If
        If (Original_Address Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_Address")
        Else
            Me.Adapter.DeleteCommand.Parameters(55).Value = CType(Original_Address,String)
        End If
        If (Original_Description Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_Description")
        Else
            Me.Adapter.DeleteCommand.Parameters(56).Value = CType(Original_Description,String)
        End If
        Me.Adapter.DeleteCommand.Parameters(57).Value = CType(Original_BuyerPaid,Boolean)
        Me.Adapter.DeleteCommand.Parameters(58).Value = CType(Original_SellerPaid,Boolean)
        Me.Adapter.DeleteCommand.Parameters(59).Value = CType(Original_IsPermanent,Boolean)
        Me.Adapter.DeleteCommand.Parameters(60).Value = CType(Original_DocItemID,Long)
        Me.Adapter.DeleteCommand.Parameters(61).Value = CType(Original_DocItemRelationID,Integer)
        Me.Adapter.DeleteCommand.Parameters(62).Value = CType(Original_DocHeaderID,Long)
        Me.Adapter.DeleteCommand.Parameters(63).Value = CType(Original_InsertDate,Date)
        Me.Adapter.DeleteCommand.Parameters(64).Value = CType(Original_Inserter,Long)
        Me.Adapter.DeleteCommand.Parameters(65).Value = CType(Original_UpdateDate,Date)
        Me.Adapter.DeleteCommand.Parameters(66).Value = CType(Original_Updater,Long)
        Me.Adapter.DeleteCommand.Parameters(67).Value = CType(Original_ReportDate,Date)
        Me.Adapter.DeleteCommand.Parameters(68).Value = CType(Original_BuyerRef,Long)
        Me.Adapter.DeleteCommand.Parameters(69).Value = CType(Original_DocIsValid,Boolean)
        Me.Adapter.DeleteCommand.Parameters(70).Value = CType(Original_MeanMin,Decimal)
        Me.Adapter.DeleteCommand.Parameters(71).Value = CType(Original_MeanMax,Decimal)
        Me.Adapter.DeleteCommand.Parameters(72).Value = CType(Original_BaseWeight,Decimal)
        Me.Adapter.DeleteCommand.Parameters(73).Value = CType(Original_PriceUp,Decimal)
        Me.Adapter.DeleteCommand.Parameters(74).Value = CType(Original_WeightUp,Decimal)
        Me.Adapter.DeleteCommand.Parameters(75).Value = CType(Original_BaseBuyMonth,Decimal)
        Me.Adapter.DeleteCommand.Parameters(76).Value = CType(Original_BuyIsFix,Boolean)
        Me.Adapter.DeleteCommand.Parameters(77).Value = CType(Original_BuyFix,Decimal)
        Me.Adapter.DeleteCommand.Parameters(78).Value = CType(Original_BuyPercent,Decimal)
        Me.Adapter.DeleteCommand.Parameters(79).Value = CType(Original_BaseSellMonth,Decimal)
        Me.Adapter.DeleteCommand.Parameters(80).Value = CType(Original_SellIsFix,Boolean)
        Me.Adapter.DeleteCommand.Parameters(81).Value = CType(Original_SellFix,Decimal)
        Me.Adapter.DeleteCommand.Parameters(82).Value = CType(Original_SellPercent,Decimal)
        If (Original_Morghdari Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_Morghdari")
        Else
            Me.Adapter.DeleteCommand.Parameters(83).Value = CType(Original_Morghdari,String)
        End If
        Me.Adapter.DeleteCommand.Parameters(84).Value = CType(Original_BuyDays,Integer)
        Me.Adapter.DeleteCommand.Parameters(85).Value = CType(Original_SellDays,Integer)
        Me.Adapter.DeleteCommand.Parameters(86).Value = CType(Original_Status,Integer)
        If (Original_Zayeat.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(87).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(88).Value = CType(Original_Zayeat.Value,Decimal)
        Else
            Me.Adapter.DeleteCommand.Parameters(87).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(88).Value = Global.System.DBNull.Value
        End If
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
        If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.DeleteCommand.Connection.Open
        End If
        Try 
            Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.DeleteCommand.Connection.Close
            End If
        End Try
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
    Public Overloads Overridable Function Insert(ByVal Number As Long, ByVal OrderDate As Date, ByVal FormPrice As Decimal, ByVal BasePrice As Decimal, ByVal PrintCount As Integer, ByVal OrderTotalID As Long, ByVal OrderControlID As Long, ByVal OrderDetailID1 As Long, ByVal OrderDetailID2 As Long, ByVal SellerTotalID As Long, ByVal SellerControlID As Long, ByVal SellerDetailID1 As Long, ByVal SellerDetailID2 As Long, ByVal BuyerTotalID As Long, ByVal BuyerControlID As Long, ByVal BuyerDetailID1 As Long, ByVal BuyerDetailID2 As Long, ByVal Request As Decimal, ByVal Box As Integer, ByVal EachBox As Integer, ByVal UsedMean As Decimal, ByVal BuyType As Integer, ByVal BuyPrice As Decimal, ByVal BuyPriceTypeAdd As Decimal, ByVal SellType As Integer, ByVal SellPrice As Decimal, ByVal SellPriceTypeAdd As Decimal, ByVal TruckNo As String, ByVal TruckRunner As String, ByVal TruckBarName As String, ByVal TruckTel As String, ByVal TruckPrice As Decimal, ByVal TruckPrice2 As Decimal, ByVal TruckTotalID As Long, ByVal TruckControlID As Long, ByVal TruckDetailID1 As Long, ByVal TruckDetailID2 As Long, ByVal Source As String, ByVal SendDate As Date, ByVal BuyPayTime As Date, ByVal SellPayTime As Date, ByVal Canceled As Boolean, ByVal CancelDate As Date, ByVal MelliCode As String, ByVal City As String, ByVal Destination As String, ByVal Address As String, ByVal Description As String, ByVal BuyerPaid As Boolean, ByVal SellerPaid As Boolean, ByVal IsPermanent As Boolean, ByVal DocItemID As Long, ByVal DocItemRelationID As Integer, ByVal DocHeaderID As Long, ByVal InsertDate As Date, ByVal Inserter As Long, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal ReportDate As Date, ByVal BuyerRef As Long, ByVal DocIsValid As Boolean, ByVal MeanMin As Decimal, ByVal MeanMax As Decimal, ByVal BaseWeight As Decimal, ByVal PriceUp As Decimal, ByVal WeightUp As Decimal, ByVal BaseBuyMonth As Decimal, ByVal BuyIsFix As Boolean, ByVal BuyFix As Decimal, ByVal BuyPercent As Decimal, ByVal BaseSellMonth As Decimal, ByVal SellIsFix As Boolean, ByVal SellFix As Decimal, ByVal SellPercent As Decimal, ByVal Morghdari As String, ByVal BuyDays As Integer, ByVal SellDays As Integer, ByVal Status As Integer, ByVal Zayeat As Global.System.Nullable(Of Decimal)) As Integer
        Me.Adapter.InsertCommand.Parameters(0).Value = CType(Number,Long)
        Me.Adapter.InsertCommand.Parameters(1).Value = CType(OrderDate,Date)
        Me.Adapter.InsertCommand.Parameters(2).Value = CType(FormPrice,Decimal)
        Me.Adapter.InsertCommand.Parameters(3).Value = CType(BasePrice,Decimal)
        Me.Adapter.InsertCommand.Parameters(4).Value = CType(PrintCount,Integer)
        Me.Adapter.InsertCommand.Parameters(5).Value = CType(OrderTotalID,Long)
        Me.Adapter.InsertCommand.Parameters(6).Value = CType(OrderControlID,Long)
        Me.Adapter.InsertCommand.Parameters(7).Value = CType(OrderDetailID1,Long)
        Me.Adapter.InsertCommand.Parameters(8).Value = CType(OrderDetailID2,Long)
        Me.Adapter.InsertCommand.Parameters(9).Value = CType(SellerTotalID,Long)
        Me.Adapter.InsertCommand.Parameters(10).Value = CType(SellerControlID,Long)
        Me.Adapter.InsertCommand.Parameters(11).Value = CType(SellerDetailID1,Long)
        Me.Adapter.InsertCommand.Parameters(12).Value = CType(SellerDetailID2,Long)
        Me.Adapter.InsertCommand.Parameters(13).Value = CType(BuyerTotalID,Long)
        Me.Adapter.InsertCommand.Parameters(14).Value = CType(BuyerControlID,Long)
        Me.Adapter.InsertCommand.Parameters(15).Value = CType(BuyerDetailID1,Long)
        Me.Adapter.InsertCommand.Parameters(16).Value = CType(BuyerDetailID2,Long)
        Me.Adapter.InsertCommand.Parameters(17).Value = CType(Request,Decimal)
        Me.Adapter.InsertCommand.Parameters(18).Value = CType(Box,Integer)
        Me.Adapter.InsertCommand.Parameters(19).Value = CType(EachBox,Integer)
        Me.Adapter.InsertCommand.Parameters(20).Value = CType(UsedMean,Decimal)
        Me.Adapter.InsertCommand.Parameters(21).Value = CType(BuyType,Integer)
        Me.Adapter.InsertCommand.Parameters(22).Value = CType(BuyPrice,Decimal)
        Me.Adapter.InsertCommand.Parameters(23).Value = CType(BuyPriceTypeAdd,Decimal)
        Me.Adapter.InsertCommand.Parameters(24).Value = CType(SellType,Integer)
        Me.Adapter.InsertCommand.Parameters(25).Value = CType(SellPrice,Decimal)
        Me.Adapter.InsertCommand.Parameters(26).Value = CType(SellPriceTypeAdd,Decimal)
        If (TruckNo Is Nothing) Then
            Throw New Global.System.ArgumentNullException("TruckNo")
        Else
            Me.Adapter.InsertCommand.Parameters(27).Value = CType(TruckNo,String)
        End If
        If (TruckRunner Is Nothing) Then
            Throw New Global.System.ArgumentNullException("TruckRunner")
        Else
            Me.Adapter.InsertCommand.Parameters(28).Value = CType(TruckRunner,String)
        End If
        If (TruckBarName Is Nothing) Then
            Throw New Global.System.ArgumentNullException("TruckBarName")
        Else
            Me.Adapter.InsertCommand.Parameters(29).Value = CType(TruckBarName,String)
        End If
        If (TruckTel Is Nothing) Then
            Throw New Global.System.ArgumentNullException("TruckTel")
        Else
            Me.Adapter.InsertCommand.Parameters(30).Value = CType(TruckTel,String)
        End If
        Me.Adapter.InsertCommand.Parameters(31).Value = CType(TruckPrice,Decimal)
        Me.Adapter.InsertCommand.Parameters(32).Value = CType(TruckPrice2,Decimal)
        Me.Adapter.InsertCommand.Parameters(33).Value = CType(TruckTotalID,Long)
        Me.Adapter.InsertCommand.Parameters(34).Value = CType(TruckControlID,Long)
        Me.Adapter.InsertCommand.Parameters(35).Value = CType(TruckDetailID1,Long)
        Me.Adapter.InsertCommand.Parameters(36).Value = CType(TruckDetailID2,Long)
        If (Source Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Source")
        Else
            Me.Adapter.InsertCommand.Parameters(37).Value = CType(Source,String)
        End If
        Me.Adapter.InsertCommand.Parameters(38).Value = CType(SendDate,Date)
        Me.Adapter.InsertCommand.Parameters(39).Value = CType(BuyPayTime,Date)
        Me.Adapter.InsertCommand.Parameters(40).Value = CType(SellPayTime,Date)
        Me.Adapter.InsertCommand.Parameters(41).Value = CType(Canceled,Boolean)
        Me.Adapter.InsertCommand.Parameters(42).Value = CType(CancelDate,Date)
        If (MelliCode Is Nothing) Then
            Throw New Global.System.ArgumentNullException("MelliCode")
        Else
            Me.Adapter.InsertCommand.Parameters(43).Value = CType(MelliCode,String)
        End If
        If (City Is Nothing) Then
            Throw New Global.System.ArgumentNullException("City")
        Else
            Me.Adapter.InsertCommand.Parameters(44).Value = CType(City,String)
        End If
        If (Destination Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Destination")
        Else
            Me.Adapter.InsertCommand.Parameters(45).Value = CType(Destination,String)
        End If
        If (Address Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Address")
        Else
            Me.Adapter.InsertCommand.Parameters(46).Value = CType(Address,String)
        End If
        If (Description Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Description")
        Else
            Me.Adapter.InsertCommand.Parameters(47).Value = CType(Description,String)
        End If
        Me.Adapter.InsertCommand.Parameters(48).Value = CType(BuyerPaid,Boolean)
        Me.Adapter.InsertCommand.Parameters(49).Value = CType(SellerPaid,Boolean)
        Me.Adapter.InsertCommand.Parameters(50).Value = CType(IsPermanent,Boolean)
        Me.Adapter.InsertCommand.Parameters(51).Value = CType(DocItemID,Long)
        Me.Adapter.InsertCommand.Parameters(52).Value = CType(DocItemRelationID,Integer)
        Me.Adapter.InsertCommand.Parameters(53).Value = CType(DocHeaderID,Long)
        Me.Adapter.InsertCommand.Parameters(54).Value = CType(InsertDate,Date)
        Me.Adapter.InsertCommand.Parameters(55).Value = CType(Inserter,Long)
        Me.Adapter.InsertCommand.Parameters(56).Value = CType(UpdateDate,Date)
        Me.Adapter.InsertCommand.Parameters(57).Value = CType(Updater,Long)
        Me.Adapter.InsertCommand.Parameters(58).Value = CType(ReportDate,Date)
        Me.Adapter.InsertCommand.Parameters(59).Value = CType(BuyerRef,Long)
        Me.Adapter.InsertCommand.Parameters(60).Value = CType(DocIsValid,Boolean)
        Me.Adapter.InsertCommand.Parameters(61).Value = CType(MeanMin,Decimal)
        Me.Adapter.InsertCommand.Parameters(62).Value = CType(MeanMax,Decimal)
        Me.Adapter.InsertCommand.Parameters(63).Value = CType(BaseWeight,Decimal)
        Me.Adapter.InsertCommand.Parameters(64).Value = CType(PriceUp,Decimal)
        Me.Adapter.InsertCommand.Parameters(65).Value = CType(WeightUp,Decimal)
        Me.Adapter.InsertCommand.Parameters(66).Value = CType(BaseBuyMonth,Decimal)
        Me.Adapter.InsertCommand.Parameters(67).Value = CType(BuyIsFix,Boolean)
        Me.Adapter.InsertCommand.Parameters(68).Value = CType(BuyFix,Decimal)
        Me.Adapter.InsertCommand.Parameters(69).Value = CType(BuyPercent,Decimal)
        Me.Adapter.InsertCommand.Parameters(70).Value = CType(BaseSellMonth,Decimal)
        Me.Adapter.InsertCommand.Parameters(71).Value = CType(SellIsFix,Boolean)
        Me.Adapter.InsertCommand.Parameters(72).Value = CType(SellFix,Decimal)
        Me.Adapter.InsertCommand.Parameters(73).Value = CType(SellPercent,Decimal)
        If (Morghdari Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Morghdari")
        Else
            Me.Adapter.InsertCommand.Parameters(74).Value = CType(Morghdari,String)
        End If
        Me.Adapter.InsertCommand.Parameters(75).Value = CType(BuyDays,Integer)
        Me.Adapter.InsertCommand.Parameters(76).Value = CType(SellDays,Integer)
        Me.Adapter.InsertCommand.Parameters(77).Value = CType(Status,Integer)
        If (Zayeat.HasValue = true) Then
            Me.Adapter.InsertCommand.Parameters(78).Value = CType(Zayeat.Value,Decimal)
        Else
            Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
        End If
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
        If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.InsertCommand.Connection.Open
        End If
        Try 
            Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.InsertCommand.Connection.Close
            End If
        End Try
    End Function
End Class
