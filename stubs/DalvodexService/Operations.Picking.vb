' Stand-in for the back-end SOAP service DalvodexAMService, which can't be had here.
' Picking (PK/PZ), pallet move (PC) and dispatch (OB) operations, on the tables of schema.picking.sql.
Imports System.Data
Imports System.Globalization
Imports DalvoDex.BrireRa

Partial Public Class Operations

#Region "Picking tasks"

    Public Function findVobPickingTaskVo3ByKeyCriteria(findCriteria As FindCriteria, key As Long, findControl As FindControl) As VobPickingTaskVo3SDO()
        Dim rows = Page("SELECT t.*, loc_type, loc_code, " &
                        "(SELECT COUNT(*) FROM picking_task_lines WHERE tpl_pickingtask_id = tpk_id) AS lines, " &
                        "(SELECT SUM(tpl_qty) FROM picking_task_lines WHERE tpl_pickingtask_id = tpk_id) AS qty, " &
                        "(SELECT IFNULL(SUM(tpl_qty_selected), 0) FROM picking_task_lines WHERE tpl_pickingtask_id = tpk_id) AS selected " &
                        "FROM picking_tasks t LEFT JOIN locations ON loc_id = tpk_locationdst_id WHERE tpk_id = @p0", findCriteria,
                        Function(r) New VobPickingTaskVo3SDO With {
                            .TpkId = Store.Lng(r, "tpk_id"), .TpkTaskId = Store.Lng(r, "tpk_task_id"),
                            .TpkCurrentlineId = Store.Lng(r, "tpk_current_line_id"),
                            .TpkLocationdstId = Store.Lng(r, "tpk_locationdst_id"), .TpkLocationdstType = Store.Str(r, "loc_type"),
                            .TpkLocationdst = Store.Str(r, "loc_code"), .TobPktasklinesCount = CInt(Store.Lng(r, "lines")),
                            .TplQty = CDbl(Store.Dec(r, "qty").GetValueOrDefault()), .TplQtySelected = CDbl(Store.Dec(r, "selected")),
                            .TplTaskProgress = If(Store.Dec(r, "qty").GetValueOrDefault() = 0, 0, CDbl(Store.Dec(r, "selected") / Store.Dec(r, "qty"))),
                            .TpkValidateLpn = Store.Str(r, "tpk_validate_lpn"), .TpkValidateSku = Store.Str(r, "tpk_validate_sku"),
                            .TpkValidateLocation = Store.Str(r, "tpk_validate_location"), .TpkPalletComplete = Store.Str(r, "tpk_pallet_complete")},
                        key)
        If rows Is Nothing Then Throw New Exception(NoPickingOrders)
        Return rows
    End Function

    ''' <summary>The line under the task's cursor; before the first move, the first line with TpkCurrentlineId Nothing.</summary>
    Public Function findVobPickingTasklinesVo2CurrentLineCriteria(findCriteria As FindCriteria, pickingTaskId As Long, findControl As FindControl) As VobPickingTasklinesVo2SDO()
        Dim cursor As Long? = PickingCursor(pickingTaskId)
        Dim lineId As Long? = If(cursor, LineAfter(pickingTaskId, Nothing))
        If lineId Is Nothing Then Return Nothing
        Return Page(PickingLineSql & " WHERE tpl.tpl_id = @p0", findCriteria, AddressOf PickingLineVo2, lineId.Value)
    End Function

    Public Function findVobPickingTasklinesVo2CriteriaByLine(findCriteria As FindCriteria, currentId As Long, pickingTaskId As Long, findControl As FindControl) As VobPickingTasklinesVo2SDO()
        Return Page(PickingLineSql & " WHERE tpl.tpl_id = @p0 AND tpl.tpl_pickingtask_id = @p1", findCriteria, AddressOf PickingLineVo2, currentId, pickingTaskId)
    End Function

    Public Function findVobPickingTasklinesVo1CriteriaByTask(findCriteria As FindCriteria, pTpkId As Long, findControl As FindControl) As VobPickingTasklinesVo1SDO()
        Return Page(PickingLinesVo1Sql & " ORDER BY tpl_sequence, tpl_id", findCriteria, AddressOf PickingLineVo1, pTpkId)
    End Function

    ''' <summary>Lines whose LPN, SKU, description or location contains the code.</summary>
    Public Function findVobPickingTasklinesVo1CriteriaByTaskCode(findCriteria As FindCriteria, pTpkId As Long, pCode As String, findControl As FindControl) As VobPickingTasklinesVo1SDO()
        Return Page(PickingLinesVo1Sql & " AND (lpn_code LIKE @p1 OR mai_sku LIKE @p1 OR mai_description LIKE @p1 OR loc_code LIKE @p1) " &
                    "ORDER BY tpl_sequence, tpl_id", findCriteria, AddressOf PickingLineVo1, pTpkId, "%" & pCode & "%")
    End Function

    ''' <summary>Moves the cursor to the next line by sequence; 0 when there is none (the cursor stays).</summary>
    Public Function nextPickingOrderLine(pickingTaskId As Long, uName As String) As Long
        Dim lineId As Long? = LineAfter(pickingTaskId, PickingCursor(pickingTaskId))
        If lineId Is Nothing Then Return 0
        _db.Execute("UPDATE picking_tasks SET tpk_current_line_id = @p0 WHERE tpk_id = @p1", lineId.Value, pickingTaskId)
        Return lineId.Value
    End Function

    Public Function previousPickingOrderLine(pickingTaskId As Long, uName As String) As Long
        Dim cursor As Long? = PickingCursor(pickingTaskId)
        If cursor Is Nothing Then Return 0
        Dim ids = _db.Query("SELECT p.tpl_id FROM picking_task_lines p JOIN picking_task_lines c ON c.tpl_id = @p1 " &
                            "WHERE p.tpl_pickingtask_id = @p0 AND (p.tpl_sequence < c.tpl_sequence OR (p.tpl_sequence = c.tpl_sequence AND p.tpl_id < c.tpl_id)) " &
                            "ORDER BY p.tpl_sequence DESC, p.tpl_id DESC LIMIT 1", Function(r) r.GetInt64(0), pickingTaskId, cursor.Value)
        If ids.Count = 0 Then Return 0
        _db.Execute("UPDATE picking_tasks SET tpk_current_line_id = @p0 WHERE tpk_id = @p1", ids(0), pickingTaskId)
        Return ids(0)
    End Function

    Public Sub setPickingOrderLine(pickingTaskId As Long, pickingTaskLineId As Long, uName As String)
        Dim changed As Integer = _db.Execute("UPDATE picking_tasks SET tpk_current_line_id = @p0 WHERE tpk_id = @p1 AND EXISTS " &
                                             "(SELECT 1 FROM picking_task_lines WHERE tpl_id = @p0 AND tpl_pickingtask_id = @p1)", pickingTaskLineId, pickingTaskId)
        If changed = 0 Then Throw New Exception(NoPickingOrders)
    End Sub

    ''' <summary>
    ''' Records a pick of qty handling units on the line: the line's selected quantity grows, the
    ''' source LPN item loses the units (and the serials picked), and the line counts as picked.
    ''' </summary>
    Public Sub createPickingOrderLineWS(pickingTaskId As Long, pickingTaskLineId As Long, lpnDstId As Long, qty As Decimal, serials As String, uName As String)
        Dim lines = _db.Query("SELECT tpl_qty, IFNULL(tpl_qty_selected, 0), lpi_id, lpi_qty, lpi_serial FROM picking_task_lines " &
                              "JOIN lpn_items ON lpi_id = tpl_lpnitem_id WHERE tpl_id = @p0 AND tpl_pickingtask_id = @p1",
                              Function(r) New Object() {r.GetDecimal(0), r.GetDecimal(1), r.GetInt64(2), r.GetDecimal(3), r(4)},
                              pickingTaskLineId, pickingTaskId)
        If lines.Count = 0 Then Throw New Exception(NoPickingOrders)
        Dim line As Object() = lines(0)
        If qty <= 0 OrElse CDec(line(1)) + qty > CDec(line(0)) OrElse qty > CDec(line(3)) Then Throw New Exception(QtyOverTotal)

        Dim left As String = If(TypeOf line(4) Is String, CStr(line(4)), Nothing)
        If Not String.IsNullOrEmpty(serials) AndAlso left IsNot Nothing Then
            Dim picked = serials.Split("^"c)
            ' Each picked entry is a serial or a capture such as {"Serial":"SN-1"}.
            left = String.Join(",", left.Split(","c).Where(Function(s) Not picked.Any(Function(p) p = s OrElse p.Contains("""" & s & """"))))
        End If
        _db.Execute("UPDATE picking_task_lines SET tpl_qty_selected = IFNULL(tpl_qty_selected, 0) + @p0, tpl_picked = 1 WHERE tpl_id = @p1", qty, pickingTaskLineId)
        _db.Execute("UPDATE lpn_items SET lpi_qty = lpi_qty - @p0, lpi_serial = @p1, lpi_modified_on = datetime('now', 'localtime') WHERE lpi_id = @p2",
                    qty, left, line(2))
        _db.Execute("INSERT INTO picking_picks (ppk_line_id, ppk_lpn_dst, ppk_qty, ppk_serials, ppk_user) VALUES (@p0, @p1, @p2, @p3, @p4)",
                    pickingTaskLineId, If(lpnDstId > 0, CObj(lpnDstId), Nothing), qty, serials, uName)
    End Sub

    ''' <summary>Units of the item whose bar code, or the item's SKU, is the code.</summary>
    Public Function findTmtItemUomsCriteria(findCriteria As FindCriteria, pItemId As Long, pUomId As Long, pCode As String, findControl As FindControl) As TmtItemUomsSDO()
        Return Page(ItemUomsSql & " WHERE itu_item_id = @p0 AND (itu_ean_code = @p1 OR mai_sku = @p1 OR mai_sku2 = @p1) ORDER BY itu_each_value",
                    findCriteria, AddressOf ItemUom, pItemId, pCode)
    End Function

    Public Function findTmtItemUomsCriteria2(findCriteria As FindCriteria, pItemId As Long, findControl As FindControl) As TmtItemUomsSDO()
        Return Page(ItemUomsSql & " WHERE itu_item_id = @p0 ORDER BY itu_each_value", findCriteria, AddressOf ItemUom, pItemId)
    End Function

    ''' <summary>
    ''' Same SKU's stock elsewhere, to swap the line's material: the screen takes Reserva from
    ''' Unidades and uses Reserva (4th visible column) as the quantity chosen.
    ''' </summary>
    Public Function findTinMaterialByCriteriaVO2(pOwnerId As Long, pDepotId As Long, pSku As String, pCriteria As String, pBusinessRules As String, pSortExpression As String, pSkip As Long, pTake As Long) As String()
        Dim filter As String = " AND (@p3 IS NULL OR @p3 = '' OR lpn_code LIKE '%' || @p3 || '%' OR loc_code LIKE '%' || @p3 || '%')"
        Return StockGrid(filter, pOwnerId, pDepotId, pSku, pCriteria, pBusinessRules, pSkip, pTake, True)
    End Function

    ''' <summary>
    ''' Replaces part of a line's quantity by other LPN items of the same SKU: the line gives up the
    ''' units and each target becomes a new line of the task after the last one.
    ''' </summary>
    Public Sub pickSwapLpnItems(ownerId As Long, depotId As Long, tplId As Long, targetData As String, uName As String)
        Dim lines = _db.Query("SELECT tpl_pickingtask_id, tpl_qty, IFNULL(tpl_qty_selected, 0), lpi_item_id, lpi_id FROM picking_task_lines " &
                              "JOIN lpn_items ON lpi_id = tpl_lpnitem_id WHERE tpl_id = @p0",
                              Function(r) New Object() {r.GetInt64(0), r.GetDecimal(1), r.GetDecimal(2), r.GetInt64(3), r.GetInt64(4)}, tplId)
        If lines.Count = 0 Then Throw New Exception(NoPickingOrders)
        Dim targets = CheckTargets(targetData, ownerId, depotId, CLng(lines(0)(3)))
        Dim total As Decimal = targets.Sum(Function(t) t.Value)
        If CDec(lines(0)(1)) - total < CDec(lines(0)(2)) Then Throw New Exception(QtyOverTotal)

        _db.Execute("UPDATE picking_task_lines SET tpl_qty = tpl_qty - @p0 WHERE tpl_id = @p1", total, tplId)
        For Each t In targets
            _db.Execute("INSERT INTO picking_task_lines (tpl_id, tpl_pickingtask_id, tpl_sequence, tpl_lpnitem_id, tpl_qty) " &
                        "SELECT " & NextIdSql("picking_task_lines", "tpl_id", 95000, 99999) & ", @p0, MAX(tpl_sequence) + 1, @p1, @p2 " &
                        "FROM picking_task_lines WHERE tpl_pickingtask_id = @p0", lines(0)(0), t.Key, t.Value)
            _db.Execute("INSERT INTO material_swaps (msw_source, msw_target, msw_qty, msw_tpl_id, msw_user) VALUES (@p0, @p1, @p2, @p3, @p4)",
                        lines(0)(4), t.Key, t.Value, tplId, uName)
        Next
    End Sub

