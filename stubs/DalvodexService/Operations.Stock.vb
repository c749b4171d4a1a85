' Stand-in for the back-end SOAP service DalvodexAMService: stock area (LPN and stock finders, LPN
' interface and labels, putaway tasks, relocations and transfers).
Imports System.Data
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports DalvoDex.BrireRa

Partial Public Class Operations

    ' Rows of an LPN as findTinLpnByCodeVOCriteria lists them; "Und" is the quantity.
    Private Const LpnItemsSql As String =
        "SELECT lpi_id AS ""No."", mai_sku AS ""Sku"", mai_description AS ""Descripcion"", lpi_qty AS ""Und"", " &
        "uom_description AS ""Unidad"", lpi_lot AS ""Lote"", lpi_expiry_date AS ""Vence"", lpi_serial AS ""Serial"", " &
        "qst_name AS ""Estado"", lpi_id AS ""LPI_ID"" " &
        "FROM lpn_items JOIN items ON mai_id = lpi_item_id JOIN uoms ON uom_id = mai_uom_handling_id " &
        "LEFT JOIN quality_states ON qst_id = lpi_qa_state_id WHERE lpi_lpn_id = @p0 AND lpi_qty > 0"

    ' Items a scanned code names: SKU, second SKU or EAN, or SKUs that begin with the code.
    Private Const ItemCodeSql As String =
        "(mai_sku = @p1 OR mai_sku2 = @p1 OR mai_ean_handling = @p1 OR mai_sku LIKE @p1 || '%')"

