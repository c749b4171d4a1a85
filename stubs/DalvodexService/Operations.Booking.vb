' Stand-in for the back-end SOAP service DalvodexAMService, which can't be had here.
' Booking area: outbound orders and lines, strategies, bookings (Reservas) and picks for an
' order line (Alistamiento). Tables in schema.booking.sql, rows in seed.booking.sql.
Imports System.Data
Imports System.Globalization
Imports DalvoDex.BrireRa

Partial Public Class Operations

    ' Units of an LPN item still free: not booked and not picked in place.
    Private Const FreeQty As String =
        "(lpi_qty - lpi_qty_booked - COALESCE((SELECT SUM(pko_qty) FROM picks WHERE pko_src_lpi_id = lpi_id AND pko_dst_lpi_id = lpi_id), 0))"
    ' An LPN item that other items' picks were moved into is a picking container, not stock.
    Private Const NotContainer As String =
        "NOT EXISTS (SELECT 1 FROM picks WHERE pko_dst_lpi_id = lpi_id AND pko_src_lpi_id <> lpi_id)"
    Private Const BookedQty As String = "COALESCE((SELECT SUM(lbk_qty) FROM bookings WHERE lbk_ool_id = ool_id), 0)"
    Private Const PickedQty As String = "COALESCE((SELECT SUM(pko_qty) FROM picks WHERE pko_ool_id = ool_id), 0)"