#End Region

#Region "Pallet move tasks"

    Public Function findTobPalletTasksVOCriteriaByTask(findCriteria As FindCriteria, taskId As Long, findControl As FindControl) As TobPalletTasksVOSDO()
        Dim rows = Page("SELECT p.*, loc_type, loc_code FROM pallet_tasks p LEFT JOIN locations ON loc_id = tpc_locationdst_id WHERE tpc_task_id = @p0",
                        findCriteria, Function(r) New TobPalletTasksVOSDO With {
                            .TpcId = Store.Lng(r, "tpc_id").Value, .TpcTaskId = Store.Lng(r, "tpc_task_id").Value,
                            .TpcLpnId = Store.Lng(r, "tpc_lpn_id").Value, .TpcLocationdstId = Store.Lng(r, "tpc_locationdst_id"),
                            .TpcLocationdstType = Store.Str(r, "loc_type"), .TpcLocationdst = Store.Str(r, "loc_code"),
                            .TpcModifiedBy = Store.Str(r, "tpc_processed_by")},
                        taskId)
        If rows Is Nothing Then Throw New Exception(NoPalletOrders)
        Return rows
    End Function

    ''' <summary>Puts the task's pallet at the location, which must be the task's destination when it has one.</summary>
    Public Sub confirmPalletTask(palletTaskId As Long, locationType As String, locationId As Long, ownerId As Long, depotId As Long, uName As String)
        Dim tasks = _db.Query("SELECT tpc_lpn_id, tpc_locationdst_id FROM pallet_tasks WHERE tpc_id = @p0",
                              Function(r) New Object() {r.GetInt64(0), r(1)}, palletTaskId)
        If tasks.Count = 0 Then Throw New Exception(NoPalletOrders)
        If _db.Query("SELECT 1 FROM locations WHERE loc_id = @p0 AND loc_type = @p1 AND loc_depot_id = @p2", Function(r) 1,
                     locationId, locationType, depotId).Count = 0 Then Throw New Exception(LocationUnknown)
        If Not IsDBNull(tasks(0)(1)) AndAlso Convert.ToInt64(tasks(0)(1)) <> locationId Then Throw New Exception(LocationUnknown)
        Dim moved As Integer = _db.Execute("UPDATE lpns SET lpn_location_id = @p0 WHERE lpn_id = @p1 AND lpn_owner_id = @p2 AND lpn_depot_id = @p3",
                                           locationId, tasks(0)(0), ownerId, depotId)
        If moved = 0 Then Throw New Exception(LpnUnknown)
        _db.Execute("UPDATE pallet_tasks SET tpc_process_date = @p0, tpc_processed_by = @p1 WHERE tpc_id = @p2", Stamp(Date.Now), uName, palletTaskId)
    End Sub

#End Region

#Region "Dispatch tasks"

    Public Function findVobOutboundTasksVo1CriteriaByTask(findCriteria As FindCriteria, pTaskId As Long, pOwnerId As Long, pDepotId As Long, findControl As FindControl) As VobOutboundTasksVo1SDO()
        Return Page("SELECT tob_id, tsk_id, tsk_user_id, " &
                    "(SELECT IFNULL(SUM(obd_qty), 0) FROM outbound_dispatches WHERE obd_tob_id = tob_id) AS progress, " &
                    "(SELECT IFNULL(SUM(oti_qty), 0) FROM outbound_task_items WHERE oti_tob_id = tob_id) AS total " &
                    "FROM outbound_tasks JOIN tasks ON tsk_id = tob_task_id WHERE tob_task_id = @p0 AND tsk_owner_id = @p1 AND tsk_depot_id = @p2",
                    findCriteria, Function(r)
                                      Dim progress As Decimal = Store.Dec(r, "progress").Value, total As Decimal = Store.Dec(r, "total").Value
                                      Return New VobOutboundTasksVo1SDO With {
                                          .TobId = Store.Lng(r, "tob_id"), .TskId = Store.Lng(r, "tsk_id"), .TskUserId = Store.Lng(r, "tsk_user_id"),
                                          .TskProgress = progress, .TskTotal = total, .TskRemaining = total - progress,
                                          .TskPercent = If(total = 0, 0D, Math.Round(progress / total, 4))}
                                  End Function, pTaskId, pOwnerId, pDepotId)
    End Function

    ''' <summary>
    ''' The scanned LPN's items that the dispatch still needs (layout §2.A(7)); Unidades proposes
    ''' what is pending, at most the LPN's stock. An unknown LPN gives no elements.
    ''' </summary>
    Public Function findTinOutboundLpnByCodeVOCriteria(pOwnerId As Long, pDepotId As Long, pOutboundTaskId As Long, pLpnCode As String, pSortExpression As String, pSkip As Long, pTake As Long) As String()
        Dim headers = _db.Query("SELECT lpn_id, IFNULL(loc_code, ''), lps_description, lpn_code FROM lpns JOIN lpn_states ON lps_id = lpn_state_id " &
                                "LEFT JOIN locations ON loc_id = lpn_location_id WHERE lpn_code = @p0 AND lpn_owner_id = @p1 AND lpn_depot_id = @p2",
                                Function(r) r.GetInt64(0) & "," & r.GetString(1) & "|" & r.GetString(2) & "|" & r.GetString(3), pLpnCode, pOwnerId, pDepotId)
        If headers.Count = 0 Then Return Nothing
        Dim pending As String = "(oti_qty - (SELECT IFNULL(SUM(obd_qty), 0) FROM outbound_dispatches WHERE obd_tob_id = oti_tob_id AND obd_item_id = oti_item_id))"
        Dim rows = _db.Query("SELECT lpi_id, mai_sku, mai_description, MIN(lpi_qty, " & pending & ") AS units, uom_code, IFNULL(lpi_lot, ''), " &
                             "IFNULL(lpi_expiry_date, ''), IFNULL(lpi_serial, ''), IFNULL(qst_name, ''), IFNULL(loc_code, ''), " & pending & " AS pend, " &
                             "mai_packaging, IFNULL(lpi_weight, '') FROM lpn_items JOIN lpns ON lpn_id = lpi_lpn_id JOIN items ON mai_id = lpi_item_id " &
                             "JOIN uoms ON uom_id = mai_uom_handling_id LEFT JOIN quality_states ON qst_id = lpi_qa_state_id " &
                             "LEFT JOIN locations ON loc_id = lpn_location_id JOIN outbound_task_items ON oti_tob_id = @p1 AND oti_item_id = lpi_item_id " &
                             "WHERE lpn_code = @p0 AND lpi_qty > 0 AND " & pending & " > 0 ORDER BY lpi_id",
                             Function(r) Enumerable.Range(0, r.FieldCount).Select(Function(i) Cell(r(i))).ToArray(), pLpnCode, pOutboundTaskId)
        Dim result As New List(Of String) From {headers(0), rows.Count.ToString(),
            "No.|LpnItemId|Sku|Descripcion|Unidades|Und|Lote|Vencimiento|Serial|Estado|Ubicacion|Pendiente|Empaque|Peso"}
        Dim n As Integer = 0
        For Each row In rows.Skip(CInt(Math.Max(pSkip, 1) - 1)).Take(CInt(If(pTake > 0, pTake, Integer.MaxValue)))
            n += 1
            result.Add(n & "|" & String.Join("|", row))
        Next
        Return result.ToArray()
    End Function

    ''' <summary>
    ''' Dispatches "lpnItemId,units;..." for the task: every pair is checked first (known LPN item,
    ''' within its stock and what the task still needs), then the units leave the LPNs; an LPN left
    ''' empty is marked dispatched and leaves its location.
    ''' </summary>
    Public Sub createOuboundOrderLine2(outboundTaskId As Long, data As String, ownerId As Long, depotId As Long, uName As String)
        Dim pairs = ParsePairs(data).Where(Function(p) p.Value <> 0).ToList()
        Dim taken As New Dictionary(Of Long, Decimal)
        Dim items As New List(Of Long)
        For Each p In pairs
            Dim found = _db.Query("SELECT lpi_item_id, lpi_qty, (SELECT oti_qty - (SELECT IFNULL(SUM(obd_qty), 0) FROM outbound_dispatches " &
                                  "WHERE obd_tob_id = oti_tob_id AND obd_item_id = oti_item_id) FROM outbound_task_items WHERE oti_tob_id = @p1 " &
                                  "AND oti_item_id = lpi_item_id) FROM lpn_items JOIN lpns ON lpn_id = lpi_lpn_id " &
                                  "WHERE lpi_id = @p0 AND lpn_owner_id = @p2 AND lpn_depot_id = @p3",
                                  Function(r) New Object() {r.GetInt64(0), r.GetDecimal(1), r(2)}, p.Key, outboundTaskId, ownerId, depotId)
            If found.Count = 0 OrElse IsDBNull(found(0)(2)) Then Throw New Exception(LpnUnknown)
            Dim item As Long = CLng(found(0)(0))
            taken(item) = If(taken.ContainsKey(item), taken(item), 0D) + p.Value
            If p.Value < 0 OrElse p.Value > CDec(found(0)(1)) OrElse taken(item) > Convert.ToDecimal(found(0)(2)) Then Throw New Exception(QtyOverTotal)
            items.Add(item)
        Next
        For i As Integer = 0 To pairs.Count - 1
            _db.Execute("INSERT INTO outbound_dispatches (obd_tob_id, obd_lpi_id, obd_item_id, obd_qty, obd_user) VALUES (@p0, @p1, @p2, @p3, @p4)",
                        outboundTaskId, pairs(i).Key, items(i), pairs(i).Value, uName)
            _db.Execute("UPDATE lpn_items SET lpi_qty = lpi_qty - @p0, lpi_modified_on = datetime('now', 'localtime') WHERE lpi_id = @p1", pairs(i).Value, pairs(i).Key)
            _db.Execute("UPDATE lpns SET lpn_state_id = 3, lpn_location_id = NULL WHERE lpn_id = (SELECT lpi_lpn_id FROM lpn_items WHERE lpi_id = @p0) " &
                        "AND NOT EXISTS (SELECT 1 FROM lpn_items WHERE lpi_lpn_id = lpn_id AND lpi_qty > 0)", pairs(i).Key)
        Next
    End Sub

    ''' <summary>"orders;units;boxes;leftoverBoxes": whole packs of each item, and one leftover box per item with a remainder.</summary>
    Public Function outboundTaskSummary(pTaskId As Long) As String
        Dim rows = _db.Query("SELECT tob_orders, IFNULL(SUM(oti_qty), 0), IFNULL(SUM(CAST(oti_qty / mai_packaging AS INTEGER)), 0), " &
                             "IFNULL(SUM(CASE WHEN oti_qty > CAST(oti_qty / mai_packaging AS INTEGER) * mai_packaging THEN 1 ELSE 0 END), 0) " &
                             "FROM outbound_tasks LEFT JOIN outbound_task_items ON oti_tob_id = tob_id LEFT JOIN items ON mai_id = oti_item_id " &
                             "WHERE tob_task_id = @p0 GROUP BY tob_id",
                             Function(r) r.GetInt64(0) & ";" & Cell(r(1)) & ";" & r.GetInt64(2) & ";" & r.GetInt64(3), pTaskId)
        If rows.Count = 0 Then Throw New Exception(TaskIncomplete)
        Return rows(0)
    End Function

    ''' <summary>Dispatches what the box-count task still needs and completes its task.</summary>
    Public Sub processOutboundTask(pTobId As Long, ownerId As Long, depotId As Long, uName As String)
        Dim tasks = _db.Query("SELECT tob_task_id FROM outbound_tasks JOIN tasks ON tsk_id = tob_task_id " &
                              "WHERE tob_id = @p0 AND tsk_owner_id = @p1 AND tsk_depot_id = @p2 AND tob_process_date IS NULL",
                              Function(r) r.GetInt64(0), pTobId, ownerId, depotId)
        If tasks.Count = 0 Then Throw New Exception(TaskIncomplete)
        _db.Execute("INSERT INTO outbound_dispatches (obd_tob_id, obd_item_id, obd_qty, obd_user) " &
                    "SELECT oti_tob_id, oti_item_id, oti_qty - (SELECT IFNULL(SUM(obd_qty), 0) FROM outbound_dispatches " &
                    "WHERE obd_tob_id = oti_tob_id AND obd_item_id = oti_item_id), @p1 FROM outbound_task_items WHERE oti_tob_id = @p0", pTobId, uName)
        _db.Execute("DELETE FROM outbound_dispatches WHERE obd_tob_id = @p0 AND obd_qty <= 0", pTobId)
        _db.Execute("UPDATE outbound_tasks SET tob_processed_by = @p0, tob_process_date = @p1 WHERE tob_id = @p2", uName, Stamp(Date.Now), pTobId)
        _db.Execute("UPDATE tasks SET tsk_state = 'Completada', tsk_completed_date = @p0 WHERE tsk_id = @p1", Stamp(Date.Now), tasks(0))
    End Sub

    ''' <summary>Replacement stock of the SKU (layout §2.A(6)); pBusinessRules "Y" keeps to rack positions.</summary>
    Public Function findTinMaterialBySkuVOCriteria(pOwnerId As Long, pDepotId As Long, pSku As String, pLpnCode As String, pBusinessRules As String, pSortExpression As String, pSkip As Long, pTake As Long) As String()
        Return StockGrid(" AND (@p3 IS NULL OR @p3 = '' OR lpn_code = @p3)", pOwnerId, pDepotId, pSku, pLpnCode, pBusinessRules, pSkip, pTake)
    End Function

    ''' <summary>
    ''' Swaps faulty units of a dispatch LPN item with good ones: each target gives its units to the
    ''' source LPN (a new item row with the target's lot) and receives as many faulty units.
    ''' </summary>
    Public Sub swapFaultyMaterial(ownerId As Long, depotId As Long, outboundTaskId As Long, sourceLpnItem As Long, sourceQty As Decimal, targetData As String, uName As String)
        Dim sources = _db.Query("SELECT lpi_item_id, lpi_qty, lpi_lpn_id FROM lpn_items JOIN lpns ON lpn_id = lpi_lpn_id " &
                                "WHERE lpi_id = @p0 AND lpn_owner_id = @p1 AND lpn_depot_id = @p2",
                                Function(r) New Object() {r.GetInt64(0), r.GetDecimal(1), r.GetInt64(2)}, sourceLpnItem, ownerId, depotId)
        If sources.Count = 0 Then Throw New Exception(LpnUnknown)
        Dim targets = CheckTargets(targetData, ownerId, depotId, CLng(sources(0)(0)))
        If targets.Sum(Function(t) t.Value) > Math.Min(sourceQty, CDec(sources(0)(1))) Then Throw New Exception(QtyOverTotal)
        Dim faulty As Object = _db.Query("SELECT qst_id FROM quality_states WHERE qst_owner_id = @p0 AND qst_name = 'Averiado'",
                                         Function(r) CObj(r.GetInt64(0)), ownerId).FirstOrDefault()

        For Each t In targets
            _db.Execute("INSERT INTO lpn_items (lpi_id, lpi_lpn_id, lpi_item_id, lpi_qty, lpi_qa_state_id, lpi_lot, lpi_created_date, lpi_expiry_date, lpi_serial, lpi_weight) " &
                        "SELECT " & NextIdSql("lpn_items", "lpi_id", 95000, 99999) & ", @p0, lpi_item_id, @p1, lpi_qa_state_id, lpi_lot, lpi_created_date, lpi_expiry_date, NULL, NULL " &
                        "FROM lpn_items WHERE lpi_id = @p2", sources(0)(2), t.Value, t.Key)
            _db.Execute("INSERT INTO lpn_items (lpi_id, lpi_lpn_id, lpi_item_id, lpi_qty, lpi_qa_state_id, lpi_lot, lpi_created_date, lpi_expiry_date) " &
                        "SELECT " & NextIdSql("lpn_items", "lpi_id", 95000, 99999) & ", (SELECT lpi_lpn_id FROM lpn_items WHERE lpi_id = @p0), lpi_item_id, @p1, " &
                        "IFNULL(@p2, lpi_qa_state_id), lpi_lot, lpi_created_date, lpi_expiry_date FROM lpn_items WHERE lpi_id = @p3",
                        t.Key, t.Value, faulty, sourceLpnItem)
            _db.Execute("UPDATE lpn_items SET lpi_qty = lpi_qty - @p0, lpi_modified_on = datetime('now', 'localtime') WHERE lpi_id IN (@p1, @p2)",
                        t.Value, t.Key, sourceLpnItem)
            _db.Execute("INSERT INTO material_swaps (msw_source, msw_target, msw_qty, msw_tob_id, msw_user) VALUES (@p0, @p1, @p2, @p3, @p4)",
                        sourceLpnItem, t.Key, t.Value, outboundTaskId, uName)
        Next
    End Sub

#End Region

#Region "Picking helpers"

    Private Const PickingLineSql As String =
        "SELECT tpl.*, tpk_current_line_id, lpi_id, lpi_qty, lpi_lot, lpi_serial, lpi_expiry_date, lpi_created_date, lpi_weight, lpn_code, loc_code, " &
        "mai_id, mai_sku, mai_description, mai_packaging, mai_uom_handling_id, mai_uom_packing_id, h.uom_code AS pr_code, h.uom_description AS pr_desc, " &
        "p.uom_code AS sc_code, p.uom_description AS sc_desc, " &
        "(SELECT COUNT(*) FROM picking_task_lines x WHERE x.tpl_pickingtask_id = tpl.tpl_pickingtask_id AND " &
        "(x.tpl_sequence < tpl.tpl_sequence OR (x.tpl_sequence = tpl.tpl_sequence AND x.tpl_id <= tpl.tpl_id))) AS row_num, " &
        "(SELECT COUNT(*) FROM picking_task_lines x WHERE x.tpl_pickingtask_id = tpl.tpl_pickingtask_id) AS row_count, " &
        "(SELECT IFNULL(SUM(tpl_qty_selected), 0) FROM picking_task_lines x WHERE x.tpl_pickingtask_id = tpl.tpl_pickingtask_id) AS task_selected, " &
        "(SELECT SUM(tpl_qty) FROM picking_task_lines x WHERE x.tpl_pickingtask_id = tpl.tpl_pickingtask_id) AS task_qty, " &
        "(SELECT COUNT(*) FROM picking_task_lines x WHERE x.tpl_pickingtask_id = tpl.tpl_pickingtask_id AND x.tpl_picked = 0 AND x.tpl_qty > 0) AS pending " &
        "FROM picking_task_lines tpl JOIN picking_tasks ON tpk_id = tpl.tpl_pickingtask_id JOIN lpn_items ON lpi_id = tpl.tpl_lpnitem_id " &
        "JOIN lpns ON lpn_id = lpi_lpn_id LEFT JOIN locations ON loc_id = lpn_location_id JOIN items ON mai_id = lpi_item_id " &
        "JOIN uoms h ON h.uom_id = mai_uom_handling_id LEFT JOIN uoms p ON p.uom_id = mai_uom_packing_id"

    Private Const PickingLinesVo1Sql As String =
        "SELECT tpl_id, tpl_sequence, lpn_code, mai_sku, mai_description, tpl_qty, tpl_qty_selected, loc_code FROM picking_task_lines " &
        "JOIN lpn_items ON lpi_id = tpl_lpnitem_id JOIN lpns ON lpn_id = lpi_lpn_id LEFT JOIN locations ON loc_id = lpn_location_id " &
        "JOIN items ON mai_id = lpi_item_id WHERE tpl_pickingtask_id = @p0"

    Private Const ItemUomsSql As String =
        "SELECT item_uoms.*, uom_code, uom_description FROM item_uoms JOIN uoms ON uom_id = itu_uom_id JOIN items ON mai_id = itu_item_id"

    Private Function PickingCursor(pickingTaskId As Long) As Long?
        Dim rows = _db.Query("SELECT tpk_current_line_id FROM picking_tasks WHERE tpk_id = @p0",
                             Function(r) If(r.IsDBNull(0), CType(Nothing, Long?), r.GetInt64(0)), pickingTaskId)
        If rows.Count = 0 Then Throw New Exception(NoPickingOrders)
        Return rows(0)
    End Function

    ''' <summary>The task's line after the given one by sequence (the first when Nothing), or Nothing.</summary>
    Private Function LineAfter(pickingTaskId As Long, lineId As Long?) As Long?
        Dim ids = _db.Query("SELECT n.tpl_id FROM picking_task_lines n LEFT JOIN picking_task_lines c ON c.tpl_id = @p1 " &
                            "WHERE n.tpl_pickingtask_id = @p0 AND (c.tpl_id IS NULL OR n.tpl_sequence > c.tpl_sequence " &
                            "OR (n.tpl_sequence = c.tpl_sequence AND n.tpl_id > c.tpl_id)) ORDER BY n.tpl_sequence, n.tpl_id LIMIT 1",
                            Function(r) r.GetInt64(0), pickingTaskId, If(lineId.HasValue, CObj(lineId.Value), Nothing))
        Return If(ids.Count = 0, CType(Nothing, Long?), ids(0))
    End Function

    Private Shared Function PickingLineVo2(r As IDataRecord) As VobPickingTasklinesVo2SDO
        Dim selected As Decimal = Store.Dec(r, "task_selected").Value, total As Decimal = Store.Dec(r, "task_qty").GetValueOrDefault()
        Return New VobPickingTasklinesVo2SDO With {
            .TplId = Store.Lng(r, "tpl_id"), .TplPickingtaskId = Store.Lng(r, "tpl_pickingtask_id"), .TplLpnitemId = Store.Lng(r, "tpl_lpnitem_id"),
            .TpkCurrentlineId = Store.Lng(r, "tpk_current_line_id"), .TplQty = Store.Dec(r, "tpl_qty"), .TplQtySelected = Store.Dec(r, "tpl_qty_selected"),
            .QtyRemaining = Store.Dec(r, "lpi_qty"), .LpiId = Store.Lng(r, "lpi_id"), .LpnCode = Store.Str(r, "lpn_code"),
            .LpnLocation = Store.Str(r, "loc_code"), .MaiId = Store.Lng(r, "mai_id"), .MaiSku = Store.Str(r, "mai_sku"),
            .MaiDescription = Store.Str(r, "mai_description"), .MaiPackaging = Store.Dec(r, "mai_packaging"),
            .MaiUomPrId = Store.Lng(r, "mai_uom_handling_id"), .MaiUomScId = Store.Lng(r, "mai_uom_packing_id"),
            .UomPrCode = Store.Str(r, "pr_code"), .UomPrDescription = Store.Str(r, "pr_desc"),
            .UomScCode = Store.Str(r, "sc_code"), .UomScDescription = Store.Str(r, "sc_desc"),
            .LpiLot = Store.Str(r, "lpi_lot"), .LpiSerial = Store.Str(r, "lpi_serial"),
            .LpiExpiryDate = StoreDate(r, "lpi_expiry_date"), .LpiCreatedDate = StoreDate(r, "lpi_created_date"), .LpiWeight = Store.Dec(r, "lpi_weight"),
            .RowNum = Store.Lng(r, "row_num"), .RowCount = Store.Lng(r, "row_count"), .CurrentTaskQtyea = selected, .TaskQtyea = total,
            .TaskComplete = If(Store.Lng(r, "pending") = 0, 1D, If(total = 0, 0D, Math.Round(selected / total, 4)))}
    End Function

    Private Shared Function PickingLineVo1(r As IDataRecord) As VobPickingTasklinesVo1SDO
        Return New VobPickingTasklinesVo1SDO With {
            .TplId = Store.Lng(r, "tpl_id"), .TplSequence = Store.Lng(r, "tpl_sequence"), .LpnCode = Store.Str(r, "lpn_code"),
            .MaiSku = Store.Str(r, "mai_sku"), .MaiDescription = Store.Str(r, "mai_description"), .TplQty = Store.Dec(r, "tpl_qty"),
            .TplQtySelected = Store.Dec(r, "tpl_qty_selected"), .TplLocation = Store.Str(r, "loc_code")}
    End Function

    Private Shared Function ItemUom(r As IDataRecord) As TmtItemUomsSDO
        Return New TmtItemUomsSDO With {
            .ItuId = Store.Lng(r, "itu_id"), .ItuItemId = Store.Lng(r, "itu_item_id"), .ItuUomId = Store.Lng(r, "itu_uom_id"),
            .ItuEachValue = Store.Dec(r, "itu_each_value"), .ItuEanCode = Store.Str(r, "itu_ean_code"), .UomCode = Store.Str(r, "uom_code"),
            .UomDescription = Store.Str(r, "uom_description"), .UomDefault = Store.Str(r, "itu_default")}
    End Function

    Private Shared Function StoreDate(r As IDataRecord, name As String) As Date?
        Dim s As String = Store.Str(r, name)
        If String.IsNullOrEmpty(s) Then Return Nothing
        Return Date.ParseExact(s, "yyyy-MM-dd", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>A grid cell: empty for NULL, numbers without trailing zeros in invariant culture.</summary>
    Private Shared Function Cell(v As Object) As String
        If v Is Nothing OrElse IsDBNull(v) Then Return ""
        If TypeOf v Is Decimal OrElse TypeOf v Is Double Then Return Convert.ToDecimal(v).ToString("0.####", CultureInfo.InvariantCulture)
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>"id,qty;id,qty" into pairs; a malformed pair is an unknown label.</summary>
    Private Shared Function ParsePairs(data As String) As List(Of KeyValuePair(Of Long, Decimal))
        Dim pairs As New List(Of KeyValuePair(Of Long, Decimal))
        For Each part As String In If(data, "").Split(";"c).Where(Function(s) s.Trim() <> "")
            Dim f = part.Split(","c)
            Dim id As Long, qty As Decimal
            If f.Length <> 2 OrElse Not Long.TryParse(f(0).Trim(), id) OrElse
               Not Decimal.TryParse(f(1).Trim(), NumberStyles.Number, CultureInfo.InvariantCulture, qty) Then Throw New Exception(LpnUnknown)
            pairs.Add(New KeyValuePair(Of Long, Decimal)(id, qty))
        Next
        Return pairs
    End Function

    ''' <summary>Target LPN items of a swap: same item, owner and depot, each quantity positive and within its stock.</summary>
    Private Function CheckTargets(targetData As String, ownerId As Long, depotId As Long, itemId As Long) As List(Of KeyValuePair(Of Long, Decimal))
        Dim targets = ParsePairs(targetData)
        If targets.Count = 0 Then Throw New Exception(LpnUnknown)
        For Each t In targets
            Dim stock = _db.Query("SELECT lpi_qty FROM lpn_items JOIN lpns ON lpn_id = lpi_lpn_id WHERE lpi_id = @p0 AND lpi_item_id = @p1 " &
                                  "AND lpn_owner_id = @p2 AND lpn_depot_id = @p3", Function(r) r.GetDecimal(0), t.Key, itemId, ownerId, depotId)
            If stock.Count = 0 Then Throw New Exception(LpnUnknown)
            If t.Value <= 0 OrElse t.Value > stock(0) Then Throw New Exception(QtyOverTotal)
        Next
        Return targets
    End Function

    ''' <summary>
    ''' Stock of a SKU as "[0] total, [1] titles, [2..] rows" with the hidden LpnItemId; extra is a
    ''' filter on @p3. pBusinessRules "Y" keeps to rack positions ('U').
    ''' </summary>
    Private Function StockGrid(extra As String, ownerId As Long, depotId As Long, sku As String, text As String, rules As String, skip As Long, take As Long,
                               Optional withReserve As Boolean = False) As String()
        Dim columns As String = If(withReserve, "lpn_code, lpi_qty, lpi_qty_booked, IFNULL(loc_code, '')", "lpn_code, IFNULL(loc_code, ''), lpi_qty")
        Dim rows = _db.Query("SELECT lpi_id, " & columns & ", IFNULL(lpi_lot, ''), IFNULL(lpi_expiry_date, ''), IFNULL(qst_name, '') " &
                             "FROM lpn_items JOIN lpns ON lpn_id = lpi_lpn_id JOIN items ON mai_id = lpi_item_id " &
                             "LEFT JOIN locations ON loc_id = lpn_location_id LEFT JOIN quality_states ON qst_id = lpi_qa_state_id " &
                             "WHERE lpn_owner_id = @p0 AND lpn_depot_id = @p1 AND mai_sku = @p2 AND lpi_qty > 0 AND lpn_state_id <> 3 " &
                             "AND (@p4 <> 'Y' OR loc_type = 'U')" & extra & " ORDER BY lpi_expiry_date, lpi_id",
                             Function(r) Enumerable.Range(0, r.FieldCount).Select(Function(i) Cell(r(i))).ToArray(),
                             ownerId, depotId, sku, text, If(rules, "N"))
        Dim result As New List(Of String) From {rows.Count.ToString(),
            If(withReserve, "No.|LpnItemId|LPN|Unidades|Reserva|Ubicacion|Lote|Vencimiento|Estado", "No.|LpnItemId|LPN|Ubicacion|Unidades|Lote|Vencimiento|Estado")}
        Dim n As Long = Math.Max(skip, 1) - 1
        For Each row In rows.Skip(CInt(n)).Take(CInt(If(take > 0, take, Integer.MaxValue)))
            n += 1
            result.Add(n & "|" & String.Join("|", row))
        Next
        Return result.ToArray()
    End Function

#End Region
End Class