#Region "LPN and stock finders"

    ''' <summary>
    ''' String set of an LPN: [0] "id,location|state|code", [1] item-row count, [2] titles, [3...] rows.
    ''' An LPN not of this owner and depot is refused (PAL-002).
    ''' </summary>
    Public Function findTinLpnByCodeVOCriteria(pOwnerId As Long, pDepotId As Long, pLpnCode As String, pSortExpression As String, pSkip As Long, pTake As Long) As String()
        Dim lpn = FindLpn(pOwnerId, pDepotId, pLpnCode)
        If lpn Is Nothing Then Throw New Exception(LpnUnknown)
        Dim header As String = lpn("lpn_id") & "," & lpn("loc_code") & "|" & lpn("lps_description") & "|" & lpn("lpn_code")
        Return {header}.Concat(ResultSet(LpnItemsSql, pSortExpression, pSkip, pTake, CLng(lpn("lpn_id")))).ToArray()
    End Function

    ''' <summary>Stock in one location: [0] count, [1] titles, [2...] rows.</summary>
    Public Function findTinInventoryByLocationCodeVOCriteria(pOwnerId As Long, pDepotId As Long, pLocationType As String, pLocationId As Long, pSortExpression As String, pSkip As Long, pTake As Long) As String()
        Dim sql As String =
            "SELECT lpi_id AS ""No."", lpn_code AS ""LPN"", mai_sku AS ""Sku"", mai_description AS ""Descripcion"", " &
            "lpi_qty AS ""Cantidad"", uom_description AS ""Und"", lpi_lot AS ""Lote"", lpi_expiry_date AS ""Vence"", " &
            "lpi_serial AS ""Serial"", qst_name AS ""Estado"", lpi_id AS ""LpnItemId"" " &
            "FROM lpns JOIN locations ON loc_id = lpn_location_id JOIN lpn_items ON lpi_lpn_id = lpn_id " &
            "JOIN items ON mai_id = lpi_item_id JOIN uoms ON uom_id = mai_uom_handling_id " &
            "LEFT JOIN quality_states ON qst_id = lpi_qa_state_id " &
            "WHERE lpn_owner_id = @p0 AND lpn_depot_id = @p1 AND loc_type = @p2 AND loc_id = @p3 AND lpi_qty > 0"
        Return ResultSet(sql, pSortExpression, pSkip, pTake, pOwnerId, pDepotId, pLocationType, pLocationId).ToArray()
    End Function

    ''' <summary>
    ''' Stock of one SKU (or the line holding one serial number, QuerySerialFrm) in the depot: [0] count,
    ''' [1] titles, [2...] rows, laid out as ConsultaMaterialFrm_Mod
    ''' reads them (Unidades - Reserva = the free quantity). pIncLocations / pIncInbPltf / pIncOubPltf ('Y'/'N')
    ''' take stock in rack positions / reception docks (codes _R-, e.g. MR-01) / other docks and traffic areas.
    ''' </summary>
    Public Function findTinMaterialByCodeVOCriteria(pOwnerId As Long, pDepotId As Long, pCriteria As String, pIncLocations As String, pIncInbPltf As String, pIncOubPltf As String, pSortExpression As String, pSkip As Long, pTake As Long) As String()
        Dim sql As String =
            "SELECT mai_id AS ""Material"", lpi_id AS ""No."", lpi_id AS ""LPI_ID"", mai_sku AS ""Sku"", lpn_code AS ""LPN"", " &
            "loc_code AS ""Ubicacion"", lpi_qty AS ""Unidades"", mai_packaging AS ""Empaque"", lpi_qty_booked AS ""Reserva"", " &
            "COALESCE(p.uom_description, h.uom_description) AS ""Embalaje"", qst_name AS ""Estado"", " &
            "CAST(julianday(lpi_expiry_date) - julianday('now', 'localtime', 'start of day') AS INTEGER) AS ""Dias"", " &
            "lpi_lot AS ""Lote"", lpi_expiry_date AS ""Caducidad"", lpi_serial AS ""Serial"" " &
            "FROM lpn_items JOIN lpns ON lpn_id = lpi_lpn_id JOIN items ON mai_id = lpi_item_id " &
            "JOIN locations ON loc_id = lpn_location_id JOIN uoms h ON h.uom_id = mai_uom_handling_id " &
            "LEFT JOIN uoms p ON p.uom_id = mai_uom_packing_id LEFT JOIN quality_states ON qst_id = lpi_qa_state_id " &
            "WHERE lpn_owner_id = @p0 AND lpn_depot_id = @p1 AND lpi_qty > 0 " &
            "AND (mai_sku = @p2 OR ',' || IFNULL(lpi_serial, '') || ',' LIKE '%,' || @p2 || ',%') " &
            "AND ((loc_type = 'U' AND @p3 = 'Y') OR (loc_type = 'P' AND loc_code LIKE '_R-%' AND @p4 = 'Y') " &
            "OR (loc_type <> 'U' AND NOT (loc_type = 'P' AND loc_code LIKE '_R-%') AND @p5 = 'Y'))"
        Return ResultSet(sql, pSortExpression, pSkip, pTake, pOwnerId, pDepotId, pCriteria, pIncLocations, pIncInbPltf, pIncOubPltf).ToArray()
    End Function

    ''' <summary>
    ''' Items a code names: [0] the 25 titles of Structures.InventoryStructure (no attribute titles), [1...] one
    ''' row per item. A code that names no item gives the title row only.
    ''' </summary>
    Public Function findItemsByCodeVOCriteria(pOwnerId As Long, pDepotId As Long, pCode As String) As String()
        Dim titles As String = "MAI_ID|MAI_SKU|MAI_SKU2|MAI_DESCRIPTION|ITT_DESCRIPTION|UOM_HANDLING_ID|UOM_HANDLING_DESCRIPTION|" &
            "UOM_INBOUND_ID|UOM_INBOUND_DESCRIPTION|UOM_INBOUND_EACH_VALUE|MAI_QA_STATE_DEFAULT|QST_NAME|MAI_LOT|LPI_LOT|" &
            "MAI_CREATED_DATE|LPI_CREATED_DATE|MAI_EXPIRY_DATE|LPI_EXPIRY_DATE|MAI_WEIGHING|LPI_WEIGHING|MAI_SERIAL_NUMBER|" &
            "LPI_SERIAL_NUMBER|UOM_PACKING_ID|UOM_PACKING_DESCRIPTION|MAI_PACKAGING"
        Dim sql As String =
            "SELECT mai_id, mai_sku, mai_sku2, mai_description, itt_description, h.uom_id, h.uom_description, " &
            "COALESCE(p.uom_id, h.uom_id), COALESCE(p.uom_description, h.uom_description), " &
            "CASE WHEN p.uom_id IS NULL THEN 1 ELSE mai_packaging END, mai_qa_state_default, qst_name, mai_lot, '', " &
            "mai_created_date, '', mai_expiry_date, '', CASE WHEN h.uom_code = 'KG' THEN 'Y' ELSE 'N' END, '', " &
            "mai_serial_number, '', p.uom_id, p.uom_description, mai_packaging " &
            "FROM items LEFT JOIN item_types ON itt_id = mai_itemtype_id JOIN uoms h ON h.uom_id = mai_uom_handling_id " &
            "LEFT JOIN uoms p ON p.uom_id = mai_uom_packing_id LEFT JOIN quality_states ON qst_id = mai_qa_state_default " &
            "WHERE mai_owner_id = @p0 AND " & ItemCodeSql & " ORDER BY mai_sku"
        Return {titles}.Concat(_db.Query(sql, AddressOf Joined, pOwnerId, If(pCode, "").Trim())).ToArray()
    End Function

    Public Function findVmtItemsVo4ByCodeCriteria(findCriteria As FindCriteria, pOwnerId As Long, pCode As String, findControl As FindControl) As VmtItemsVo4SDO()
        Return Page("SELECT mai_id, mai_sku, mai_description, mai_ean_handling FROM items WHERE mai_owner_id = @p0 AND " &
                    ItemCodeSql & " ORDER BY mai_sku", findCriteria,
                    Function(r) New VmtItemsVo4SDO With {.MaiId = Store.Lng(r, "mai_id"), .MaiSku = Store.Str(r, "mai_sku"),
                                                         .MaiDescription = Store.Str(r, "mai_description"),
                                                         .MaiEan14 = Store.Str(r, "mai_ean_handling")},
                    pOwnerId, If(pCode, "").Trim())
    End Function

    Public Function findVinLpnsVo7ByCodeCriteria(findCriteria As FindCriteria, pLpnCode As String, pOwnerId As Long, pDepotId As Long, findControl As FindControl) As VinLpnsVo7SDO()
        Return Page("SELECT lpn_id, lps_description FROM lpns JOIN lpn_states ON lps_id = lpn_state_id " &
                    "WHERE lpn_code = @p0 AND lpn_owner_id = @p1 AND lpn_depot_id = @p2", findCriteria,
                    Function(r) New VinLpnsVo7SDO With {.LpnId = Store.Lng(r, "lpn_id"), .LpnState = Store.Str(r, "lps_description")},
                    If(pLpnCode, "").Trim(), pOwnerId, pDepotId)
    End Function

    ''' <summary>Detail of one LPN item of the owner and depot.</summary>
    Public Function findVinLpnitemsVo3CriteriaByKey(findCriteria As FindCriteria, pLpiId As Long, pDepotId As Long, pOwnerId As Long, findControl As FindControl) As VinLpnitemsVo3SDO()
        Return Page("SELECT lpn_items.*, items.*, itt_description, uom_description FROM lpn_items " &
                    "JOIN lpns ON lpn_id = lpi_lpn_id JOIN items ON mai_id = lpi_item_id " &
                    "JOIN uoms ON uom_id = mai_uom_handling_id LEFT JOIN item_types ON itt_id = mai_itemtype_id " &
                    "WHERE lpi_id = @p0 AND lpn_depot_id = @p1 AND lpn_owner_id = @p2", findCriteria,
                    Function(r) New VinLpnitemsVo3SDO With {
                        .LpiId = Store.Lng(r, "lpi_id"), .MaiSku = Store.Str(r, "mai_sku"), .MaiSku2 = Store.Str(r, "mai_sku2"),
                        .MaiDescription = Store.Str(r, "mai_description"), .IttDescription = Store.Str(r, "itt_description"),
                        .LpiQty = Store.Dec(r, "lpi_qty"), .UomDescription = Store.Str(r, "uom_description"),
                        .MaiPackaging = Store.Dec(r, "mai_packaging"), .MaiUomFactor = Store.Dec(r, "mai_packaging"),
                        .MaiEan13 = Store.Str(r, "mai_ean_handling"), .MaiPrice = Store.Dec(r, "mai_price"),
                        .MaiSerialNumber = Store.Str(r, "mai_serial_number"), .LpiSerial = Store.Str(r, "lpi_serial"),
                        .MaiLot = Store.Str(r, "mai_lot"), .LpiLot = Store.Str(r, "lpi_lot"),
                        .MaiExpiryDate = Store.Str(r, "mai_expiry_date"), .LpiExpiryDate = Day(r, "lpi_expiry_date"),
                        .MaiCreatedDate = Store.Str(r, "mai_created_date"), .LpiCreatedDate = Day(r, "lpi_created_date"),
                        .MaiWeighing = If(Store.Dec(r, "lpi_weight").HasValue, "Y", "N"), .LpiWeight = Store.Dec(r, "lpi_weight"),
                        .MaiField1 = "N", .MaiField2 = "N", .MaiField3 = "N", .MaiField4 = "N", .MaiField5 = "N",
                        .LpiCreatedOn = Day(r, "lpi_created_on"), .LpiModifiedOn = If(Day(r, "lpi_modified_on"), Day(r, "lpi_created_on"))},
                    pLpiId, pDepotId, pOwnerId)
    End Function