#Region "Orders and lines"

    ''' <summary>Orders of the owner in the depot whose id, document, store or city holds pCtriteria.</summary>
    Public Function findVobOutboundOrdersVo1Criteria(findCriteria As FindCriteria, pOwnerId As Long, pDepotId As Long, pCtriteria As String, findControl As FindControl) As VobOutboundOrdersVo1SDO()
        Return Page("SELECT o.*, cit_name, COUNT(ool_id) AS lines, SUM(ool_qty) AS qty, SUM(ool_qty / mai_packaging) AS qty_cs, " &
                    "SUM(" & BookedQty & ") AS booked FROM outbound_orders o LEFT JOIN cities ON cit_id = obo_city_id " &
                    "JOIN outbound_orderlines ON ool_order_id = obo_id JOIN items ON mai_id = ool_item_id " &
                    "WHERE obo_owner_id = @p0 AND obo_depot_id = @p1 AND " & OrderMatches("@p2") &
                    " GROUP BY obo_id ORDER BY obo_id", findCriteria,
                    Function(r) New VobOutboundOrdersVo1SDO With {
                        .OboId = Store.Lng(r, "obo_id"), .OboOrder = Store.Str(r, "obo_order"),
                        .OboOrderDate = Day(r, "obo_order_date"), .StrName = Store.Str(r, "obo_store_name"),
                        .CitName = Store.Str(r, "cit_name"), .OboQty = Store.Dec(r, "qty"),
                        .OboQtyCs = Math.Round(Store.Dec(r, "qty_cs").Value, 2), .OboLines = Store.Lng(r, "lines"),
                        .OosDescription = State(Store.Dec(r, "booked").Value, Store.Dec(r, "qty").Value, "Reservado")},
                    pOwnerId, pDepotId, If(pCtriteria, ""))
    End Function

    ''' <summary>The order's lines with the units booked for each.</summary>
    Public Function findVobOutboundOrderlinesVo1Criteria(findCriteria As FindCriteria, pOutorderId As Long, findControl As FindControl) As VobOutboundOrderlinesVo1SDO()
        Return Page("SELECT l.*, mai_sku, mai_description, uom_description, " & BookedQty & " AS booked " &
                    "FROM outbound_orderlines l JOIN items ON mai_id = ool_item_id JOIN uoms ON uom_id = mai_uom_handling_id " &
                    "WHERE ool_order_id = @p0 ORDER BY ool_id", findCriteria,
                    Function(r) New VobOutboundOrderlinesVo1SDO With {
                        .OolId = Store.Lng(r, "ool_id"), .MaiSku = Store.Str(r, "mai_sku"), .MaiDescription = Store.Str(r, "mai_description"),
                        .UomDescription = Store.Str(r, "uom_description"), .OolQty = Store.Dec(r, "ool_qty"),
                        .OolQtyBooked = Store.Dec(r, "booked"), .OolLot = Store.Str(r, "ool_lot"),
                        .OolExpiryDate = Day(r, "ool_expiry_date"), .OolSerial = Store.Str(r, "ool_serial")},
                    pOutorderId)
    End Function

    ''' <summary>The lines of an order of the owner in the depot, with the units picked for each.</summary>
    Public Function findVobOutboundOrderlinesVo4Criteria(findCriteria As FindCriteria, pOboId As Long, pOwnerId As Long, pDepotId As Long, findControl As FindControl) As VobOutboundOrderlinesVo4SDO()
        Return Page("SELECT l.*, obo_owner_id, obo_depot_id, mai_sku, mai_description, mai_uom_handling_id, uom_description, " &
                    PickedQty & " AS picked FROM outbound_orderlines l JOIN outbound_orders ON obo_id = ool_order_id " &
                    "JOIN items ON mai_id = ool_item_id JOIN uoms ON uom_id = mai_uom_handling_id " &
                    "WHERE ool_order_id = @p0 AND obo_owner_id = @p1 AND obo_depot_id = @p2 ORDER BY ool_id", findCriteria,
                    Function(r) New VobOutboundOrderlinesVo4SDO With {
                        .OolId = Store.Lng(r, "ool_id"), .OboId = Store.Lng(r, "ool_order_id"),
                        .OboOwnerId = Store.Lng(r, "obo_owner_id"), .OboDepotId = Store.Lng(r, "obo_depot_id"),
                        .OolItemId = Store.Lng(r, "ool_item_id"), .MaiSku = Store.Str(r, "mai_sku"),
                        .MaiDescription = Store.Str(r, "mai_description"), .UomDescription = Store.Str(r, "uom_description"),
                        .OolUomId = Store.Lng(r, "mai_uom_handling_id"), .OolQty = Store.Dec(r, "ool_qty"),
                        .OolQtyPicked = Store.Dec(r, "picked")},
                    pOboId, pOwnerId, pDepotId)
    End Function

    ''' <summary>
    ''' Orders to pick as a string result set: [0] total, [1] titles, [2...] rows. pSortExpression
    ''' is "n ASC|DESC[,...]" of 1-based title positions; pSkip is the 1-based first row.
    ''' </summary>
    Public Function findOutboundOrdersVo1ResultSet(pOwnerId As Long, pDepotId As Long, pCriteria As String, pSortExpression As String, pSkip As Long, pTake As Long) As String()
        Dim columns As String() = {"obo_id", "obo_id", "obo_order", "obo_order_date", "obo_store_name", "cit_name", "lines", "qty", "picked", "state"}
        Dim from As String = "FROM (SELECT obo_id, obo_order, obo_order_date, obo_store_name, cit_name, COUNT(ool_id) AS lines, " &
            "SUM(ool_qty) AS qty, SUM(" & PickedQty & ") AS picked FROM outbound_orders LEFT JOIN cities ON cit_id = obo_city_id " &
            "JOIN outbound_orderlines ON ool_order_id = obo_id WHERE obo_owner_id = @p0 AND obo_depot_id = @p1 AND " &
            OrderMatches("@p2") & " GROUP BY obo_id) "
        Dim total As Long = _db.Query("SELECT COUNT(*) " & from, Function(r) r.GetInt64(0), pOwnerId, pDepotId, If(pCriteria, ""))(0)
        If total = 0 Then Return Nothing
        Dim rows = _db.Query("SELECT *, CASE WHEN picked = 0 THEN 'Pendiente' WHEN picked < qty THEN 'En proceso' ELSE 'Alistado' END AS state " &
                             from & "ORDER BY " & SortOrder(pSortExpression, columns) & "obo_id LIMIT @p3 OFFSET @p4",
                             Function(r) {Store.Str(r, "obo_id"), Store.Str(r, "obo_order"), DayText(Day(r, "obo_order_date")),
                                          Store.Str(r, "obo_store_name"), Store.Str(r, "cit_name"), Store.Str(r, "lines"),
                                          Num(Store.Dec(r, "qty")), Num(Store.Dec(r, "picked")), Store.Str(r, "state")},
                             pOwnerId, pDepotId, If(pCriteria, ""), pTake, Math.Max(pSkip - 1, 0))
        Dim result As New List(Of String) From {total.ToString(), "No.|Pedido|Documento|Fecha|Tienda|Ciudad|Lineas|Unidades|Alistadas|Estado"}
        For i As Integer = 0 To rows.Count - 1
            result.Add((Math.Max(pSkip, 1) + i) & "|" & String.Join("|", rows(i)))
        Next
        Return result.ToArray()
    End Function

    Private Shared Function OrderMatches(p As String) As String
        Return "(" & p & " = '' OR CAST(obo_id AS TEXT) = " & p & " OR obo_order LIKE '%' || " & p & " || '%' " &
               "OR obo_store_name LIKE '%' || " & p & " || '%' OR obo_city_id IN (SELECT cit_id FROM cities WHERE cit_name LIKE '%' || " & p & " || '%'))"
    End Function

    Private Shared Function State(done As Decimal, total As Decimal, doneText As String) As String
        If done = 0 Then Return "Pendiente"
        Return If(done < total, doneText & " parcial", doneText)
    End Function

#End Region

#Region "Strategies and stock"

    Public Function findTobStrategiesVLCriteria(findCriteria As FindCriteria, pOwnerId As Long, pDepotId As Long, findControl As FindControl) As TobStrategiesVLSDO()
        Return Page("SELECT str_id, str_name, str_default FROM strategies WHERE str_owner_id = @p0 AND str_depot_id = @p1 ORDER BY str_id", findCriteria,
                    Function(r) New TobStrategiesVLSDO With {.StrId = Store.Lng(r, "str_id"), .StrName = Store.Str(r, "str_name"),
                                                             .StrDefault = Store.Str(r, "str_default")},
                    pOwnerId, pDepotId)
    End Function

    ''' <summary>
    ''' Free stock of the SKU as a string result set ([0] total, [1] titles, [2...] rows), in the
    ''' strategy's order and then pSortExpression's (1-based positions of the titles after
    ''' LpnItemId). pCriteria, when given, is an LPN, location or lot code, or part of a serial.
    ''' </summary>
    Public Function findLpnsByStrategyVOCriteria(pOwnerId As Long, pDepotId As Long, pStrategyId As Long, pItemSku As String, pCriteria As String, pSortExpression As String, pSkip As Long, pTake As Long) As String()
        Dim rules = _db.Query("SELECT str_rule FROM strategies WHERE str_id = @p0 AND str_owner_id = @p1 AND str_depot_id = @p2",
                              Function(r) r.GetString(0), pStrategyId, pOwnerId, pDepotId)
        Dim rule As String = "lpi_id, "
        If rules.Count > 0 Then
            rule = If(rules(0) = "FEFO", "lpi_expiry_date IS NULL, lpi_expiry_date, ",
                   If(rules(0) = "FIFO", "lpi_created_date IS NULL, lpi_created_date, ", "loc_code IS NULL, loc_code, "))
        End If
        Dim columns As String() = {"lpn_code", "loc_code", "mai_sku", "free", "lps_description", "lpi_qty_booked", "mai_description",
                                   "lpi_expiry_date", "lpi_created_date", "lpi_lot", "qst_name", "lpi_serial"}
        Dim from As String = "FROM (SELECT lpi_id, lpn_code, loc_code, mai_sku, " & FreeQty & " AS free, lps_description, lpi_qty_booked, " &
            "mai_description, lpi_expiry_date, lpi_created_date, lpi_lot, qst_name, lpi_serial " &
            "FROM lpn_items JOIN lpns ON lpn_id = lpi_lpn_id JOIN items ON mai_id = lpi_item_id JOIN lpn_states ON lps_id = lpn_state_id " &
            "LEFT JOIN locations ON loc_id = lpn_location_id LEFT JOIN quality_states ON qst_id = lpi_qa_state_id " &
            "WHERE lpn_owner_id = @p0 AND lpn_depot_id = @p1 AND mai_owner_id = @p0 AND mai_sku = @p2 AND lpn_state_id <> 3 AND " & NotContainer &
            " AND (@p3 = '' OR lpn_code = @p3 OR loc_code = @p3 OR lpi_lot = @p3 OR lpi_serial LIKE '%' || @p3 || '%')) WHERE free > 0 "
        Dim args As Object() = {pOwnerId, pDepotId, pItemSku, If(pCriteria, "").Trim()}
        Dim total As Long = _db.Query("SELECT COUNT(*) " & from, Function(r) r.GetInt64(0), args)(0)
        If total = 0 Then Return Nothing
        Dim rows = _db.Query("SELECT * " & from & "ORDER BY " & rule & SortOrder(pSortExpression, columns) & "lpi_id LIMIT @p4 OFFSET @p5",
                             Function(r) String.Join("|", {Store.Str(r, "lpi_id"), Store.Str(r, "lpn_code"), Store.Str(r, "loc_code"),
                                                           Store.Str(r, "mai_sku"), Num(Store.Dec(r, "free")), Store.Str(r, "lps_description"),
                                                           Num(Store.Dec(r, "lpi_qty_booked")), Store.Str(r, "mai_description"),
                                                           DayText(Day(r, "lpi_expiry_date")), DayText(Day(r, "lpi_created_date")),
                                                           Store.Str(r, "lpi_lot"), Store.Str(r, "qst_name"), Store.Str(r, "lpi_serial")}),
                             args.Concat(New Object() {pTake, Math.Max(pSkip - 1, 0)}).ToArray())
        Dim result As New List(Of String) From {total.ToString(),
            "LpnItemId|Lpn|Ubicacion|Sku|Unidades|Estado|Reserva|Descripcion|Caducidad|Creado|Lote|Calidad|Serial"}
        result.AddRange(rows)
        Return result.ToArray()
    End Function

#End Region

#Region "Bookings"

    ''' <summary>
    ''' Books pQty free units of the LPN item pLpiId for the line; an item with serials gives the
    ''' booking its first unbooked serials.
    ''' </summary>
    Public Sub createOrderBooking(pOolId As Long, pLpnId As Long, pLpiId As Long, pRuleId As Long, pQty As Double, uName As String)
        Dim line = OrderLine(pOolId, Nothing, Nothing)
        Dim lpi = StockItem(pLpiId, line("owner"), line("depot"), line("item"))
        Dim qty As Decimal = CDec(pQty)
        Dim booked As Decimal = _db.Query("SELECT " & BookedQty & " FROM outbound_orderlines WHERE ool_id = @p0",
                                          Function(r) Convert.ToDecimal(r(0)), pOolId)(0)
        If qty <= 0 OrElse qty > lpi("free") OrElse booked + qty > line("qty") Then Throw New Exception(QtyOverTotal)
        Dim serials As String = Nothing
        If Not String.IsNullOrEmpty(lpi("serial")) Then
            Dim taken = _db.Query("SELECT lbk_serial FROM bookings WHERE lbk_lpi_id = @p0 AND lbk_serial IS NOT NULL",
                                  Function(r) r.GetString(0), pLpiId).SelectMany(Function(s) s.Split(","c))
            Dim free = CStr(lpi("serial")).Split(","c).Except(taken).ToList()
            If qty <> Math.Floor(qty) OrElse qty > free.Count Then Throw New Exception(QtyOverTotal)
            serials = String.Join(",", free.Take(CInt(qty)))
        End If
        _db.Execute("INSERT INTO bookings (lbk_ool_id, lbk_lpi_id, lbk_strategy_id, lbk_qty, lbk_serial, lbk_created_by) " &
                    "VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", pOolId, pLpiId, If(pRuleId = 0, Nothing, CType(pRuleId, Object)), qty, serials, uName)
        _db.Execute("UPDATE lpn_items SET lpi_qty_booked = lpi_qty_booked + @p0, lpi_modified_on = datetime('now', 'localtime') WHERE lpi_id = @p1", qty, pLpiId)
    End Sub

    ''' <summary>The bookings of a line (pReference = line id), each with the serials it took.</summary>
    Public Function findVinLpnBookingsVo6CriteriaByRef(findCriteria As FindCriteria, pReference As Long, findControl As FindControl) As VinLpnBookingsVo6SDO()
        Return Page("SELECT lbk_id, lbk_serial FROM bookings WHERE lbk_ool_id = @p0 ORDER BY lbk_id", findCriteria,
                    Function(r) New VinLpnBookingsVo6SDO With {.LbkId = Store.Lng(r, "lbk_id"), .LpiSerial = Store.Str(r, "lbk_serial")},
                    pReference)
    End Function

    Public Sub deleteBooking(p_lbk_id As Long, uName As String)
        If RemoveBookings("lbk_id = @p0", p_lbk_id) = 0 Then Throw New Exception(NoPickingOrders)
    End Sub

    ''' <summary>Removes every booking of the line, which must be of an order of the owner in the depot.</summary>
    Public Sub deleteOutboundBooking(pOwnerId As Long, pDepotId As Long, pOolId As Long, uName As String)
        OrderLine(pOolId, pOwnerId, pDepotId)
        RemoveBookings("lbk_ool_id = @p0", pOolId)
    End Sub

    Private Function RemoveBookings(where As String, id As Long) As Integer
        _db.Execute("UPDATE lpn_items SET lpi_qty_booked = lpi_qty_booked - (SELECT SUM(lbk_qty) FROM bookings WHERE lbk_lpi_id = lpi_id AND " & where & "), " &
                    "lpi_modified_on = datetime('now', 'localtime') WHERE lpi_id IN (SELECT lbk_lpi_id FROM bookings WHERE " & where & ")", id)
        Return _db.Execute("DELETE FROM bookings WHERE " & where, id)
    End Function

#End Region

#Region "Picks"

    ''' <summary>
    ''' Picks pQty units of the LPN item pLpiId for the line: they move into the LPN pDstLpnCode
    ''' (made at the source's location when new), or stay picked in the source when no code is given.
    ''' </summary>
    Public Sub processPickingLineUfn(pOwnerId As Long, pDepotId As Long, pOboId As Long, pOolId As Long, pItemId As Long, pLpiId As Long, pDstLpnCode As String, pQty As Decimal, uName As String)
        Dim line = OrderLine(pOolId, pOwnerId, pDepotId)
        If line("order") <> pOboId Then Throw New Exception(NoPickingOrders)
        If line("item") <> pItemId Then Throw New Exception(ProductUnknown)
        Dim lpi = StockItem(pLpiId, pOwnerId, pDepotId, pItemId)
        Dim picked As Decimal = _db.Query("SELECT " & PickedQty & " FROM outbound_orderlines WHERE ool_id = @p0",
                                          Function(r) Convert.ToDecimal(r(0)), pOolId)(0)
        If pQty <= 0 OrElse pQty > lpi("free") OrElse picked + pQty > line("qty") Then Throw New Exception(QtyOverTotal)

        Dim dstLpi As Long = pLpiId
        Dim code As String = If(pDstLpnCode, "").Trim()
        If code <> "" AndAlso code <> lpi("lpn_code") Then
            Dim lpns = _db.Query("SELECT lpn_id, lpn_owner_id, lpn_depot_id FROM lpns WHERE lpn_code = @p0",
                                 Function(r) New Long() {r.GetInt64(0), r.GetInt64(1), r.GetInt64(2)}, code)
            Dim lpnId As Long
            If lpns.Count = 0 Then
                lpnId = NextId("lpns", "lpn_id", 109000, 109999)
                _db.Execute("INSERT INTO lpns (lpn_id, lpn_code, lpn_owner_id, lpn_depot_id, lpn_state_id, lpn_location_id) " &
                            "SELECT @p0, @p1, lpn_owner_id, lpn_depot_id, 1, lpn_location_id FROM lpns WHERE lpn_id = @p2", lpnId, code, lpi("lpn_id"))
            ElseIf lpns(0)(1) <> pOwnerId OrElse lpns(0)(2) <> pDepotId Then
                Throw New Exception(LpnExists)
            Else
                lpnId = lpns(0)(0)
            End If
            ' Units of the same item, lot and expiry join what earlier picks moved into that LPN.
            Dim same = _db.Query("SELECT d.lpi_id FROM lpn_items d, lpn_items s WHERE s.lpi_id = @p0 AND d.lpi_lpn_id = @p1 " &
                                 "AND d.lpi_item_id = s.lpi_item_id AND d.lpi_lot IS s.lpi_lot AND d.lpi_expiry_date IS s.lpi_expiry_date " &
                                 "AND EXISTS (SELECT 1 FROM picks WHERE pko_dst_lpi_id = d.lpi_id AND pko_src_lpi_id <> d.lpi_id)",
                                 Function(r) r.GetInt64(0), pLpiId, lpnId)
            If same.Count > 0 Then
                dstLpi = same(0)
                _db.Execute("UPDATE lpn_items SET lpi_qty = lpi_qty + @p0, lpi_modified_on = datetime('now', 'localtime') WHERE lpi_id = @p1", pQty, dstLpi)
            Else
                dstLpi = NextId("lpn_items", "lpi_id", 109000, 109999)
                _db.Execute("INSERT INTO lpn_items (lpi_id, lpi_lpn_id, lpi_item_id, lpi_qty, lpi_qa_state_id, lpi_lot, lpi_created_date, lpi_expiry_date, lpi_weight) " &
                            "SELECT @p0, @p1, lpi_item_id, @p2, lpi_qa_state_id, lpi_lot, lpi_created_date, lpi_expiry_date, NULL FROM lpn_items WHERE lpi_id = @p3",
                            dstLpi, lpnId, pQty, pLpiId)
            End If
            _db.Execute("UPDATE lpn_items SET lpi_qty = lpi_qty - @p0, lpi_modified_on = datetime('now', 'localtime') WHERE lpi_id = @p1", pQty, pLpiId)
        End If
        _db.Execute("INSERT INTO picks (pko_order_id, pko_ool_id, pko_src_lpi_id, pko_dst_lpi_id, pko_qty, pko_created_by) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                    pOboId, pOolId, pLpiId, dstLpi, pQty, uName)
    End Sub

    ''' <summary>The picks of a line: the LPN the units went into, with the source's lot, expiry and serials.</summary>
    Public Function findVobPickingTplOolVo1Criteria(findCriteria As FindCriteria, pOolId As Long, pOwnerId As Long, pDepotId As Long, findControl As FindControl) As VobPickingTplOolVo1SDO()
        Return Page("SELECT pko_id, pko_ool_id, obo_owner_id, obo_depot_id, d.lpn_code, s.lpi_lot, s.lpi_expiry_date, s.lpi_serial " &
                    "FROM picks JOIN outbound_orders ON obo_id = pko_order_id JOIN lpn_items s ON s.lpi_id = pko_src_lpi_id " &
                    "JOIN lpn_items di ON di.lpi_id = pko_dst_lpi_id JOIN lpns d ON d.lpn_id = di.lpi_lpn_id " &
                    "WHERE pko_ool_id = @p0 AND obo_owner_id = @p1 AND obo_depot_id = @p2 ORDER BY pko_id", findCriteria,
                    Function(r) New VobPickingTplOolVo1SDO With {
                        .PkoId = Store.Lng(r, "pko_id"), .PkoOolId = Store.Lng(r, "pko_ool_id"), .ProOwnerId = Store.Lng(r, "obo_owner_id"),
                        .ProDepotId = Store.Lng(r, "obo_depot_id"), .LpnCode = Store.Str(r, "lpn_code"), .LpiLot = Store.Str(r, "lpi_lot"),
                        .LpiExpiryDate = Day(r, "lpi_expiry_date"), .LpiSerial = Store.Str(r, "lpi_serial")},
                    pOolId, pOwnerId, pDepotId)
    End Function

    ''' <summary>Undoes a pick: its units go back from the destination LPN item to the source.</summary>
    Public Sub deletePickingLineUfn(pOwnerId As Long, pDepotId As Long, pPkoId As Long, uName As String)
        Dim picks = _db.Query("SELECT pko_src_lpi_id, pko_dst_lpi_id, pko_qty FROM picks JOIN outbound_orders ON obo_id = pko_order_id " &
                              "WHERE pko_id = @p0 AND obo_owner_id = @p1 AND obo_depot_id = @p2",
                              Function(r) New Object() {r.GetInt64(0), r.GetInt64(1), Convert.ToDecimal(r(2))}, pPkoId, pOwnerId, pDepotId)
        If picks.Count = 0 Then Throw New Exception(NoPickingOrders)
        Dim src As Long = picks(0)(0), dst As Long = picks(0)(1), qty As Decimal = picks(0)(2)
        _db.Execute("DELETE FROM picks WHERE pko_id = @p0", pPkoId)
        If dst = src Then Return
        _db.Execute("UPDATE lpn_items SET lpi_qty = lpi_qty + @p0, lpi_modified_on = datetime('now', 'localtime') WHERE lpi_id = @p1", qty, src)
        _db.Execute("UPDATE lpn_items SET lpi_qty = lpi_qty - @p0, lpi_modified_on = datetime('now', 'localtime') WHERE lpi_id = @p1", qty, dst)
        _db.Execute("DELETE FROM lpn_items WHERE lpi_id = @p0 AND lpi_qty <= 0 AND NOT EXISTS (SELECT 1 FROM picks WHERE pko_dst_lpi_id = @p0 OR pko_src_lpi_id = @p0)", dst)
    End Sub

#End Region

#Region "Booking helpers"

    ''' <summary>A line with its order, owner, depot, item and quantity; owner and depot are checked when given.</summary>
    Private Function OrderLine(oolId As Long, ownerId As Long?, depotId As Long?) As Dictionary(Of String, Object)
        Dim lines = _db.Query("SELECT ool_order_id, obo_owner_id, obo_depot_id, ool_item_id, ool_qty FROM outbound_orderlines " &
                              "JOIN outbound_orders ON obo_id = ool_order_id WHERE ool_id = @p0 AND (@p1 IS NULL OR obo_owner_id = @p1) " &
                              "AND (@p2 IS NULL OR obo_depot_id = @p2)",
                              Function(r) New Dictionary(Of String, Object) From {
                                  {"order", r.GetInt64(0)}, {"owner", r.GetInt64(1)}, {"depot", r.GetInt64(2)},
                                  {"item", r.GetInt64(3)}, {"qty", Convert.ToDecimal(r(4))}},
                              oolId, ownerId, depotId)
        If lines.Count = 0 Then Throw New Exception(NoPickingOrders)
        Return lines(0)
    End Function

    ''' <summary>An LPN item of stock of the owner in the depot, which must hold the item.</summary>
    Private Function StockItem(lpiId As Long, ownerId As Long, depotId As Long, itemId As Long) As Dictionary(Of String, Object)
        Dim items = _db.Query("SELECT lpi_item_id, lpn_id, lpn_code, lpi_serial, " & FreeQty & " FROM lpn_items JOIN lpns ON lpn_id = lpi_lpn_id " &
                              "WHERE lpi_id = @p0 AND lpn_owner_id = @p1 AND lpn_depot_id = @p2 AND lpn_state_id <> 3 AND " & NotContainer,
                              Function(r) New Dictionary(Of String, Object) From {
                                  {"item", r.GetInt64(0)}, {"lpn_id", r.GetInt64(1)}, {"lpn_code", r.GetString(2)},
                                  {"serial", Store.Str(r, "lpi_serial")}, {"free", Convert.ToDecimal(r(4))}},
                              lpiId, ownerId, depotId)
        If items.Count = 0 Then Throw New Exception(LpnUnknown)
        If items(0)("item") <> itemId Then Throw New Exception(ProductUnknown)
        Return items(0)
    End Function

    ''' <summary>
    ''' ORDER BY terms (each followed by ", ") for "n ASC|DESC[,...]", n a 1-based position in
    ''' columns; other terms are left out.
    ''' </summary>
    Private Shared Function SortOrder(expression As String, columns As String()) As String
        Dim terms As String = ""
        For Each term As String In If(expression, "").Split(","c)
            Dim parts = term.Trim().Split(" "c)
            Dim n As Integer
            If parts.Length = 2 AndAlso Integer.TryParse(parts(0), n) AndAlso n >= 1 AndAlso n <= columns.Length AndAlso
               (parts(1).ToUpper() = "ASC" OrElse parts(1).ToUpper() = "DESC") Then
                terms &= columns(n - 1) & " " & parts(1).ToUpper() & ", "
            End If
        Next
        Return terms
    End Function

    Private Shared Function Num(value As Decimal?) As String
        Return If(value.HasValue, value.Value.ToString("0.##", CultureInfo.InvariantCulture), "0")
    End Function

#End Region
End Class
