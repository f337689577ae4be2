' Writes one edited row back to the database through the adapter's shared update command, and
' exposes the adapter's connection and transaction to outside code. The full Update overload fills
' the command's parameters strictly by position: first every new column value, then every original
' value, then the key. Along the way it rejects Nothing for text columns, then runs the command
' and returns the affected-row count. The shorter overload takes no separate key and forwards
' Original_ID in its place. The connection is opened only when it is not already open, and it is
' closed afterwards only if it started closed. Because of that, a caller who opens it through
' pConnection and assigns pTransaction beforehand keeps both across several Update calls.
Option Strict Off
Option Explicit On


Partial Public Class ChickenTableAdapter
    Inherits Global.System.ComponentModel.Component
    
    ''' <summary>
    ''' Full update: the caller passes every new value, every original value and the key as separate
    ''' arguments. Parameters 0 to 78 take the new values. Parameters 79 to 167 take the originals,
    ''' with a flag-and-value pair for each of the five nullable originals. Parameter 168 takes the
    ''' ID. The attributes mark this as a default Update data-object method for design-time data
    ''' binding and tell the debugger to step over it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
    Public Overloads Overridable Function Update(ByVal Number As Long, ByVal OrderDate As Date, ByVal FormPrice As Decimal, ByVal BasePrice As Decimal, ByVal PrintCount As Integer, ByVal OrderTotalID As Long, ByVal OrderControlID As Long, ByVal OrderDetailID1 As Long, ByVal OrderDetailID2 As Long, ByVal SellerTotalID As Long, ByVal SellerControlID As Long, ByVal SellerDetailID1 As Long, ByVal SellerDetailID2 As Long, ByVal BuyerTotalID As Long, ByVal BuyerControlID As Long, ByVal BuyerDetailID1 As Long, ByVal BuyerDetailID2 As Long, ByVal Request As Decimal, ByVal Box As Integer, ByVal EachBox As Integer, ByVal UsedMean As Decimal, ByVal BuyType As Integer, ByVal BuyPrice As Decimal, ByVal BuyPriceTypeAdd As Decimal, ByVal SellType As Integer, ByVal SellPrice As Decimal, ByVal SellPriceTypeAdd As Decimal, ByVal TruckNo As String, ByVal TruckRunner As String, ByVal TruckBarName As String, ByVal TruckTel As String, ByVal TruckPrice As Decimal, ByVal TruckPrice2 As Decimal, ByVal TruckTotalID As Long, ByVal TruckControlID As Long, ByVal TruckDetailID1 As Long, ByVal TruckDetailID2 As Long, ByVal Source As String, ByVal SendDate As Date, ByVal BuyPayTime As Date, ByVal SellPayTime As Date, ByVal Canceled As Boolean, ByVal CancelDate As Date, ByVal MelliCode As String, ByVal City As String, ByVal Destination As String, ByVal Address As String, ByVal Description As String, ByVal BuyerPaid As Boolean, ByVal SellerPaid As Boolean, ByVal IsPermanent As Boolean, ByVal DocItemID As Long, ByVal DocItemRelationID As Integer, ByVal DocHeaderID As Long, ByVal InsertDate As Date, ByVal Inserter As Long, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal ReportDate As Date, ByVal BuyerRef As Long, ByVal DocIsValid As Boolean, ByVal MeanMin As Decimal, ByVal MeanMax As Decimal, ByVal BaseWeight As Decimal, ByVal PriceUp As Decimal, ByVal WeightUp As Decimal, ByVal BaseBuyMonth As Decimal, ByVal BuyIsFix As Boolean, ByVal BuyFix As Decimal, ByVal BuyPercent As Decimal, ByVal BaseSellMonth As Decimal, ByVal SellIsFix As Boolean, ByVal SellFix As Decimal, ByVal SellPercent As Decimal, ByVal Morghdari As String, ByVal BuyDays As Integer, ByVal SellDays As Integer, ByVal Status As Integer, ByVal Zayeat As Global.System.Nullable(Of Decimal), ByVal Original_ID As Long, ByVal Original_Number As Long, ByVal Original_OrderDate As Date, ByVal Original_FormPrice As Decimal, ByVal Original_BasePrice As Decimal, ByVal Original_PrintCount As Integer, ByVal Original_OrderTotalID As Long, ByVal Original_OrderControlID As Long, ByVal Original_OrderDetailID1 As Long, ByVal Original_OrderDetailID2 As Long, ByVal Original_SellerTotalID As Long, ByVal Original_SellerControlID As Long, ByVal Original_SellerDetailID1 As Long, ByVal Original_SellerDetailID2 As Long, ByVal Original_BuyerTotalID As Long, ByVal Original_BuyerControlID As Long, ByVal Original_BuyerDetailID1 As Long, ByVal Original_BuyerDetailID2 As Long, ByVal Original_Request As Decimal, ByVal Original_Box As Integer, ByVal Original_EachBox As Integer, ByVal Original_TotalCount As Global.System.Nullable(Of Integer), ByVal Original_Mean As Global.System.Nullable(Of Decimal), ByVal Original_UsedMean As Decimal, ByVal Original_BuyType As Integer, ByVal Original_BuyPrice As Decimal, ByVal Original_BuyPriceTypeAdd As Decimal, ByVal Original_BuyPriceActual As Global.System.Nullable(Of Decimal), ByVal Original_SellType As Integer, ByVal Original_SellPrice As Decimal, ByVal Original_SellPriceTypeAdd As Decimal, ByVal Original_SellPriceActual As Global.System.Nullable(Of Decimal), ByVal Original_TruckNo As String, ByVal Original_TruckRunner As String, ByVal Original_TruckBarName As String, ByVal Original_TruckTel As String, ByVal Original_TruckPrice As Decimal, ByVal Original_TruckPrice2 As Decimal, ByVal Original_TruckTotalID As Long, ByVal Original_TruckControlID As Long, ByVal Original_TruckDetailID1 As Long, ByVal Original_TruckDetailID2 As Long, ByVal Original_Source As String, ByVal Original_SendDate As Date, ByVal Original_BuyPayTime As Date, ByVal Original_SellPayTime As Date, ByVal Original_Canceled As Boolean, ByVal Original_CancelDate As Date, ByVal Original_MelliCode As String, ByVal Original_City As String, ByVal Original_Destination As String, ByVal Original_Address As String, ByVal Original_Description As String, ByVal Original_BuyerPaid As Boolean, ByVal Original_SellerPaid As Boolean, ByVal Original_IsPermanent As Boolean, ByVal Original_DocItemID As Long, ByVal Original_DocItemRelationID As Integer, ByVal Original_DocHeaderID As Long, ByVal Original_InsertDate As Date, ByVal Original_Inserter As Long, ByVal Original_UpdateDate As Date, ByVal Original_Updater As Long, ByVal Original_ReportDate As Date, ByVal Original_BuyerRef As Long, ByVal Original_DocIsValid As Boolean, ByVal Original_MeanMin As Decimal, ByVal Original_MeanMax As Decimal, ByVal Original_BaseWeight As Decimal, ByVal Original_PriceUp As Decimal, ByVal Original_WeightUp As Decimal, ByVal Original_BaseBuyMonth As Decimal, ByVal Original_BuyIsFix As Boolean, ByVal Original_BuyFix As Decimal, ByVal Original_BuyPercent As Decimal, ByVal Original_BaseSellMonth As Decimal, ByVal Original_SellIsFix As Boolean, ByVal Original_SellFix As Decimal, ByVal Original_SellPercent As Decimal, ByVal Original_Morghdari As String, ByVal Original_BuyDays As Integer, ByVal Original_SellDays As Integer, ByVal Original_Status As Integer, ByVal Original_Zayeat As Global.System.Nullable(Of Decimal), ByVal ID As Long) As Integer
        ' Each assignment stores a boxed copy of the argument in a parameter chosen by index, not
        ' by name. The CType calls convert nothing, because each argument already has that type.
        ' The command's parameter collection must hold at least 169 entries in this exact order;
        ' adding or removing a column means shifting every later index here, or values land in the
        ' wrong columns without any error.
        Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Number,Long)
        Me.Adapter.UpdateCommand.Parameters(1).Value = CType(OrderDate,Date)
        Me.Adapter.UpdateCommand.Parameters(2).Value = CType(FormPrice,Decimal)
        Me.Adapter.UpdateCommand.Parameters(3).Value = CType(BasePrice,Decimal)
        Me.Adapter.UpdateCommand.Parameters(4).Value = CType(PrintCount,Integer)
        Me.Adapter.UpdateCommand.Parameters(5).Value = CType(OrderTotalID,Long)
        Me.Adapter.UpdateCommand.Parameters(6).Value = CType(OrderControlID,Long)
        Me.Adapter.UpdateCommand.Parameters(7).Value = CType(OrderDetailID1,Long)
        Me.Adapter.UpdateCommand.Parameters(8).Value = CType(OrderDetailID2,Long)
        Me.Adapter.UpdateCommand.Parameters(9).Value = CType(SellerTotalID,Long)
        Me.Adapter.UpdateCommand.Parameters(10).Value = CType(SellerControlID,Long)
        Me.Adapter.UpdateCommand.Parameters(11).Value = CType(SellerDetailID1,Long)
        Me.Adapter.UpdateCommand.Parameters(12).Value = CType(SellerDetailID2,Long)
        Me.Adapter.UpdateCommand.Parameters(13).Value = CType(BuyerTotalID,Long)
        Me.Adapter.UpdateCommand.Parameters(14).Value = CType(BuyerControlID,Long)
        Me.Adapter.UpdateCommand.Parameters(15).Value = CType(BuyerDetailID1,Long)
        Me.Adapter.UpdateCommand.Parameters(16).Value = CType(BuyerDetailID2,Long)
        Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Request,Decimal)
        Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Box,Integer)
        Me.Adapter.UpdateCommand.Parameters(19).Value = CType(EachBox,Integer)
        Me.Adapter.UpdateCommand.Parameters(20).Value = CType(UsedMean,Decimal)
        Me.Adapter.UpdateCommand.Parameters(21).Value = CType(BuyType,Integer)
        Me.Adapter.UpdateCommand.Parameters(22).Value = CType(BuyPrice,Decimal)
        Me.Adapter.UpdateCommand.Parameters(23).Value = CType(BuyPriceTypeAdd,Decimal)
        Me.Adapter.UpdateCommand.Parameters(24).Value = CType(SellType,Integer)
        Me.Adapter.UpdateCommand.Parameters(25).Value = CType(SellPrice,Decimal)
        Me.Adapter.UpdateCommand.Parameters(26).Value = CType(SellPriceTypeAdd,Decimal)
        ' Text arguments may not be Nothing: the check throws ArgumentNullException naming the
        ' argument, so this method can never write NULL into TruckNo or any other checked text
        ' column. The checks sit between assignments, so a throw here leaves parameters 0 to 26
        ' already overwritten on the shared command object. The connection has not been touched at
        ' that point.
        If (TruckNo Is Nothing) Then
            Throw New Global.System.ArgumentNullException("TruckNo")
        Else
            Me.Adapter.UpdateCommand.Parameters(27).Value = CType(TruckNo,String)
        End If
        If (TruckRunner Is Nothing) Then
            Throw New Global.System.ArgumentNullException("TruckRunner")
        Else
            Me.Adapter.UpdateCommand.Parameters(28).Value = CType(TruckRunner,String)
        End If
        If (TruckBarName Is Nothing) Then
            Throw New Global.System.ArgumentNullException("TruckBarName")
        Else
            Me.Adapter.UpdateCommand.Parameters(29).Value = CType(TruckBarName,String)
        End If
        If (TruckTel Is Nothing) Then
            Throw New Global.System.ArgumentNullException("TruckTel")
        Else
            Me.Adapter.UpdateCommand.Parameters(30).Value = CType(TruckTel,String)
        End If
        ' Truck prices and truck IDs are value types and so cannot be Nothing; only the string
        ' arguments in this method need null checks.
        Me.Adapter.UpdateCommand.Parameters(31).Value = CType(TruckPrice,Decimal)
        Me.Adapter.UpdateCommand.Parameters(32).Value = CType(TruckPrice2,Decimal)
        Me.Adapter.UpdateCommand.Parameters(33).Value = CType(TruckTotalID,Long)
        Me.Adapter.UpdateCommand.Parameters(34).Value = CType(TruckControlID,Long)
        Me.Adapter.UpdateCommand.Parameters(35).Value = CType(TruckDetailID1,Long)
        Me.Adapter.UpdateCommand.Parameters(36).Value = CType(TruckDetailID2,Long)
        ' Source, at parameter 37, follows the same rule as the truck texts; a Nothing stops the
        ' method with parameters 0 to 36 already set.
        If (Source Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Source")
        Else
            Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Source,String)
        End If
        ' No Date argument here is nullable, so an unset Date is sent as Date.MinValue rather than
        ' as NULL.
        Me.Adapter.UpdateCommand.Parameters(38).Value = CType(SendDate,Date)
        Me.Adapter.UpdateCommand.Parameters(39).Value = CType(BuyPayTime,Date)
        Me.Adapter.UpdateCommand.Parameters(40).Value = CType(SellPayTime,Date)
        Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Canceled,Boolean)
        Me.Adapter.UpdateCommand.Parameters(42).Value = CType(CancelDate,Date)
        ' The five texts at parameters 43 to 47 are checked one at a time. The first Nothing among
        ' them throws, and every parameter before it has already been assigned.
        If (MelliCode Is Nothing) Then
            Throw New Global.System.ArgumentNullException("MelliCode")
        Else
            Me.Adapter.UpdateCommand.Parameters(43).Value = CType(MelliCode,String)
        End If
        If (City Is Nothing) Then
            Throw New Global.System.ArgumentNullException("City")
        Else
            Me.Adapter.UpdateCommand.Parameters(44).Value = CType(City,String)
        End If
        If (Destination Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Destination")
        Else
            Me.Adapter.UpdateCommand.Parameters(45).Value = CType(Destination,String)
        End If
        If (Address Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Address")
        Else
            Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Address,String)
        End If
        If (Description Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Description")
        Else
            Me.Adapter.UpdateCommand.Parameters(47).Value = CType(Description,String)
        End If
        ' Parameters 48 to 73 are all value types and are copied straight across without checks.
        Me.Adapter.UpdateCommand.Parameters(48).Value = CType(BuyerPaid,Boolean)
        Me.Adapter.UpdateCommand.Parameters(49).Value = CType(SellerPaid,Boolean)
        Me.Adapter.UpdateCommand.Parameters(50).Value = CType(IsPermanent,Boolean)
        Me.Adapter.UpdateCommand.Parameters(51).Value = CType(DocItemID,Long)
        Me.Adapter.UpdateCommand.Parameters(52).Value = CType(DocItemRelationID,Integer)
        Me.Adapter.UpdateCommand.Parameters(53).Value = CType(DocHeaderID,Long)
        Me.Adapter.UpdateCommand.Parameters(54).Value = CType(InsertDate,Date)
        Me.Adapter.UpdateCommand.Parameters(55).Value = CType(Inserter,Long)
        Me.Adapter.UpdateCommand.Parameters(56).Value = CType(UpdateDate,Date)
        Me.Adapter.UpdateCommand.Parameters(57).Value = CType(Updater,Long)
        Me.Adapter.UpdateCommand.Parameters(58).Value = CType(ReportDate,Date)
        Me.Adapter.UpdateCommand.Parameters(59).Value = CType(BuyerRef,Long)
        Me.Adapter.UpdateCommand.Parameters(60).Value = CType(DocIsValid,Boolean)
        Me.Adapter.UpdateCommand.Parameters(61).Value = CType(MeanMin,Decimal)
        Me.Adapter.UpdateCommand.Parameters(62).Value = CType(MeanMax,Decimal)
        Me.Adapter.UpdateCommand.Parameters(63).Value = CType(BaseWeight,Decimal)
        Me.Adapter.UpdateCommand.Parameters(64).Value = CType(PriceUp,Decimal)
        Me.Adapter.UpdateCommand.Parameters(65).Value = CType(WeightUp,Decimal)
        Me.Adapter.UpdateCommand.Parameters(66).Value = CType(BaseBuyMonth,Decimal)
        Me.Adapter.UpdateCommand.Parameters(67).Value = CType(BuyIsFix,Boolean)
        Me.Adapter.UpdateCommand.Parameters(68).Value = CType(BuyFix,Decimal)
        Me.Adapter.UpdateCommand.Parameters(69).Value = CType(BuyPercent,Decimal)
        Me.Adapter.UpdateCommand.Parameters(70).Value = CType(BaseSellMonth,Decimal)
        Me.Adapter.UpdateCommand.Parameters(71).Value = CType(SellIsFix,Boolean)
        Me.Adapter.UpdateCommand.Parameters(72).Value = CType(SellFix,Decimal)
        Me.Adapter.UpdateCommand.Parameters(73).Value = CType(SellPercent,Decimal)
        ' Morghdari is the last new-value text; it goes to parameter 74 and is checked like the
        ' others.
        If (Morghdari Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Morghdari")
        Else
            Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Morghdari,String)
        End If
        Me.Adapter.UpdateCommand.Parameters(75).Value = CType(BuyDays,Integer)
        Me.Adapter.UpdateCommand.Parameters(76).Value = CType(SellDays,Integer)
        Me.Adapter.UpdateCommand.Parameters(77).Value = CType(Status,Integer)
        ' Zayeat is the only new value that may be absent. ADO.NET treats a parameter value of
        ' Nothing differently from DBNull.Value, so an empty Nullable is mapped to DBNull.Value
        ' explicitly; that writes SQL NULL into the column.
        If (Zayeat.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Zayeat.Value,Decimal)
        Else
            Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
        End If
        ' Original values begin here with Original_ID at 79. Up to EachBox, an original sits 80
        ' places after its new value (Number 0 → 80, EachBox 19 → 99). Each flag-and-value pair
        ' inserted after that adds 2 to the gap: UsedMean 20 → 104, SellType 24 → 110, TruckNo 27
        ' → 115, Status 77 → 165.
        Me.Adapter.UpdateCommand.Parameters(79).Value = CType(Original_ID,Long)
        Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_Number,Long)
        Me.Adapter.UpdateCommand.Parameters(81).Value = CType(Original_OrderDate,Date)
        Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_FormPrice,Decimal)
        Me.Adapter.UpdateCommand.Parameters(83).Value = CType(Original_BasePrice,Decimal)
        Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_PrintCount,Integer)
        Me.Adapter.UpdateCommand.Parameters(85).Value = CType(Original_OrderTotalID,Long)
        Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_OrderControlID,Long)
        Me.Adapter.UpdateCommand.Parameters(87).Value = CType(Original_OrderDetailID1,Long)
        Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_OrderDetailID2,Long)
        Me.Adapter.UpdateCommand.Parameters(89).Value = CType(Original_SellerTotalID,Long)
        Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_SellerControlID,Long)
        Me.Adapter.UpdateCommand.Parameters(91).Value = CType(Original_SellerDetailID1,Long)
        Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_SellerDetailID2,Long)
        Me.Adapter.UpdateCommand.Parameters(93).Value = CType(Original_BuyerTotalID,Long)
        Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_BuyerControlID,Long)
        Me.Adapter.UpdateCommand.Parameters(95).Value = CType(Original_BuyerDetailID1,Long)
        Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_BuyerDetailID2,Long)
        Me.Adapter.UpdateCommand.Parameters(97).Value = CType(Original_Request,Decimal)
        Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_Box,Integer)
        Me.Adapter.UpdateCommand.Parameters(99).Value = CType(Original_EachBox,Integer)
        ' Original_TotalCount has no matching new-value argument, so this method only supplies it
        ' as an original and never writes a new value for it. Two parameters carry it: 100 is a
        ' flag (0 when a value is present, 1 when absent) and 101 holds the value or DBNull.Value.
        ' Example: 240 gives 100 = 0 and 101 = 240; Nothing gives 100 = 1 and 101 = DBNull.Value.
        If (Original_TotalCount.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(100).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(101).Value = CType(Original_TotalCount.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(100).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
        End If
        ' Original_Mean uses the same flag-and-value pattern at 102 and 103, and it also has no
        ' new-value argument. Example: 1.85 gives 102 = 0 and 103 = 1.85, while Nothing gives 102
        ' = 1 and 103 = DBNull.Value.
        If (Original_Mean.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(102).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(103).Value = CType(Original_Mean.Value,Decimal)
        Else
            Me.Adapter.UpdateCommand.Parameters(102).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
        End If
        ' After the two pairs at 100 to 103, the gap between new and original indexes is 84, so
        ' UsedMean (new 20) lands at 104 and BuyPriceTypeAdd (new 23) at 107.
        Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_UsedMean,Decimal)
        Me.Adapter.UpdateCommand.Parameters(105).Value = CType(Original_BuyType,Integer)
        Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_BuyPrice,Decimal)
        Me.Adapter.UpdateCommand.Parameters(107).Value = CType(Original_BuyPriceTypeAdd,Decimal)
        ' Original_BuyPriceActual is another original-only nullable. Its flag goes to 108 and its
        ' value to 109, with flag 0 meaning a value is present.
        If (Original_BuyPriceActual.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(108).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(109).Value = CType(Original_BuyPriceActual.Value,Decimal)
        Else
            Me.Adapter.UpdateCommand.Parameters(108).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(109).Value = Global.System.DBNull.Value
        End If
        ' After the 108/109 pair the gap grows to 86, so SellType (new 24) is at 110 and
        ' SellPriceTypeAdd (new 26) at 112.
        Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_SellType,Integer)
        Me.Adapter.UpdateCommand.Parameters(111).Value = CType(Original_SellPrice,Decimal)
        Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_SellPriceTypeAdd,Decimal)
        ' Original_SellPriceActual fills the pair 113/114 the same way. After it, the gap is 88
        ' for every remaining plain column through Status.
        If (Original_SellPriceActual.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_SellPriceActual.Value,Decimal)
        Else
            Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
        End If
        ' The original texts obey the same no-Nothing rule as the new ones, so the caller must
        ' pass the row's original strings even when a column did not change. A throw here comes
        ' after all 79 new values and the originals up to 114 have been set.
        If (Original_TruckNo Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_TruckNo")
        Else
            Me.Adapter.UpdateCommand.Parameters(115).Value = CType(Original_TruckNo,String)
        End If
        If (Original_TruckRunner Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_TruckRunner")
        Else
            Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_TruckRunner,String)
        End If
        If (Original_TruckBarName Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_TruckBarName")
        Else
            Me.Adapter.UpdateCommand.Parameters(117).Value = CType(Original_TruckBarName,String)
        End If
        If (Original_TruckTel Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_TruckTel")
        Else
            Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_TruckTel,String)
        End If
        ' Original truck prices and IDs fill 119 to 124, each 88 places after its new-value
        ' parameter (TruckPrice 31 → 119).
        Me.Adapter.UpdateCommand.Parameters(119).Value = CType(Original_TruckPrice,Decimal)
        Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_TruckPrice2,Decimal)
        Me.Adapter.UpdateCommand.Parameters(121).Value = CType(Original_TruckTotalID,Long)
        Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_TruckControlID,Long)
        Me.Adapter.UpdateCommand.Parameters(123).Value = CType(Original_TruckDetailID1,Long)
        Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_TruckDetailID2,Long)
        ' Original_Source goes to 125, 88 after Source at 37; it is checked for Nothing like the
        ' rest.
        If (Original_Source Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_Source")
        Else
            Me.Adapter.UpdateCommand.Parameters(125).Value = CType(Original_Source,String)
        End If
        ' Original dates, like the new ones, are never nullable, so they always go in as real Date
        ' values.
        Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_SendDate,Date)
        Me.Adapter.UpdateCommand.Parameters(127).Value = CType(Original_BuyPayTime,Date)
        Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_SellPayTime,Date)
        Me.Adapter.UpdateCommand.Parameters(129).Value = CType(Original_Canceled,Boolean)
        Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_CancelDate,Date)
        ' The original texts at 131 to 135 mirror new parameters 43 to 47. They are checked one by
        ' one, so the first Nothing decides which exception name is reported.
        If (Original_MelliCode Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_MelliCode")
        Else
            Me.Adapter.UpdateCommand.Parameters(131).Value = CType(Original_MelliCode,String)
        End If
        If (Original_City Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_City")
        Else
            Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_City,String)
        End If
        If (Original_Destination Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_Destination")
        Else
            Me.Adapter.UpdateCommand.Parameters(133).Value = CType(Original_Destination,String)
        End If
        If (Original_Address Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_Address")
        Else
            Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_Address,String)
        End If
        If (Original_Description Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_Description")
        Else
            Me.Adapter.UpdateCommand.Parameters(135).Value = CType(Original_Description,String)
        End If
        ' Parameters 136 to 161 are value-typed originals copied without checks; for example,
        ' Original_DocIsValid goes to 148, which is 60 + 88.
        Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_BuyerPaid,Boolean)
        Me.Adapter.UpdateCommand.Parameters(137).Value = CType(Original_SellerPaid,Boolean)
        Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_IsPermanent,Boolean)
        Me.Adapter.UpdateCommand.Parameters(139).Value = CType(Original_DocItemID,Long)
        Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_DocItemRelationID,Integer)
        Me.Adapter.UpdateCommand.Parameters(141).Value = CType(Original_DocHeaderID,Long)
        Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_InsertDate,Date)
        Me.Adapter.UpdateCommand.Parameters(143).Value = CType(Original_Inserter,Long)
        Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_UpdateDate,Date)
        Me.Adapter.UpdateCommand.Parameters(145).Value = CType(Original_Updater,Long)
        Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_ReportDate,Date)
        Me.Adapter.UpdateCommand.Parameters(147).Value = CType(Original_BuyerRef,Long)
        Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_DocIsValid,Boolean)
        Me.Adapter.UpdateCommand.Parameters(149).Value = CType(Original_MeanMin,Decimal)
        Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_MeanMax,Decimal)
        Me.Adapter.UpdateCommand.Parameters(151).Value = CType(Original_BaseWeight,Decimal)
        Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_PriceUp,Decimal)
        Me.Adapter.UpdateCommand.Parameters(153).Value = CType(Original_WeightUp,Decimal)
        Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_BaseBuyMonth,Decimal)
        Me.Adapter.UpdateCommand.Parameters(155).Value = CType(Original_BuyIsFix,Boolean)
        Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_BuyFix,Decimal)
        Me.Adapter.UpdateCommand.Parameters(157).Value = CType(Original_BuyPercent,Decimal)
        Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_BaseSellMonth,Decimal)
        Me.Adapter.UpdateCommand.Parameters(159).Value = CType(Original_SellIsFix,Boolean)
        Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_SellFix,Decimal)
        Me.Adapter.UpdateCommand.Parameters(161).Value = CType(Original_SellPercent,Decimal)
        ' Original_Morghdari goes to 162, 88 after Morghdari at 74, and it is the last text check
        ' before the command runs.
        If (Original_Morghdari Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_Morghdari")
        Else
            Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_Morghdari,String)
        End If
        ' Original_Status at 165 is the last plain original; Original_Zayeat then needs two slots.
        Me.Adapter.UpdateCommand.Parameters(163).Value = CType(Original_BuyDays,Integer)
        Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_SellDays,Integer)
        Me.Adapter.UpdateCommand.Parameters(165).Value = CType(Original_Status,Integer)
        ' Unlike the new Zayeat at 78, which has a single value slot, Original_Zayeat gets a flag
        ' at 166 and a value at 167. An absent original can therefore be told apart from a present
        ' one. Example: 3.5 gives 166 = 0 and 167 = 3.5; Nothing gives 166 = 1 and 167 =
        ' DBNull.Value.
        If (Original_Zayeat.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(166).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(167).Value = CType(Original_Zayeat.Value,Decimal)
        Else
            Me.Adapter.UpdateCommand.Parameters(166).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(167).Value = Global.System.DBNull.Value
        End If
        ' The key fills the last slot, 168, separately from Original_ID at 79. The shorter
        ' overload passes the same number to both.
        Me.Adapter.UpdateCommand.Parameters(168).Value = CType(ID,Long)
        ' The state is captured before any Open call, so the Finally block can put the connection
        ' back the way the caller left it.
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
        ' ConnectionState is a flags enum, so the test masks out the Open bit instead of comparing
        ' for equality. Example: Open plus Executing is 1 Or 4 = 5, and 5 And 1 = 1 counts as
        ' open; Closed (0) And 1 = 0, which triggers Open.
        If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            ' Open runs outside the Try block, so if it throws, the Finally does not run and
            ' nothing tries to close the connection.
            Me.Adapter.UpdateCommand.Connection.Open
        End If
        Try 
            ' ExecuteNonQuery returns the number of rows the command reported as affected. That
            ' number is passed straight back, so 0 means the command changed no row.
            Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
            Return returnValue
        Finally
            ' The connection is closed only if it was Closed on entry, and this happens even when
            ' ExecuteNonQuery throws. Example: a caller who opened the connection before calling
            ' finds it still open afterwards; a caller who left it closed finds it closed again.
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.UpdateCommand.Connection.Close
            End If
        End Try
    End Function
    
    ''' <summary>
    ''' Convenience overload with the same arguments as the full Update except the trailing ID, for
    ''' callers whose key does not change.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
    Public Overloads Overridable Function Update(ByVal Number As Long, ByVal OrderDate As Date, ByVal FormPrice As Decimal, ByVal BasePrice As Decimal, ByVal PrintCount As Integer, ByVal OrderTotalID As Long, ByVal OrderControlID As Long, ByVal OrderDetailID1 As Long, ByVal OrderDetailID2 As Long, ByVal SellerTotalID As Long, ByVal SellerControlID As Long, ByVal SellerDetailID1 As Long, ByVal SellerDetailID2 As Long, ByVal BuyerTotalID As Long, ByVal BuyerControlID As Long, ByVal BuyerDetailID1 As Long, ByVal BuyerDetailID2 As Long, ByVal Request As Decimal, ByVal Box As Integer, ByVal EachBox As Integer, ByVal UsedMean As Decimal, ByVal BuyType As Integer, ByVal BuyPrice As Decimal, ByVal BuyPriceTypeAdd As Decimal, ByVal SellType As Integer, ByVal SellPrice As Decimal, ByVal SellPriceTypeAdd As Decimal, ByVal TruckNo As String, ByVal TruckRunner As String, ByVal TruckBarName As String, ByVal TruckTel As String, ByVal TruckPrice As Decimal, ByVal TruckPrice2 As Decimal, ByVal TruckTotalID As Long, ByVal TruckControlID As Long, ByVal TruckDetailID1 As Long, ByVal TruckDetailID2 As Long, ByVal Source As String, ByVal SendDate As Date, ByVal BuyPayTime As Date, ByVal SellPayTime As Date, ByVal Canceled As Boolean, ByVal CancelDate As Date, ByVal MelliCode As String, ByVal City As String, ByVal Destination As String, ByVal Address As String, ByVal Description As String, ByVal BuyerPaid As Boolean, ByVal SellerPaid As Boolean, ByVal IsPermanent As Boolean, ByVal DocItemID As Long, ByVal DocItemRelationID As Integer, ByVal DocHeaderID As Long, ByVal InsertDate As Date, ByVal Inserter As Long, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal ReportDate As Date, ByVal BuyerRef As Long, ByVal DocIsValid As Boolean, ByVal MeanMin As Decimal, ByVal MeanMax As Decimal, ByVal BaseWeight As Decimal, ByVal PriceUp As Decimal, ByVal WeightUp As Decimal, ByVal BaseBuyMonth As Decimal, ByVal BuyIsFix As Boolean, ByVal BuyFix As Decimal, ByVal BuyPercent As Decimal, ByVal BaseSellMonth As Decimal, ByVal SellIsFix As Boolean, ByVal SellFix As Decimal, ByVal SellPercent As Decimal, ByVal Morghdari As String, ByVal BuyDays As Integer, ByVal SellDays As Integer, ByVal Status As Integer, ByVal Zayeat As Global.System.Nullable(Of Decimal), ByVal Original_ID As Long, ByVal Original_Number As Long, ByVal Original_OrderDate As Date, ByVal Original_FormPrice As Decimal, ByVal Original_BasePrice As Decimal, ByVal Original_PrintCount As Integer, ByVal Original_OrderTotalID As Long, ByVal Original_OrderControlID As Long, ByVal Original_OrderDetailID1 As Long, ByVal Original_OrderDetailID2 As Long, ByVal Original_SellerTotalID As Long, ByVal Original_SellerControlID As Long, ByVal Original_SellerDetailID1 As Long, ByVal Original_SellerDetailID2 As Long, ByVal Original_BuyerTotalID As Long, ByVal Original_BuyerControlID As Long, ByVal Original_BuyerDetailID1 As Long, ByVal Original_BuyerDetailID2 As Long, ByVal Original_Request As Decimal, ByVal Original_Box As Integer, ByVal Original_EachBox As Integer, ByVal Original_TotalCount As Global.System.Nullable(Of Integer), ByVal Original_Mean As Global.System.Nullable(Of Decimal), ByVal Original_UsedMean As Decimal, ByVal Original_BuyType As Integer, ByVal Original_BuyPrice As Decimal, ByVal Original_BuyPriceTypeAdd As Decimal, ByVal Original_BuyPriceActual As Global.System.Nullable(Of Decimal), ByVal Original_SellType As Integer, ByVal Original_SellPrice As Decimal, ByVal Original_SellPriceTypeAdd As Decimal, ByVal Original_SellPriceActual As Global.System.Nullable(Of Decimal), ByVal Original_TruckNo As String, ByVal Original_TruckRunner As String, ByVal Original_TruckBarName As String, ByVal Original_TruckTel As String, ByVal Original_TruckPrice As Decimal, ByVal Original_TruckPrice2 As Decimal, ByVal Original_TruckTotalID As Long, ByVal Original_TruckControlID As Long, ByVal Original_TruckDetailID1 As Long, ByVal Original_TruckDetailID2 As Long, ByVal Original_Source As String, ByVal Original_SendDate As Date, ByVal Original_BuyPayTime As Date, ByVal Original_SellPayTime As Date, ByVal Original_Canceled As Boolean, ByVal Original_CancelDate As Date, ByVal Original_MelliCode As String, ByVal Original_City As String, ByVal Original_Destination As String, ByVal Original_Address As String, ByVal Original_Description As String, ByVal Original_BuyerPaid As Boolean, ByVal Original_SellerPaid As Boolean, ByVal Original_IsPermanent As Boolean, ByVal Original_DocItemID As Long, ByVal Original_DocItemRelationID As Integer, ByVal Original_DocHeaderID As Long, ByVal Original_InsertDate As Date, ByVal Original_Inserter As Long, ByVal Original_UpdateDate As Date, ByVal Original_Updater As Long, ByVal Original_ReportDate As Date, ByVal Original_BuyerRef As Long, ByVal Original_DocIsValid As Boolean, ByVal Original_MeanMin As Decimal, ByVal Original_MeanMax As Decimal, ByVal Original_BaseWeight As Decimal, ByVal Original_PriceUp As Decimal, ByVal Original_WeightUp As Decimal, ByVal Original_BaseBuyMonth As Decimal, ByVal Original_BuyIsFix As Boolean, ByVal Original_BuyFix As Decimal, ByVal Original_BuyPercent As Decimal, ByVal Original_BaseSellMonth As Decimal, ByVal Original_SellIsFix As Boolean, ByVal Original_SellFix As Decimal, ByVal Original_SellPercent As Decimal, ByVal Original_Morghdari As String, ByVal Original_BuyDays As Integer, ByVal Original_SellDays As Integer, ByVal Original_Status As Integer, ByVal Original_Zayeat As Global.System.Nullable(Of Decimal)) As Integer
        ' Original_ID is passed twice, in its own place and again as the final ID. Both parameter
        ' 79 and parameter 168 therefore receive it: with Original_ID 42, both slots hold 42. All
        ' null checks and connection handling happen in the full overload.
        Return Me.Update(Number, OrderDate, FormPrice, BasePrice, PrintCount, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, SellerTotalID, SellerControlID, SellerDetailID1, SellerDetailID2, BuyerTotalID, BuyerControlID, BuyerDetailID1, BuyerDetailID2, Request, Box, EachBox, UsedMean, BuyType, BuyPrice, BuyPriceTypeAdd, SellType, SellPrice, SellPriceTypeAdd, TruckNo, TruckRunner, TruckBarName, TruckTel, TruckPrice, TruckPrice2, TruckTotalID, TruckControlID, TruckDetailID1, TruckDetailID2, Source, SendDate, BuyPayTime, SellPayTime, Canceled, CancelDate, MelliCode, City, Destination, Address, Description, BuyerPaid, SellerPaid, IsPermanent, DocItemID, DocItemRelationID, DocHeaderID, InsertDate, Inserter, UpdateDate, Updater, ReportDate, BuyerRef, DocIsValid, MeanMin, MeanMax, BaseWeight, PriceUp, WeightUp, BaseBuyMonth, BuyIsFix, BuyFix, BuyPercent, BaseSellMonth, SellIsFix, SellFix, SellPercent, Morghdari, BuyDays, SellDays, Status, Zayeat, Original_ID, Original_Number, Original_OrderDate, Original_FormPrice, Original_BasePrice, Original_PrintCount, Original_OrderTotalID, Original_OrderControlID, Original_OrderDetailID1, Original_OrderDetailID2, Original_SellerTotalID, Original_SellerControlID, Original_SellerDetailID1, Original_SellerDetailID2, Original_BuyerTotalID, Original_BuyerControlID, Original_BuyerDetailID1, Original_BuyerDetailID2, Original_Request, Original_Box, Original_EachBox, Original_TotalCount, Original_Mean, Original_UsedMean, Original_BuyType, Original_BuyPrice, Original_BuyPriceTypeAdd, Original_BuyPriceActual, Original_SellType, Original_SellPrice, Original_SellPriceTypeAdd, Original_SellPriceActual, Original_TruckNo, Original_TruckRunner, Original_TruckBarName, Original_TruckTel, Original_TruckPrice, Original_TruckPrice2, Original_TruckTotalID, Original_TruckControlID, Original_TruckDetailID1, Original_TruckDetailID2, Original_Source, Original_SendDate, Original_BuyPayTime, Original_SellPayTime, Original_Canceled, Original_CancelDate, Original_MelliCode, Original_City, Original_Destination, Original_Address, Original_Description, Original_BuyerPaid, Original_SellerPaid, Original_IsPermanent, Original_DocItemID, Original_DocItemRelationID, Original_DocHeaderID, Original_InsertDate, Original_Inserter, Original_UpdateDate, Original_Updater, Original_ReportDate, Original_BuyerRef, Original_DocIsValid, Original_MeanMin, Original_MeanMax, Original_BaseWeight, Original_PriceUp, Original_WeightUp, Original_BaseBuyMonth, Original_BuyIsFix, Original_BuyFix, Original_BuyPercent, Original_BaseSellMonth, Original_SellIsFix, Original_SellFix, Original_SellPercent, Original_Morghdari, Original_BuyDays, Original_SellDays, Original_Status, Original_Zayeat, Original_ID)
    End Function
    
    ''' <summary>
    ''' Read-write access to the adapter's Transaction property. Update leaves an already-open
    ''' connection open, so a transaction assigned here can span several Update calls made on a
    ''' connection the caller opened.
    ''' </summary>
    Public Property pTransaction() As Global.System.Data.SqlClient.SqlTransaction
        Get
            ' Returns whatever the adapter's Transaction property currently holds.
            Return Me.Transaction
        End Get
        Set
            ' Hands the given SqlTransaction to the adapter's Transaction property without
            ' checking it.
            Me.Transaction = value
        End Set
    End Property
    
    ''' <summary>
    ''' Read-write access to the adapter's Connection property. Update reads
    ''' UpdateCommand.Connection for its open/close decision, so the connection in use there governs
    ''' the state handling.
    ''' </summary>
    Public Property pConnection() As Global.System.Data.SqlClient.SqlConnection
        Get
            ' Returns the adapter's current Connection.
            Return Me.Connection
        End Get
        Set
            ' Passes the given SqlConnection to the adapter's Connection property as is, without
            ' opening or closing it.
            Me.Connection = value
        End Set
    End Property
End Class
