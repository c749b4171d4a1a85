' Stand-in for the back-end SOAP service DalvodexAMService: inventory area (count tasks WC with their
' location lines and counts, recounts WR, cycle counts CC, replenishment RP).
Imports System.Data
Imports System.Globalization
Imports DalvoDex.BrireRa

Partial Public Class Operations

    ' The 22 headers of the line string ("name,width"); 0-2 are hidden by the client, width 0 hides a column.
    Private Const InvLineHeaders As String =
        "LpnId,0^ItemId,0^QaStateId,0^Sku,60^Descripcion,120^Cantidad,50^UomHandlingId,0^Und,40^UomInboundId,0^" &
        "UndEntrada,50^FactorEntrada,0^UomPackingId,0^Empaque,50^Embalaje,0^LPN,70^Lote,50^Fabricacion,70^" &
        "Vencimiento,70^Serial,70^Peso,40^Estado,60^LpiId,0"

    ' Units as the client reads them: handling unit, inbound unit (the packing unit when the item has one,
    ' counted in handling units by mai_packaging), packing unit.
    Private Const InvUomColumns As String =
        "h.uom_id AS uh_id, h.uom_description AS uh_desc, COALESCE(p.uom_id, h.uom_id) AS ui_id, " &
        "COALESCE(p.uom_description, h.uom_description) AS ui_desc, CASE WHEN p.uom_id IS NULL THEN 1 ELSE mai_packaging END AS ui_each, " &
        "COALESCE(p.uom_id, h.uom_id) AS up_id, COALESCE(p.uom_description, h.uom_description) AS up_desc, mai_packaging"
    Private Const InvUomJoins As String =
        " JOIN uoms h ON h.uom_id = mai_uom_handling_id LEFT JOIN uoms p ON p.uom_id = mai_uom_packing_id"