#End Region

#Region "LPN interface and labels"

    ''' <summary>Reopens the interface of an LPN closed to it ('CI' becomes 'OI'); any other LPN is refused.</summary>
    Public Sub lpnOpenInterface(lpnId As Long, uName As String)
        FindUserId(uName)
        Dim interfaces = _db.Query("SELECT COALESCE(lpn_interface, '') FROM lpns WHERE lpn_id = @p0", Function(r) r.GetString(0), lpnId)
        If interfaces.Count = 0 Then Throw New Exception(LpnUnknown)
        If interfaces(0) <> "CI" Then Throw New Exception(LpnNotClosed)
        _db.Execute("UPDATE lpns SET lpn_interface = 'OI' WHERE lpn_id = @p0", lpnId)
    End Sub

    ''' <summary>Records a print job of one label per item line of the LPN (the stand-in prints nothing).</summary>
    Public Sub printLpnLabels(pOwnerId As Long, pDepotId As Long, pLpnId As Long, pUserName As String)
        FindUserId(pUserName)
        CheckLpn(pOwnerId, pDepotId, pLpnId)
        _db.Execute("INSERT INTO label_prints (lbp_lpn_id, lbp_labels, lbp_user) " &
                    "SELECT @p0, MAX(COUNT(*), 1), @p1 FROM lpn_items WHERE lpi_lpn_id = @p0 AND lpi_qty > 0", pLpnId, pUserName)
    End Sub