#Region "Count tasks (WC)"

    Public Function invtask_currentline(inventotyTaskId As Long, uName As String) As String
        Dim lines As List(Of Long) = InvTaskLines(inventotyTaskId, uName)
        If lines.Count = 0 Then Return Nothing
        Dim current As List(Of Long) = _db.Query("SELECT itc_line_id FROM inventory_task_cursors WHERE itc_inv_task_id = @p0 AND itc_user_name = @p1",
                                                 Function(r) r.GetInt64(0), inventotyTaskId, uName)
        Return MoveToLine(inventotyTaskId, uName, If(current.Count > 0 AndAlso lines.Contains(current(0)), current(0), lines(0)))
    End Function

    Public Function invtask_nextline(inventotyTaskId As Long, uName As String) As String
        Return StepLine(inventotyTaskId, uName, 1)
    End Function

    Public Function invtask_previousline(inventotyTaskId As Long, uName As String) As String
        Return StepLine(inventotyTaskId, uName, -1)
    End Function

    ''' <summary>Puts the user on a line of the task (one the task does not have is refused).</summary>
    Public Function invtask_setcurrentline(inventotyTaskId As Long, LineId As Long, uName As String) As String
        If Not InvTaskLines(inventotyTaskId, uName).Contains(LineId) Then Throw New Exception(NoInventory)
        Return MoveToLine(inventotyTaskId, uName, LineId)
    End Function

    Public Sub setInventoryTaskLineEmpty(intlId As Long, empty As String, uName As String)
        FindUserId(uName)
        If empty <> "Y" AndAlso empty <> "N" Then Throw New Exception(InventoryClosed)
        Dim task As List(Of Long) = _db.Query("SELECT intl_inv_task_id FROM inventory_task_lines WHERE intl_id = @p0", Function(r) r.GetInt64(0), intlId)
        If task.Count = 0 Then Throw New Exception(NoInventory)
        OpenInventoryTask(task(0))
        _db.Execute("UPDATE inventory_task_lines SET intl_empty = @p0, intl_modified_by = @p1 WHERE intl_id = @p2", empty, uName, intlId)
    End Sub

    ''' <summary>
    ''' Saves a count of the task (taskId is the WC row of tasks; its tsk_ref_id is the inventory task) at a location
    ''' of the depot. lpnId 0 = no LPN; lpiId 0 = stock the location was not expected to hold.
    ''' </summary>
    Public Sub createInventoryCount2(ownerId As Long, depotId As Long, taskId As Long, locationType As String, locationId As Long, lpnId As Long, lpiId As Long, itemId As Long, qty As Decimal, lot As String, createdDate As String, expDate As String, wheigh As Decimal, serialNumbers As String, qualityStateId As Long, fields As String, uName As String)
        FindUserId(uName)
        Dim tasks = _db.Query("SELECT tsk_ref_id, tsk_state FROM tasks WHERE tsk_id = @p0 AND tsk_task_type = 'WC' AND tsk_owner_id = @p1 AND tsk_depot_id = @p2",
                              AddressOf Record, taskId, ownerId, depotId)
        If tasks.Count = 0 OrElse tasks(0)("tsk_ref_id") Is Nothing Then Throw New Exception(NoInventory)
        If CStr(tasks(0)("tsk_state")) = "Completada" Then Throw New Exception(InventoryClosed)
        Dim invTaskId As Long = CLng(tasks(0)("tsk_ref_id"))
        OpenInventoryTask(invTaskId)
        If _db.Query("SELECT 1 FROM locations WHERE loc_id = @p0 AND loc_depot_id = @p1 AND loc_type = @p2", Function(r) 1, locationId, depotId, locationType).Count = 0 Then
            Throw New Exception(LocationUnknown)
        End If
        If _db.Query("SELECT 1 FROM items WHERE mai_id = @p0 AND mai_owner_id = @p1", Function(r) 1, itemId, ownerId).Count = 0 Then Throw New Exception(ProductUnknown)
        If lpnId <> 0 AndAlso _db.Query("SELECT 1 FROM lpns WHERE lpn_id = @p0 AND lpn_owner_id = @p1 AND lpn_depot_id = @p2", Function(r) 1, lpnId, ownerId, depotId).Count = 0 Then
            Throw New Exception(LpnUnknown)
        End If
        If lpiId <> 0 AndAlso _db.Query("SELECT 1 FROM lpn_items WHERE lpi_id = @p0 AND lpi_lpn_id = @p1 AND lpi_item_id = @p2", Function(r) 1, lpiId, lpnId, itemId).Count = 0 Then
            Throw New Exception(LpnUnknown)
        End If
        _db.Execute("INSERT INTO inventory_counts (invc_inv_task_id, invc_task_id, invc_location_type, invc_location_id, invc_lpn_id, invc_lpi_id, " &
                    "invc_item_id, invc_qty, invc_lot, invc_created_date, invc_expiry_date, invc_weight, invc_serial, invc_qa_state_id, invc_fields, invc_created_by) " &
                    "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15)",
                    invTaskId, taskId, locationType, locationId, If(lpnId = 0, Nothing, CObj(lpnId)), lpiId, itemId, qty, NullIfBlank(lot), NullIfBlank(createdDate),
                    NullIfBlank(expDate), If(wheigh = 0, Nothing, CObj(wheigh)), NullIfBlank(serialNumbers), If(qualityStateId = 0, Nothing, CObj(qualityStateId)), NullIfBlank(fields), uName)
    End Sub

    Public Sub deleteInventoryCount(invcId As Long, uName As String)
        FindUserId(uName)
        Dim task As List(Of Long) = _db.Query("SELECT invc_inv_task_id FROM inventory_counts WHERE invc_id = @p0", Function(r) r.GetInt64(0), invcId)
        If task.Count = 0 Then Throw New Exception(InventoryClosed)
        OpenInventoryTask(task(0))
        _db.Execute("DELETE FROM inventory_counts WHERE invc_id = @p0", invcId)
    End Sub

    ''' <summary>The locations of an inventory task with the quantity counted there; p_empty 'Y' = only those marked empty.</summary>
    Public Function findVinInventoryTasklinesVo3CriteriaVo1(findCriteria As FindCriteria, p_inv_task_id As Long, p_empty As String, findControl As FindControl) As VinInventoryTasklinesVo3SDO()
        Return Page("SELECT intl_id, intl_inv_task_id, intl_location_id, loc_code, intl_empty, " &
                    "(SELECT COALESCE(SUM(invc_qty), 0) FROM inventory_counts WHERE invc_inv_task_id = intl_inv_task_id AND invc_location_id = intl_location_id) AS qty " &
                    "FROM inventory_task_lines JOIN locations ON loc_id = intl_location_id " &
                    "WHERE intl_inv_task_id = @p0 AND (IFNULL(@p1, '') <> 'Y' OR intl_empty = 'Y') ORDER BY intl_sequence, intl_id", findCriteria,
                    Function(r) New VinInventoryTasklinesVo3SDO With {
                        .IntlId = Store.Lng(r, "intl_id"), .InvtTaskId = Store.Lng(r, "intl_inv_task_id"), .IntlLocationId = Store.Lng(r, "intl_location_id"),
                        .LocationCode = Store.Str(r, "loc_code"), .QtyCount = Store.Dec(r, "qty"), .Empty = Store.Str(r, "intl_empty")},
                    p_inv_task_id, p_empty)
    End Function

    ''' <summary>The counts of an inventory task whose SKU, description, lot, serial or LPN code contains pCriteria.</summary>
    Public Function findVinInventoryCountsVo2ByTextCriteria1(findCriteria As FindCriteria, pInvTaskId As Long, pCriteria As String, findControl As FindControl) As VinInventoryCountsVo2SDO()
        Return Page(CountsSql & " ORDER BY invc_id", findCriteria, AddressOf CountVo2, pInvTaskId, If(pCriteria, "").Trim(), Nothing)
    End Function

    ''' <summary>The same, at one location (its id as text).</summary>
    Public Function findVinInventoryCountsVo2ByTextCriteria2(findCriteria As FindCriteria, pInvTaskId As Long, pCriteria As String, pInvLocationId As String, findControl As FindControl) As VinInventoryCountsVo2SDO()
        Dim locationId As Long
        If Not Long.TryParse(pInvLocationId, NumberStyles.Integer, CultureInfo.InvariantCulture, locationId) Then Throw New Exception(LocationUnknown)
        Return Page(CountsSql & " ORDER BY invc_id", findCriteria, AddressOf CountVo2, pInvTaskId, If(pCriteria, "").Trim(), locationId)
    End Function

    Private Const CountsSql As String =
        "SELECT c.*, mai_sku, mai_description, qst_name FROM inventory_counts c JOIN items ON mai_id = invc_item_id " &
        "LEFT JOIN lpns ON lpn_id = invc_lpn_id LEFT JOIN quality_states ON qst_id = invc_qa_state_id " &
        "WHERE invc_inv_task_id = @p0 AND (@p2 IS NULL OR invc_location_id = @p2) AND (@p1 = '' OR mai_sku LIKE '%' || @p1 || '%' " &
        "OR mai_description LIKE '%' || @p1 || '%' OR invc_lot LIKE '%' || @p1 || '%' OR invc_serial LIKE '%' || @p1 || '%' OR lpn_code LIKE '%' || @p1 || '%')"

    Private Shared Function CountVo2(r As IDataRecord) As VinInventoryCountsVo2SDO
        Return New VinInventoryCountsVo2SDO With {
            .InvcId = Store.Lng(r, "invc_id"), .InvcLpnId = Store.Lng(r, "invc_lpn_id"), .InvcQty = Store.Dec(r, "invc_qty"),
            .MaiSku = Store.Str(r, "mai_sku"), .MaiDescription = Store.Str(r, "mai_description"), .InvcItemLot = Store.Str(r, "invc_lot"),
            .InvcItemCreatedDate = Store.Str(r, "invc_created_date"), .InvcItemExpiryDate = Store.Str(r, "invc_expiry_date"),
            .InvcItemSerial = Store.Str(r, "invc_serial"), .InvcItemWeight = Store.Dec(r, "invc_weight"), .InvcItemQaStateName = Store.Str(r, "qst_name")}
    End Function

#End Region

#Region "Recount (WR) and cycle count (CC)"

    Public Function findVinInventoryTaskRcVo1ByTaskCriteria(findCriteria As FindCriteria, pTaskId As Long, findControl As FindControl) As VinInventoryTaskRcVo1SDO()
        Return Page("SELECT itrc_id, itrc_qty_counted, tsk_state, tsk_priority, " & StockLineColumns & " FROM inventory_task_recounts " &
                    "JOIN tasks ON tsk_id = itrc_task_id" & StockLineJoins("itrc_lpi_id") & " WHERE itrc_task_id = @p0", findCriteria,
                    Function(r) New VinInventoryTaskRcVo1SDO With {
                        .ItrcId = Store.Lng(r, "itrc_id"), .TskState = Store.Str(r, "tsk_state"), .TskPriority = Store.Lng(r, "tsk_priority"),
                        .ItrcLocationType = Store.Str(r, "loc_type"), .ItrcLocation = Store.Str(r, "loc_code"), .ItrcLpnCode = Store.Str(r, "lpn_code"),
                        .ItrcItemSku = Store.Str(r, "mai_sku"), .ItrcItemDescription = Store.Str(r, "mai_description"), .ItrcItemLot = Store.Str(r, "lpi_lot"),
                        .ItrcItemCreatedDate = Day(r, "lpi_created_date"), .ItrcItemExpiryDate = Day(r, "lpi_expiry_date"),
                        .ItrcItemSerial = Store.Str(r, "lpi_serial"), .ItrcItemWeight = Store.Dec(r, "lpi_weight"),
                        .ItrcItemQaStateId = Store.Lng(r, "lpi_qa_state_id"), .ItrcItemQaStateName = Store.Str(r, "qst_name"),
                        .ItrcQty = Store.Dec(r, "itrc_qty_counted"), .ItrcUomId = Store.Lng(r, "uh_id"), .ItrcUomDescription = Store.Str(r, "uh_desc"),
                        .UomInboundId = Store.Lng(r, "ui_id"), .UomInboundDescription = Store.Str(r, "ui_desc"), .UomInboundEachValue = Store.Dec(r, "ui_each"),
                        .UomPackingId = Store.Lng(r, "up_id"), .UomPackingDescription = Store.Str(r, "up_desc"), .UomPackingEachValue = Store.Dec(r, "mai_packaging")},
                    pTaskId)
    End Function

    ''' <summary>Records the recounted quantity (handling units) and completes the WR task.</summary>
    Public Sub completeInvTaskRc(inventotyTaskRcId As Long, qty As Decimal, uName As String)
        CompleteCount("inventory_task_recounts", "itrc", inventotyTaskRcId, qty, uName)
    End Sub

    Public Function findVinCycleCountingTasksVo2ByTaskCriteria(findCriteria As FindCriteria, pTaskId As Long, findControl As FindControl) As VinCycleCountingTasksVo2SDO()
        Return Page("SELECT cyct_id, cyct_task_id, cyct_qty_counted, " & StockLineColumns & " FROM cycle_counting_tasks" & StockLineJoins("cyct_lpi_id") &
                    " WHERE cyct_task_id = @p0", findCriteria,
                    Function(r) New VinCycleCountingTasksVo2SDO With {
                        .CyctId = Store.Lng(r, "cyct_id"), .CyctCycleCountingId = Store.Lng(r, "cyct_id"), .CyctTaskId = Store.Lng(r, "cyct_task_id"),
                        .CyctLpnCode = Store.Str(r, "lpn_code"), .CyctLocation = Store.Str(r, "loc_code"), .CyctItemSku = Store.Str(r, "mai_sku"),
                        .CyctItemDescription = Store.Str(r, "mai_description"), .CyctItemLot = Store.Str(r, "lpi_lot"),
                        .CyctItemCreatedDate = Day(r, "lpi_created_date"), .CyctItemExpiryDate = Day(r, "lpi_expiry_date"),
                        .CyctItemSerial = Store.Str(r, "lpi_serial"), .CyctItemQaStateName = Store.Str(r, "qst_name"),
                        .CyctQtyCount = Store.Dec(r, "cyct_qty_counted"), .CyctUomDescription = Store.Str(r, "uh_desc")},
                    pTaskId)
    End Function

    Public Sub completeCycleCountingTask(cyctId As Long, qty As Decimal, uName As String)
        CompleteCount("cycle_counting_tasks", "cyct", cyctId, qty, uName)
    End Sub

    ''' <summary>A pending recount or cycle count gets its quantity, and its task is completed.</summary>
    Private Sub CompleteCount(table As String, prefix As String, id As Long, qty As Decimal, uName As String)
        FindUserId(uName)
        If qty < 0 Then Throw New Exception(TaskIncomplete)
        Dim tasks As List(Of Long) = _db.Query("SELECT " & prefix & "_task_id FROM " & table & " WHERE " & prefix & "_id = @p0 AND " & prefix & "_state = 'P'",
                                               Function(r) r.GetInt64(0), id)
        If tasks.Count = 0 Then Throw New Exception(InventoryClosed)
        _db.Execute("UPDATE " & table & " SET " & prefix & "_qty_counted = @p0, " & prefix & "_state = 'C', " & prefix & "_counted_by = @p1, " &
                    prefix & "_counted_on = @p2 WHERE " & prefix & "_id = @p3", qty, uName, Stamp(Date.Now), id)
        _db.Execute("UPDATE tasks SET tsk_state = 'Completada', tsk_completed_date = @p0 WHERE tsk_id = @p1", Stamp(Date.Now), tasks(0))
    End Sub