#End Region

#Region "Putaway"

    Private Const PutawayTaskSql As String = "SELECT * FROM putaway_tasks WHERE pwt_id = @p0"

    Public Function findTinPutawayTasksVOCriteriaByKey(findCriteria As FindCriteria, key As Long, findControl As FindControl) As TinPutawayTasksVOSDO()
        Return Page(PutawayTaskSql, findCriteria,
                    Function(r) New TinPutawayTasksVOSDO With {
                        .PwtId = Store.Lng(r, "pwt_id").Value, .PwtTaskId = If(Store.Lng(r, "pwt_task_id"), 0),
                        .PwtLpnId = Store.Lng(r, "pwt_lpn_id").Value, .PwtLocationType = Store.Str(r, "pwt_location_type"),
                        .PwtLocationId = Store.Lng(r, "pwt_location_id"), .PwtCreatedBy = Store.Str(r, "pwt_created_by"),
                        .PwtCreatedOn = Date.Parse(Store.Str(r, "pwt_created_on"), CultureInfo.InvariantCulture),
                        .PwtModifiedBy = Store.Str(r, "pwt_modified_by"), .PwtDeleted = "N"}, key)
    End Function

    ''' <summary>
    ''' The PW task of an LPN for this user: an open one is taken over, else one is made with the first empty rack
    ''' position of the depot as its destination. Returns the task id.
    ''' </summary>
    Public Function reassignPutawayTask(lpnId As Long, ownerId As Long, depotId As Long, uName As String) As Long
        Dim userId As Long = FindUserId(uName)
        Dim code As String = CheckLpn(ownerId, depotId, lpnId)
        Dim open = _db.Query("SELECT tsk_id FROM putaway_tasks JOIN tasks ON tsk_id = pwt_task_id " &
                             "WHERE pwt_lpn_id = @p0 AND pwt_state = 'P' AND tsk_state <> 'Completada' ORDER BY pwt_id",
                             Function(r) r.GetInt64(0), lpnId)
        If open.Count > 0 Then
            _db.Execute("UPDATE tasks SET tsk_user_id = @p0 WHERE tsk_id = @p1", userId, open(0))
            Return open(0)
        End If
        Dim free = _db.Query("SELECT loc_id, loc_code FROM locations WHERE loc_depot_id = @p0 AND loc_type = 'U' " &
                             "AND NOT EXISTS (SELECT 1 FROM lpns WHERE lpn_location_id = loc_id) ORDER BY loc_code LIMIT 1",
                             AddressOf Record, depotId)
        Dim locId As Object = If(free.Count = 0, Nothing, free(0)("loc_id"))
        Dim locCode As String = If(free.Count = 0, Nothing, CStr(free(0)("loc_code")))
        Dim pwtId As Long = NextId("putaway_tasks", "pwt_id", 80000, 89999)
        Dim taskId As Long = NextId("tasks", "tsk_id", 80000, 89999)
        _db.Execute("INSERT INTO tasks (tsk_id, tsk_owner_id, tsk_depot_id, tsk_task_type, tsk_name, tsk_description, tsk_notes, tsk_order_id, tsk_user_id) " &
                    "VALUES (@p0, @p1, @p2, 'PW', @p3, @p4, @p5, @p6, @p7)",
                    taskId, ownerId, depotId, "Almacenamiento " & taskId, "Ubicar " & code & " en " & locCode, locCode, pwtId, userId)
        _db.Execute("INSERT INTO putaway_tasks (pwt_id, pwt_task_id, pwt_lpn_id, pwt_location_type, pwt_location_id, pwt_created_by) " &
                    "VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", pwtId, taskId, lpnId, If(locId Is Nothing, Nothing, "U"), locId, uName)
        Return taskId
    End Function

    ''' <summary>Sets the destination of a pending putaway task; the task shows it in its notes and description.</summary>
    Public Sub setTaskLocation(pwtId As Long, ownerId As Long, depotId As Long, locationType As String, locationId As Long, uName As String)
        FindUserId(uName)
        Dim code As String = CheckLocation(depotId, locationType, locationId)
        Dim lpnCode As String = OpenPutaway(pwtId, ownerId, depotId)
        _db.Execute("UPDATE putaway_tasks SET pwt_location_type = @p0, pwt_location_id = @p1, pwt_modified_by = @p2, " &
                    "pwt_modified_on = datetime('now', 'localtime') WHERE pwt_id = @p3", locationType, locationId, uName, pwtId)
        _db.Execute("UPDATE tasks SET tsk_notes = @p0, tsk_description = @p1 WHERE tsk_id = (SELECT pwt_task_id FROM putaway_tasks WHERE pwt_id = @p2)",
                    code, "Ubicar " & lpnCode & " en " & code, pwtId)
    End Sub

    Public Sub releaseTaskLocation(pwtId As Long, ownerId As Long, depotId As Long, uName As String)
        FindUserId(uName)
        Dim lpnCode As String = OpenPutaway(pwtId, ownerId, depotId)
        _db.Execute("UPDATE putaway_tasks SET pwt_location_type = NULL, pwt_location_id = NULL, pwt_modified_by = @p0, " &
                    "pwt_modified_on = datetime('now', 'localtime') WHERE pwt_id = @p1", uName, pwtId)
        _db.Execute("UPDATE tasks SET tsk_notes = NULL, tsk_description = @p0 WHERE tsk_id = (SELECT pwt_task_id FROM putaway_tasks WHERE pwt_id = @p1)",
                    "Ubicar " & lpnCode & " en ", pwtId)
    End Sub

    ''' <summary>Puts the task's LPN at the task's destination and completes the task.</summary>
    Public Sub confirmPutawayTask(putawayTaskId As Long, lpnId As Long, ownerId As Long, depotId As Long, uName As String)
        FindUserId(uName)
        OpenPutaway(putawayTaskId, ownerId, depotId)
        Dim task = _db.Query(PutawayTaskSql, AddressOf Record, putawayTaskId)(0)
        If CLng(task("pwt_lpn_id")) <> lpnId Then Throw New Exception(LpnUnknown)
        If task("pwt_location_id") Is Nothing Then Throw New Exception(LocationUnknown)
        MoveLpn(lpnId, CLng(task("pwt_location_id")), "PUTAWAY", uName)
        _db.Execute("UPDATE putaway_tasks SET pwt_state = 'C', pwt_modified_by = @p0, pwt_modified_on = datetime('now', 'localtime') WHERE pwt_id = @p1",
                    uName, putawayTaskId)
        _db.Execute("UPDATE tasks SET tsk_state = 'Completada', tsk_completed_date = datetime('now', 'localtime') WHERE tsk_id = @p0",
                    task("pwt_task_id"))
    End Sub

    ''' <summary>The LPN code of a pending putaway task of the owner and depot; else the task is not available.</summary>
    Private Function OpenPutaway(pwtId As Long, ownerId As Long, depotId As Long) As String
        Dim codes = _db.Query("SELECT lpn_code FROM putaway_tasks JOIN lpns ON lpn_id = pwt_lpn_id " &
                              "WHERE pwt_id = @p0 AND pwt_state = 'P' AND lpn_owner_id = @p1 AND lpn_depot_id = @p2",
                              Function(r) r.GetString(0), pwtId, ownerId, depotId)
        If codes.Count = 0 Then Throw New Exception("Tarea de almacenamiento " & pwtId & " no disponible")
        Return codes(0)
    End Function

#End Region

#Region "Relocations and transfers"

    Public Sub relocateLpn(lpnId As Long, ownerId As Long, depotId As Long, locationType As String, locationId As Long, uName As String)
        FindUserId(uName)
        CheckLpn(ownerId, depotId, lpnId)
        CheckLocation(depotId, locationType, locationId)
        MoveLpn(lpnId, locationId, "RELOCATE", uName)
    End Sub

    ''' <summary>lpnIds: ','-joined LPN item ids; the LPNs holding them move to the location.</summary>
    Public Sub relocateLpns(lpnIds As String, ownerId As Long, depotId As Long, locationType As String, locationId As Long, uName As String)
        FindUserId(uName)
        CheckLocation(depotId, locationType, locationId)
        Dim lpns As New List(Of Long)
        For Each id As String In If(lpnIds, "").Split(","c).Where(Function(x) x.Trim() <> "")
            Dim found = _db.Query("SELECT lpi_lpn_id FROM lpn_items JOIN lpns ON lpn_id = lpi_lpn_id " &
                                  "WHERE lpi_id = @p0 AND lpn_owner_id = @p1 AND lpn_depot_id = @p2",
                                  Function(r) r.GetInt64(0), CLng(id.Trim()), ownerId, depotId)
            If found.Count = 0 Then Throw New Exception(LpnUnknown)
            If Not lpns.Contains(found(0)) Then lpns.Add(found(0))
        Next
        If lpns.Count = 0 Then Throw New Exception(LpnUnknown)
        For Each lpn As Long In lpns
            MoveLpn(lpn, locationId, "RELOCATE", uName)
        Next
    End Sub

    ''' <summary>
    ''' data: "lpiId;qty[,lpiId;qty...]" (a decimal comma of the device's culture is read as the decimal point).
    ''' Moves each quantity from its LPN item into the destination LPN. Nothing moves when one line is refused.
    ''' </summary>
    Public Sub transferLpn(ownerId As Long, depotId As Long, data As String, dstLpnId As Long, uName As String)
        FindUserId(uName)
        CheckLpn(ownerId, depotId, dstLpnId)
        Dim lines As New List(Of String)
        For Each piece As String In If(data, "").Split(","c)
            If piece.Contains(";") OrElse lines.Count = 0 Then lines.Add(piece) Else lines(lines.Count - 1) &= "." & piece
        Next
        Dim moves = lines.Select(Function(l) Tuple.Create(CLng(l.Split(";"c)(0)), Decimal.Parse(l.Split(";"c)(1), CultureInfo.InvariantCulture))).ToList()
        For Each m In moves
            CheckQuantity(ownerId, depotId, m.Item1, m.Item2)
        Next
        For Each m In moves
            MoveQuantity(m.Item1, m.Item2, dstLpnId, uName)
        Next
    End Sub

    ''' <summary>Puts the destination LPN at the location, then moves the quantity into it.</summary>
    Public Sub transferAndLocateLpn(ownerId As Long, depotId As Long, srcLpnId As Long, srcLpnitemId As Long, dstLpnId As Long, qty As Decimal, locationType As String, locationId As Long, uName As String)
        FindUserId(uName)
        CheckLpn(ownerId, depotId, dstLpnId)
        CheckLocation(depotId, locationType, locationId)
        If CheckQuantity(ownerId, depotId, srcLpnitemId, qty) <> srcLpnId Then Throw New Exception(LpnUnknown)
        MoveLpn(dstLpnId, locationId, "RELOCATE", uName)
        MoveQuantity(srcLpnitemId, qty, dstLpnId, uName)
    End Sub

#End Region

#Region "Stock helpers"

    ''' <summary>The code of an LPN of the owner and depot; an unknown one is refused.</summary>
    Private Function CheckLpn(ownerId As Long, depotId As Long, lpnId As Long) As String
        Dim codes = _db.Query("SELECT lpn_code FROM lpns WHERE lpn_id = @p0 AND lpn_owner_id = @p1 AND lpn_depot_id = @p2",
                              Function(r) r.GetString(0), lpnId, ownerId, depotId)
        If codes.Count = 0 Then Throw New Exception(LpnUnknown)
        Return codes(0)
    End Function

    ''' <summary>The code of a location of the depot and type; an unknown one is refused.</summary>
    Private Function CheckLocation(depotId As Long, locationType As String, locationId As Long) As String
        Dim codes = _db.Query("SELECT loc_code FROM locations WHERE loc_id = @p0 AND loc_depot_id = @p1 AND loc_type = @p2",
                              Function(r) r.GetString(0), locationId, depotId, locationType)
        If codes.Count = 0 Then Throw New Exception(LocationUnknown)
        Return codes(0)
    End Function

    ''' <summary>
    ''' The LPN id of an item line of the owner and depot that holds at least qty free (quantity less booked);
    ''' else the line or the quantity is refused.
    ''' </summary>
    Private Function CheckQuantity(ownerId As Long, depotId As Long, lpiId As Long, qty As Decimal) As Long
        Dim rows = _db.Query("SELECT lpi_lpn_id, lpi_qty - lpi_qty_booked AS free FROM lpn_items JOIN lpns ON lpn_id = lpi_lpn_id " &
                             "WHERE lpi_id = @p0 AND lpn_owner_id = @p1 AND lpn_depot_id = @p2", AddressOf Record, lpiId, ownerId, depotId)
        If rows.Count = 0 Then Throw New Exception(LpnUnknown)
        Dim free As Decimal = Convert.ToDecimal(rows(0)("free"), CultureInfo.InvariantCulture)
        If qty <= 0 OrElse qty > free Then
            Throw New Exception("ENT-018: La cantidad " & qty.ToString(CultureInfo.InvariantCulture) & " supera la cantidad disponible " &
                                free.ToString(CultureInfo.InvariantCulture) & "!")
        End If
        Return CLng(rows(0)("lpi_lpn_id"))
    End Function

    Private Sub MoveLpn(lpnId As Long, locationId As Long, kind As String, uName As String)
        _db.Execute("UPDATE lpns SET lpn_location_id = @p0 WHERE lpn_id = @p1", locationId, lpnId)
        _db.Execute("INSERT INTO stock_movements (stm_kind, stm_lpn_id, stm_location_id, stm_user) VALUES (@p0, @p1, @p2, @p3)",
                    kind, lpnId, locationId, uName)
    End Sub

    ''' <summary>
    ''' Takes qty off an item line and adds it to the destination LPN's line of the same item, lot, dates and
    ''' quality state (a new line when there is none). Serial numbers go along, the first qty of them.
    ''' </summary>
    Private Sub MoveQuantity(lpiId As Long, qty As Decimal, dstLpnId As Long, uName As String)
        Dim src = _db.Query("SELECT * FROM lpn_items WHERE lpi_id = @p0", AddressOf Record, lpiId)(0)
        Dim serials As String() = If(src("lpi_serial") Is Nothing, New String() {}, CStr(src("lpi_serial")).Split(","c))
        Dim moved As Integer = CInt(Math.Min(serials.Length, Math.Floor(qty)))
        Dim movedSerials As String = If(moved = 0, Nothing, String.Join(",", serials.Take(moved)))
        Dim leftSerials As String = If(serials.Length - moved = 0, Nothing, String.Join(",", serials.Skip(moved)))
        _db.Execute("UPDATE lpn_items SET lpi_qty = lpi_qty - @p0, lpi_serial = @p1, lpi_modified_on = datetime('now', 'localtime') WHERE lpi_id = @p2",
                    qty, leftSerials, lpiId)
        Dim same = _db.Query("SELECT lpi_id FROM lpn_items WHERE lpi_lpn_id = @p0 AND lpi_item_id = @p1 AND lpi_qa_state_id IS @p2 " &
                             "AND lpi_lot IS @p3 AND lpi_created_date IS @p4 AND lpi_expiry_date IS @p5 AND lpi_id <> @p6",
                             Function(r) r.GetInt64(0), dstLpnId, src("lpi_item_id"), src("lpi_qa_state_id"), src("lpi_lot"),
                             src("lpi_created_date"), src("lpi_expiry_date"), lpiId)
        If same.Count > 0 Then
            _db.Execute("UPDATE lpn_items SET lpi_qty = lpi_qty + @p0, lpi_serial = CASE WHEN @p1 IS NULL THEN lpi_serial " &
                        "WHEN IFNULL(lpi_serial, '') = '' THEN @p1 ELSE lpi_serial || ',' || @p1 END, " &
                        "lpi_modified_on = datetime('now', 'localtime') WHERE lpi_id = @p2", qty, movedSerials, same(0))
        Else
            _db.Execute("INSERT INTO lpn_items (lpi_id, lpi_lpn_id, lpi_item_id, lpi_qty, lpi_qa_state_id, lpi_lot, lpi_created_date, " &
                        "lpi_expiry_date, lpi_serial, lpi_weight) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)",
                        NextId("lpn_items", "lpi_id", 80000, 89999), dstLpnId, src("lpi_item_id"), qty, src("lpi_qa_state_id"), src("lpi_lot"),
                        src("lpi_created_date"), src("lpi_expiry_date"), movedSerials, src("lpi_weight"))
        End If
        _db.Execute("INSERT INTO stock_movements (stm_kind, stm_lpn_id, stm_lpi_id, stm_dst_lpn_id, stm_qty, stm_user) " &
                    "VALUES ('TRANSFER', @p0, @p1, @p2, @p3, @p4)", src("lpi_lpn_id"), lpiId, dstLpnId, qty, uName)
    End Sub

    ''' <summary>The LPN of that code, owner and depot with its location code and state, or Nothing.</summary>
    Private Function FindLpn(ownerId As Long, depotId As Long, code As String) As Dictionary(Of String, Object)
        Dim rows = _db.Query("SELECT lpn_id, lpn_code, COALESCE(loc_code, '') AS loc_code, lps_description, lpn_location_id " &
                             "FROM lpns JOIN lpn_states ON lps_id = lpn_state_id LEFT JOIN locations ON loc_id = lpn_location_id " &
                             "WHERE lpn_code = @p0 AND lpn_owner_id = @p1 AND lpn_depot_id = @p2",
                             AddressOf Record, If(code, "").Trim(), ownerId, depotId)
        Return rows.FirstOrDefault()
    End Function

    Private Shared Function Record(r As IDataRecord) As Dictionary(Of String, Object)
        Dim d As New Dictionary(Of String, Object)
        For i As Integer = 0 To r.FieldCount - 1
            d(r.GetName(i)) = If(r.IsDBNull(i), Nothing, r.GetValue(i))
        Next
        Return d
    End Function

    ''' <summary>A row as the string sets send it: every column as invariant text, '|'-joined, NULL = "".</summary>
    Private Shared Function Joined(r As IDataRecord) As String
        Dim cells As New List(Of String)
        For i As Integer = 0 To r.FieldCount - 1
            Dim v As Object = r.GetValue(i)
            cells.Add(If(v Is DBNull.Value, "", Convert.ToString(v, CultureInfo.InvariantCulture)))
        Next
        Return String.Join("|", cells)
    End Function

    ''' <summary>
    ''' A string result set: count, titles (the query's column names), then the page of rows. pSort is
    ''' "n ASC|DESC[,...]" of 0-based title positions (the grid columns the screens send); pSkip is the 1-based
    ''' first row, pTake the page size.
    ''' </summary>
    Private Function ResultSet(sql As String, pSort As String, pSkip As Long, pTake As Long, ParamArray args As Object()) As List(Of String)
        ' One row of NULLs whose column names are the titles, even when the query has no rows.
        Dim titles As List(Of String) = _db.Query("SELECT * FROM (SELECT 1 AS k) LEFT JOIN (" & sql & ") ON 0",
                                                  Function(r) Enumerable.Range(1, r.FieldCount - 1).Select(Function(i) r.GetName(i)).ToList(), args)(0)
        Dim order As New List(Of String)
        For Each term As String In If(pSort, "").Split(","c)
            Dim m As Match = Regex.Match(term, "^\s*(\d+)\s*(ASC|DESC)?\s*$", RegexOptions.IgnoreCase)
            If m.Success AndAlso CInt(m.Groups(1).Value) < titles.Count Then
                order.Add((CInt(m.Groups(1).Value) + 1) & " " & If(m.Groups(2).Value = "", "ASC", m.Groups(2).Value.ToUpperInvariant()))
            End If
        Next
        order.Add("1")
        Dim n As Integer = args.Length
        Dim count As Long = _db.Query("SELECT COUNT(*) FROM (" & sql & ")", Function(r) r.GetInt64(0), args)(0)
        Dim rows = _db.Query("SELECT * FROM (" & sql & ") ORDER BY " & String.Join(", ", order) & " LIMIT @p" & n & " OFFSET @p" & (n + 1),
                             AddressOf Joined, args.Concat(New Object() {If(pTake > 0, pTake, -1), Math.Max(pSkip - 1, 0)}).ToArray())
        Dim result As New List(Of String) From {count.ToString(CultureInfo.InvariantCulture), String.Join("|", titles)}
        result.AddRange(rows)
        Return result
    End Function

#End Region
End Class