#End Region

#Region "Replenishment (RP)"

    Public Function findVinReplenishTasksVo1Criteria(findCriteria As FindCriteria, pTrpId As Long, pOwnerId As Long, pDepotId As Long, findControl As FindControl) As VinReplenishTasksVo1SDO()
        Return Page("SELECT t.*, lpns.lpn_code, locations.loc_code, d.lpn_code AS dst_code, dl.loc_code AS dst_loc, h.uom_code AS uh_code, p.uom_code AS up_code, " &
                    "mai_sku, mai_description, mai_packaging, lpi_lot, lpi_created_date, lpi_expiry_date, lpi_serial " &
                    "FROM replenish_tasks t" & StockLineJoins("trp_lpi_src_id") & " JOIN lpns d ON d.lpn_id = trp_lpn_dst_id " &
                    "LEFT JOIN locations dl ON dl.loc_id = d.lpn_location_id WHERE trp_id = @p0 AND trp_owner_id = @p1 AND trp_depot_id = @p2",
                    findCriteria,
                    Function(r) New VinReplenishTasksVo1SDO With {
                        .TrpId = Store.Lng(r, "trp_id"), .TrpOwnerId = Store.Lng(r, "trp_owner_id"), .TrpDepotId = Store.Lng(r, "trp_depot_id"),
                        .MaiSku = Store.Str(r, "mai_sku"), .MaiDescription = Store.Str(r, "mai_description"), .LpiLot = Store.Str(r, "lpi_lot"),
                        .LpiCreatedDate = Day(r, "lpi_created_date"), .LpiExpiryDate = Day(r, "lpi_expiry_date"), .LpiSerial = Store.Str(r, "lpi_serial"),
                        .LpnSrcCode = Store.Str(r, "lpn_code"), .TrpLpnLocationSrcDesc = Store.Str(r, "loc_code"),
                        .LpnDstCode = Store.Str(r, "dst_code"), .TrpLpnLocationDstDesc = Store.Str(r, "dst_loc"),
                        .TrpQtyRequest = Store.Dec(r, "trp_qty_request"), .TrpQtyConfirmed = Store.Dec(r, "trp_qty_confirmed"),
                        .MaiPackaging = Store.Dec(r, "mai_packaging"), .UomHandlingCode = Store.Str(r, "uh_code"), .UomPackingCode = Store.Str(r, "up_code")},
                    pTrpId, pOwnerId, pDepotId)
    End Function

    ''' <summary>
    ''' Moves qty (handling units; more than zero, at most what the source LPN item holds) into the destination LPN, on
    ''' its line of the same item and lot or a new one, and completes the RP task.
    ''' </summary>
    Public Sub completeReplenishTask(pTrpId As Long, qty As Decimal, uName As String)
        FindUserId(uName)
        Dim rows = _db.Query("SELECT t.*, s.* FROM replenish_tasks t JOIN lpn_items s ON s.lpi_id = trp_lpi_src_id WHERE trp_id = @p0 AND trp_state = 'P'",
                             AddressOf Record, pTrpId)
        If rows.Count = 0 Then Throw New Exception("Tarea " & pTrpId & " no disponible")
        Dim t As Dictionary(Of String, Object) = rows(0)
        If qty <= 0 Then Throw New Exception(TaskIncomplete)
        If qty > Convert.ToDecimal(t("lpi_qty"), CultureInfo.InvariantCulture) Then Throw New Exception(QtyOverTotal)
        _db.Execute("UPDATE lpn_items SET lpi_qty = lpi_qty - @p0, lpi_modified_on = @p1 WHERE lpi_id = @p2", qty, Stamp(Date.Now), t("lpi_id"))
        If _db.Execute("UPDATE lpn_items SET lpi_qty = lpi_qty + @p0, lpi_modified_on = @p1 WHERE lpi_lpn_id = @p2 AND lpi_item_id = @p3 AND lpi_lot IS @p4",
                       qty, Stamp(Date.Now), t("trp_lpn_dst_id"), t("lpi_item_id"), t("lpi_lot")) = 0 Then
            _db.Execute("INSERT INTO lpn_items (lpi_lpn_id, lpi_item_id, lpi_qty, lpi_qa_state_id, lpi_lot, lpi_created_date, lpi_expiry_date) " &
                        "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", t("trp_lpn_dst_id"), t("lpi_item_id"), qty, t("lpi_qa_state_id"),
                        t("lpi_lot"), t("lpi_created_date"), t("lpi_expiry_date"))
        End If
        _db.Execute("UPDATE replenish_tasks SET trp_qty_confirmed = @p0, trp_state = 'C', trp_confirmed_by = @p1, trp_confirmed_on = @p2 WHERE trp_id = @p3",
                    qty, uName, Stamp(Date.Now), pTrpId)
        _db.Execute("UPDATE tasks SET tsk_state = 'Completada', tsk_completed_date = @p0 WHERE tsk_task_type = 'RP' AND tsk_order_id = @p1", Stamp(Date.Now), pTrpId)
    End Sub

#End Region

#Region "Inventory helpers"

    ' An LPN item with its LPN, location, item, quality state and units (joined on the given lpi id column).
    Private Const StockLineColumns As String =
        "lpi_id, lpi_qty, lpi_lot, lpi_created_date, lpi_expiry_date, lpi_serial, lpi_weight, lpi_qa_state_id, lpn_code, loc_type, loc_code, " &
        "mai_sku, mai_description, qst_name, " & InvUomColumns

    Private Shared Function StockLineJoins(lpiColumn As String) As String
        Return " JOIN lpn_items ON lpi_id = " & lpiColumn & " JOIN lpns ON lpns.lpn_id = lpi_lpn_id LEFT JOIN locations ON locations.loc_id = lpns.lpn_location_id " &
               "JOIN items ON mai_id = lpi_item_id LEFT JOIN quality_states ON qst_id = lpi_qa_state_id" & InvUomJoins
    End Function

    ''' <summary>The line ids of an open inventory task in order, for a known user.</summary>
    Private Function InvTaskLines(invTaskId As Long, uName As String) As List(Of Long)
        FindUserId(uName)
        OpenInventoryTask(invTaskId)
        Return _db.Query("SELECT intl_id FROM inventory_task_lines WHERE intl_inv_task_id = @p0 ORDER BY intl_sequence, intl_id",
                         Function(r) r.GetInt64(0), invTaskId)
    End Function

    Private Sub OpenInventoryTask(invTaskId As Long)
        Dim states As List(Of String) = _db.Query("SELECT int_state FROM inventory_tasks WHERE int_id = @p0", Function(r) r.GetString(0), invTaskId)
        If states.Count = 0 Then Throw New Exception(NoInventory)
        If states(0) <> "A" Then Throw New Exception(InventoryClosed)
    End Sub

    Private Function StepLine(invTaskId As Long, uName As String, delta As Integer) As String
        Dim lines As List(Of Long) = InvTaskLines(invTaskId, uName)
        If lines.Count = 0 Then Return Nothing
        Dim current As List(Of Long) = _db.Query("SELECT itc_line_id FROM inventory_task_cursors WHERE itc_inv_task_id = @p0 AND itc_user_name = @p1",
                                                 Function(r) r.GetInt64(0), invTaskId, uName)
        Dim index As Integer = If(current.Count > 0, lines.IndexOf(current(0)), 0)
        Return MoveToLine(invTaskId, uName, lines(Math.Min(Math.Max(index + delta, 0), lines.Count - 1)))
    End Function

    ''' <summary>
    ''' Stores the user's line and returns it as the client's line string: "lineId;locationId;location;position;count;
    ''' emptyFlag;headers;records". Records are the LPN items at the location (Cantidad = quantity counted for them in
    ''' this task, blank until counted), then the counts of stock not expected there, summed by LPN, item, lot and state.
    ''' </summary>
    Private Function MoveToLine(invTaskId As Long, uName As String, lineId As Long) As String
        _db.Execute("INSERT OR REPLACE INTO inventory_task_cursors (itc_inv_task_id, itc_user_name, itc_line_id) VALUES (@p0, @p1, @p2)", invTaskId, uName, lineId)
        Dim line = _db.Query("SELECT intl_id, intl_location_id, loc_code, intl_empty, int_owner_id, int_depot_id, " &
                             "(SELECT COUNT(*) FROM inventory_task_lines b WHERE b.intl_inv_task_id = a.intl_inv_task_id AND " &
                             "(b.intl_sequence < a.intl_sequence OR (b.intl_sequence = a.intl_sequence AND b.intl_id <= a.intl_id))) AS pos, " &
                             "(SELECT COUNT(*) FROM inventory_task_lines b WHERE b.intl_inv_task_id = a.intl_inv_task_id) AS total " &
                             "FROM inventory_task_lines a JOIN locations ON loc_id = intl_location_id JOIN inventory_tasks ON int_id = intl_inv_task_id " &
                             "WHERE intl_id = @p0", AddressOf Record, lineId)(0)
        Dim records As List(Of String) = _db.Query(
            "SELECT lpn_id, lpi_item_id, lpi_qa_state_id, mai_sku, mai_description, " &
            "(SELECT SUM(invc_qty) FROM inventory_counts WHERE invc_inv_task_id = @p0 AND invc_lpi_id = lpi_id) AS qty, " & InvUomColumns & ", " &
            "lpn_code, lpi_lot, lpi_created_date AS cdate, lpi_expiry_date AS edate, lpi_serial, lpi_weight, qst_name, lpi_id, 0 AS k " &
            "FROM lpn_items JOIN lpns ON lpn_id = lpi_lpn_id JOIN items ON mai_id = lpi_item_id" & InvUomJoins &
            " LEFT JOIN quality_states ON qst_id = lpi_qa_state_id " &
            "WHERE lpn_location_id = @p1 AND lpn_owner_id = @p2 AND lpn_depot_id = @p3 AND lpi_qty <> 0 " &
            "UNION ALL SELECT COALESCE(invc_lpn_id, 0), invc_item_id, invc_qa_state_id, mai_sku, mai_description, SUM(invc_qty), " & InvUomColumns & ", " &
            "lpn_code, invc_lot, invc_created_date, invc_expiry_date, GROUP_CONCAT(invc_serial), SUM(invc_weight), qst_name, 0, MIN(invc_id) " &
            "FROM inventory_counts JOIN items ON mai_id = invc_item_id" & InvUomJoins &
            " LEFT JOIN lpns ON lpn_id = invc_lpn_id LEFT JOIN quality_states ON qst_id = invc_qa_state_id " &
            "WHERE invc_inv_task_id = @p0 AND invc_location_id = @p1 AND invc_lpi_id = 0 " &
            "GROUP BY invc_lpn_id, invc_item_id, invc_lot, invc_qa_state_id ORDER BY k, lpi_id",
            AddressOf InvRecord, invTaskId, line("intl_location_id"), line("int_owner_id"), line("int_depot_id"))
        Return String.Join(";", {Text(line("intl_id")), Text(line("intl_location_id")), Text(line("loc_code")), Text(line("pos")), Text(line("total")),
                                 Text(line("intl_empty")), InvLineHeaders, String.Join("|", records)})
    End Function

    ''' <summary>One record of the line string: its first 22 columns '^'-joined, yyyy-MM-dd dates as dd/MM/yyyy.</summary>
    Private Shared Function InvRecord(r As IDataRecord) As String
        Dim cells As New List(Of String)
        For i As Integer = 0 To 21
            Dim v As String = If(r.IsDBNull(i), "", Convert.ToString(r.GetValue(i), CultureInfo.InvariantCulture))
            Dim d As Date
            If (i = 16 OrElse i = 17) AndAlso Date.TryParseExact(v, "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then v = DayText(d)
            cells.Add(v)
        Next
        Return String.Join("^", cells)
    End Function

    Private Shared Function Text(v As Object) As String
        Return If(v Is Nothing, "", Convert.ToString(v, CultureInfo.InvariantCulture))
    End Function

    Private Shared Function NullIfBlank(v As String) As Object
        Return If(String.IsNullOrEmpty(v), Nothing, v)
    End Function

#End Region
End Class
