' Stand-in for the back-end SOAP service DalvodexAMService, which can't be had here.
' One method per operation, with the proxy method's name and parameters; SoapDispatcher calls them by
' reflection. A fault is an exception whose message starts with the code Excepciones.vb maps.
Imports System.Data
Imports System.Globalization
Imports DalvoDex.BrireRa

Partial Public Class Operations
    Friend Const NotAuthorized As String = "USR-010: Usuario no autorizado!"
    ' The other faults the areas raise, with the codes and texts Excepciones.vb maps.
    Friend Const ProductUnknown As String = "PRD-002: Producto no identificado!"
    Friend Const LpnUnknown As String = "PAL-002: Etiqueta no identificada!"
    Friend Const LpnExists As String = "ETQ-004: Etiqueta ya existe!"
    Friend Const LocationUnknown As String = "UBC-002: Ubicacion no identificada!"
    Friend Const NoInboundOrders As String = "OET-002: No hay ordenes de entrada!"
    Friend Const QtyOverTotal As String = "ENT-018: La cantidad recibida supera la cantidad total!"
    Friend Const NoPickingOrders As String = "OPK-002: No hay ordenes de picking!"
    Friend Const NoPalletOrders As String = "OPC-002: No hay ordenes de paleta completa!"
    Friend Const TaskIncomplete As String = "TAR-001: Tarea incompleta!"
    Friend Const NoInventory As String = "OIG-002: No hay ordenes de inventario!"
    Friend Const InventoryClosed As String = "OIG-011: Orden de inventario no disponible"
    ' A refusal no code of Excepciones.vb stands for: reopening an LPN whose interface is not closed.
    Friend Const LpnNotClosed As String = "El contenedor no tiene la interfaz cerrada; no se puede abrir"
    Private ReadOnly _db As Store
    Private ReadOnly _port As Integer

    Public Sub New(db As Store, port As Integer)
        _db = db
        _port = port
    End Sub

#Region "Login / users / update"

    Public Function login(uname As String, password As String, depotId As Long, ownerId As Long, terminalUid As String, appVersion As String) As Date
        Dim now As Date = Date.Now
        OpenSession(uname, password, depotId, ownerId, terminalUid, appVersion, now)
        Return now
    End Function

    ''' <summary>"userId,serverDate" (Structures.LoginValue: 0 UserId, 1 ServerDate as MM/dd/yyyy HH:mm:ss).</summary>
    Public Function loginService(uname As String, password As String, depotId As Long, ownerId As Long, terminalUid As String, appVersion As String) As String
        Dim now As Date = Date.Now
        Dim userId As Long = OpenSession(uname, password, depotId, ownerId, terminalUid, appVersion, now)
        Return userId & "," & now.ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Checks user, password hash and the owner-depot pair, then records the session.</summary>
    Private Function OpenSession(uname As String, password As String, depotId As Long, ownerId As Long, terminalUid As String, appVersion As String, now As Date) As Long
        Dim ids = _db.Query("SELECT usr_id FROM users WHERE usr_name = @p0 AND usr_password = @p1",
                            Function(r) r.GetInt64(0), uname, password)
        Dim pairs = _db.Query("SELECT 1 FROM owner_depots WHERE odp_owner_id = @p0 AND odp_depot_id = @p1",
                              Function(r) r.GetInt64(0), ownerId, depotId)
        If ids.Count = 0 OrElse pairs.Count = 0 Then Throw New Exception(NotAuthorized)
        _db.Execute("INSERT INTO sessions (ses_user_id, ses_depot_id, ses_owner_id, ses_terminal_uid, ses_app_version, ses_login_date) " &
                    "VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", ids(0), depotId, ownerId, terminalUid, appVersion, Stamp(now))
        Return ids(0)
    End Function

    ''' <summary>Closes the user's open sessions for that terminal, depot and owner.</summary>
    Public Sub logout(uname As String, depotId As Long, ownerId As Long, terminalUid As String, appVersion As String)
        Dim ids = _db.Query("SELECT usr_id FROM users WHERE usr_name = @p0", Function(r) r.GetInt64(0), uname)
        If ids.Count = 0 Then Throw New Exception(NotAuthorized)
        _db.Execute("UPDATE sessions SET ses_logout_date = @p0 WHERE ses_user_id = @p1 AND ses_depot_id = @p2 AND ses_owner_id = @p3 " &
                    "AND ses_terminal_uid IS @p4 AND ses_logout_date IS NULL", Stamp(Date.Now), ids(0), depotId, ownerId, terminalUid)
    End Sub

    ''' <summary>Both passwords arrive as SHA1Encode hashes; the old one must match the stored one.</summary>
    Public Sub setUserPassword(userId As Long, oldPassword As String, newPassword As String, username As String)
        If String.IsNullOrEmpty(newPassword) Then Throw New Exception(NotAuthorized)
        Dim changed As Integer = _db.Execute("UPDATE users SET usr_password = @p0 WHERE usr_id = @p1 AND usr_password = @p2 " &
                                             "AND (@p3 IS NULL OR usr_name = @p3)", newPassword, userId, oldPassword, username)
        If changed = 0 Then Throw New Exception(NotAuthorized)
    End Sub

    ''' <summary>Base URL of the update files (NodesMobile.xml, FileInfo.txt, the CAB) this process serves.</summary>
    Public Function getRepositoryURL(appVersion As String) As String
        Return "http://127.0.0.1:" & _port & "/update/"
    End Function

#End Region

#Region "Masters"

    Public Function findTmtCitiesVL1(findCriteria As FindCriteria, findControl As FindControl) As TmtCitiesVLSDO()
        Return Page("SELECT cit_id, cit_name FROM cities ORDER BY cit_id", findCriteria,
                    Function(r) New TmtCitiesVLSDO With {.CitId = Store.Lng(r, "cit_id"), .CitName = Store.Str(r, "cit_name")})
    End Function

    Public Function findTmtPlantsVL1(findCriteria As FindCriteria, findControl As FindControl) As TmtPlantsVLSDO()
        Return Page("SELECT plt_id, plt_name, plt_city_id FROM plants ORDER BY plt_id", findCriteria,
                    Function(r) New TmtPlantsVLSDO With {.PltId = Store.Lng(r, "plt_id"), .PltName = Store.Str(r, "plt_name"),
                                                         .PltCityId = Store.Lng(r, "plt_city_id")})
    End Function

    Public Function findTmtDepotsVL1(findCriteria As FindCriteria, findControl As FindControl) As TmtDepotsVLSDO()
        Return Page("SELECT dpt_id, dpt_name, dpt_plant_id FROM depots ORDER BY dpt_id", findCriteria,
                    Function(r) New TmtDepotsVLSDO With {.DptId = Store.Lng(r, "dpt_id"), .DptName = Store.Str(r, "dpt_name"),
                                                         .DptPlantId = Store.Lng(r, "dpt_plant_id")})
    End Function

    ''' <summary>One row per owner and depot.</summary>
    Public Function findTmtOwnerDepotsVL1(findCriteria As FindCriteria, findControl As FindControl) As TmtOwnerDepotsVLSDO()
        Return Page("SELECT own_id, own_name, odp_depot_id FROM owner_depots JOIN owners ON own_id = odp_owner_id " &
                    "ORDER BY odp_depot_id, own_id", findCriteria,
                    Function(r) New TmtOwnerDepotsVLSDO With {.OwnId = Store.Lng(r, "own_id"), .OwnName = Store.Str(r, "own_name"),
                                                              .OdpDepotId = Store.Lng(r, "odp_depot_id")})
    End Function

#End Region

#Region "Items"

    Public Function findVmtItemsVo5CriteriaByOwner(findCriteria As FindCriteria, pOwnerId As Long, findControl As FindControl) As VmtItemsVo5SDO()
        Return Page("SELECT i.*, itt_description, h.uom_code AS uom_handling_code, p.uom_code AS uom_packing_code " &
                    "FROM items i LEFT JOIN item_types ON itt_id = mai_itemtype_id " &
                    "JOIN uoms h ON h.uom_id = mai_uom_handling_id LEFT JOIN uoms p ON p.uom_id = mai_uom_packing_id " &
                    "WHERE mai_owner_id = @p0 ORDER BY mai_id", findCriteria, AddressOf ItemVo5, pOwnerId)
    End Function

    Private Shared Function ItemVo5(r As IDataRecord) As VmtItemsVo5SDO
        Return New VmtItemsVo5SDO With {
            .MaiId = Store.Lng(r, "mai_id"), .MaiOwnerId = Store.Lng(r, "mai_owner_id"),
            .MaiSku = Store.Str(r, "mai_sku"), .MaiSku2 = Store.Str(r, "mai_sku2"), .MaiDescription = Store.Str(r, "mai_description"),
            .MaiItemtypeId = Store.Lng(r, "mai_itemtype_id"), .IttDescription = Store.Str(r, "itt_description"),
            .MaiUomHandlingId = Store.Lng(r, "mai_uom_handling_id"), .UomHandlingCode = Store.Str(r, "uom_handling_code"),
            .MaiUomPackingId = Store.Lng(r, "mai_uom_packing_id"), .UomPackingCode = Store.Str(r, "uom_packing_code"),
            .MaiPackaging = Store.Dec(r, "mai_packaging"), .MaiTolerance = Store.Dec(r, "mai_tolerance"),
            .MaiLot = Store.Str(r, "mai_lot"), .MaiCreatedDate = Store.Str(r, "mai_created_date"),
            .MaiExpiryDate = Store.Str(r, "mai_expiry_date"), .MaiSerialNumber = Store.Str(r, "mai_serial_number"),
            .MaiQaStateDefault = Store.Lng(r, "mai_qa_state_default"), .EanHandling = Store.Str(r, "mai_ean_handling")}
    End Function

#End Region

#Region "Core: tasks, locations, LPNs, lots"

    ''' <summary>Starts or resumes a task for the user: 'Activa' or 'Pausada' becomes 'En proceso'.</summary>
    Public Sub TmtTasksResume(taskId As Long, uName As String)
        Dim userId As Long = FindUserId(uName)
        SetTaskState(taskId, "En proceso", "tsk_state IN ('Activa', 'Pausada', 'En proceso')",
                     ", tsk_user_id = @p2, tsk_started_date = COALESCE(tsk_started_date, @p3)", userId, Stamp(Date.Now))
    End Sub

    Public Sub TmtTasksPause(taskId As Long, uName As String)
        FindUserId(uName)
        SetTaskState(taskId, "Pausada", "tsk_state IN ('Activa', 'En proceso', 'Pausada')", "")
    End Sub

    Public Sub TmtTasksComplete(taskId As Long, uName As String)
        FindUserId(uName)
        SetTaskState(taskId, "Completada", "tsk_state <> 'Completada'", ", tsk_completed_date = @p2", Stamp(Date.Now))
    End Sub

    ''' <summary>Moves a task to a state when its current state allows it; else "no such open task".</summary>
    Private Sub SetTaskState(taskId As Long, state As String, allowed As String, extraSet As String, ParamArray extra As Object())
        Dim args As Object() = New Object() {state, taskId}.Concat(extra).ToArray()
        If _db.Execute("UPDATE tasks SET tsk_state = @p0" & extraSet & " WHERE tsk_id = @p1 AND " & allowed, args) = 0 Then
            Throw New Exception("Tarea " & taskId & " no disponible")
        End If
    End Sub

    ''' <summary>The user's id; an unknown user is not authorized.</summary>
    Friend Function FindUserId(uName As String) As Long
        Dim ids = _db.Query("SELECT usr_id FROM users WHERE usr_name = @p0", Function(r) r.GetInt64(0), uName)
        If ids.Count = 0 Then Throw New Exception(NotAuthorized)
        Return ids(0)
    End Function

    ''' <summary>A location of the depot by its code. LocReference is the id the client sends back.</summary>
    Public Function findVlyLocationsVo1ByCodeCriteria(findCriteria As FindCriteria, pDepotId As Long, pCode As String, findControl As FindControl) As VlyLocationsVo1SDO()
        Return Page("SELECT * FROM locations WHERE loc_depot_id = @p0 AND loc_code = @p1", findCriteria,
                    Function(r) New VlyLocationsVo1SDO With {
                        .LocId = Store.Lng(r, "loc_id"), .LocReference = Store.Lng(r, "loc_id"), .LocDepotId = Store.Lng(r, "loc_depot_id"),
                        .LocType = Store.Str(r, "loc_type"), .LocCode = Store.Str(r, "loc_code"),
                        .LocDescription = Store.Str(r, "loc_description"), .LocState = "A"}, pDepotId, pCode)
    End Function

    ''' <summary>An LPN of the owner and depot by its code, with its state, location and child count.</summary>
    Public Function findVinLpnsVo6ByCodeCriteria(findCriteria As FindCriteria, pOwnerId As Long, pDepotId As Long, pLpnCode As String, findControl As FindControl) As VinLpnsVo6SDO()
        Return Page(LpnSql & " WHERE l.lpn_owner_id = @p0 AND l.lpn_depot_id = @p1 AND l.lpn_code = @p2", findCriteria,
                    AddressOf LpnVo6, pOwnerId, pDepotId, pLpnCode)
    End Function

    ''' <summary>LPNs with their state description, location code and type, and number of child LPNs.</summary>
    Friend Const LpnSql As String = "SELECT l.*, lps_description, loc_code, loc_type, " &
        "(SELECT COUNT(*) FROM lpns c WHERE c.lpn_parent_id = l.lpn_id) AS lpn_childs " &
        "FROM lpns l JOIN lpn_states ON lps_id = l.lpn_state_id LEFT JOIN locations ON loc_id = l.lpn_location_id"

    Friend Shared Function LpnVo6(r As IDataRecord) As VinLpnsVo6SDO
        Return New VinLpnsVo6SDO With {
            .LpnId = Store.Lng(r, "lpn_id"), .LpnOwnerId = Store.Lng(r, "lpn_owner_id"), .LpnDepotId = Store.Lng(r, "lpn_depot_id"),
            .LpnCode = Store.Str(r, "lpn_code"), .LpsDescription = Store.Str(r, "lps_description"),
            .LpnLocation = Store.Str(r, "loc_code"), .LpnLocationId = Store.Lng(r, "lpn_location_id"),
            .LpnLocationType = Store.Str(r, "loc_type"), .LpnInterface = Store.Str(r, "lpn_interface"),
            .LpnChilds = Store.Dec(r, "lpn_childs")}
    End Function

    ''' <summary>The items of an LPN (by code), optionally of one SKU.</summary>
    Public Function findVinLpnItemsVo4ByLpnIdCriteria(findCriteria As FindCriteria, pOwnerId As Long, pDepotId As Long, pLpnCode As String, pSku As String, findControl As FindControl) As VinLpnItemsVo4SDO()
        Return Page("SELECT * " & LpnItemsFrom & " ORDER BY lpi_id", findCriteria, AddressOf LpnItemVo4, pOwnerId, pDepotId, pLpnCode, pSku)
    End Function

    Public Function getVinLpnItemsVo4RowCount(pOwnerId As Long, pDepotId As Long, pLpnCode As String, pSku As String) As Long
        Return _db.Query("SELECT COUNT(*) " & LpnItemsFrom, Function(r) r.GetInt64(0), pOwnerId, pDepotId, pLpnCode, pSku)(0)
    End Function

    ''' <summary>Stock lines (quantity not zero) of an LPN of the owner and depot, optionally of one SKU.</summary>
    Friend Const LpnItemsFrom As String = "FROM lpn_items JOIN lpns ON lpn_id = lpi_lpn_id JOIN items ON mai_id = lpi_item_id " &
        "JOIN uoms ON uom_id = mai_uom_handling_id LEFT JOIN item_types ON itt_id = mai_itemtype_id " &
        "WHERE lpn_owner_id = @p0 AND lpn_depot_id = @p1 AND lpn_code = @p2 AND (IFNULL(@p3, '') = '' OR mai_sku = @p3) AND lpi_qty <> 0"

    Friend Shared Function LpnItemVo4(r As IDataRecord) As VinLpnItemsVo4SDO
        Return New VinLpnItemsVo4SDO With {
            .LpiId = Store.Lng(r, "lpi_id"), .LpiLpnId = Store.Lng(r, "lpi_lpn_id"), .LpnCode = Store.Str(r, "lpn_code"),
            .LpnOwnerId = Store.Lng(r, "lpn_owner_id"), .LpnDepotId = Store.Lng(r, "lpn_depot_id"),
            .LpiItemId = Store.Lng(r, "lpi_item_id"), .MaiSku = Store.Str(r, "mai_sku"), .MaiDescription = Store.Str(r, "mai_description"),
            .IttDescription = Store.Str(r, "itt_description"), .LpiQty = Store.Dec(r, "lpi_qty"), .LpiQtyBooking = Store.Dec(r, "lpi_qty_booked"),
            .LpiUomId = Store.Lng(r, "mai_uom_handling_id"), .UomDescription = Store.Str(r, "uom_description"),
            .LpiLot = Store.Str(r, "lpi_lot"), .LpiCreatedDate = Day(r, "lpi_created_date"), .LpiExpiryDate = Day(r, "lpi_expiry_date"),
            .LpiWeight = Store.Dec(r, "lpi_weight"), .LpiSerial = Store.Str(r, "lpi_serial")}
    End Function

    ''' <summary>A new LPN code of the depot: 'LPN' + the next number in 7 digits.</summary>
    Public Function getLpnNextCode(pOwnerId As Long, pDepotId As Long) As String
        If _db.Execute("UPDATE lpn_sequences SET lsq_last = lsq_last + 1 WHERE lsq_depot_id = @p0", pDepotId) = 0 Then
            _db.Execute("INSERT INTO lpn_sequences (lsq_depot_id, lsq_last) VALUES (@p0, 1)", pDepotId)
        End If
        Dim n As Long = _db.Query("SELECT lsq_last FROM lpn_sequences WHERE lsq_depot_id = @p0", Function(r) r.GetInt64(0), pDepotId)(0)
        Return "LPN" & n.ToString("0000000")
    End Function

    Public Function findVmtQualityStatesVo1Criteria(findCriteria As FindCriteria, pOwnerId As Long, findControl As FindControl) As VmtQualityStatesVo1SDO()
        Return Page("SELECT * FROM quality_states WHERE qst_owner_id = @p0 ORDER BY qst_id", findCriteria,
                    Function(r) New VmtQualityStatesVo1SDO With {.QstId = Store.Lng(r, "qst_id"), .QstName = Store.Str(r, "qst_name")}, pOwnerId)
    End Function

    ''' <summary>
    ''' "created;expiry" (dd/MM/yyyy) of a lot of the item already in the owner's stock; a new lot gives ";".
    ''' </summary>
    Public Function sp_batch_info(pOwnerId As Long, pDepotId As Long, pMaiId As Long, pBatchCode As String, uName As String) As String
        Dim lots = _db.Query("SELECT lpi_created_date, lpi_expiry_date FROM lpn_items JOIN lpns ON lpn_id = lpi_lpn_id " &
                             "WHERE lpn_owner_id = @p0 AND lpi_item_id = @p1 AND lpi_lot = @p2 ORDER BY lpi_id LIMIT 1",
                             Function(r) DayText(Day(r, "lpi_created_date")) & ";" & DayText(Day(r, "lpi_expiry_date")),
                             pOwnerId, pMaiId, pBatchCode)
        Return If(lots.Count = 0, ";", lots(0))
    End Function

    ''' <summary>A yyyy-MM-dd column as a date (Nothing when empty).</summary>
    Friend Shared Function Day(r As IDataRecord, name As String) As Date?
        Dim v As String = Store.Str(r, name)
        If String.IsNullOrEmpty(v) Then Return Nothing
        Return Date.ParseExact(v.Substring(0, 10), "yyyy-MM-dd", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>A date as the client's dd/MM/yyyy text ("" when Nothing).</summary>
    Friend Shared Function DayText(d As Date?) As String
        Return If(d.HasValue, d.Value.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture), "")
    End Function

#End Region

#Region "Helpers"

    ''' <summary>
    ''' Runs a list query with the FindCriteria page: fetchStart = 0-based offset, fetchSize = maximum
    ''' rows (negative = all). No rows gives Nothing, which the client reads as "no result".
    ''' </summary>
    Friend Function Page(Of T)(sql As String, fc As FindCriteria, map As Func(Of IDataRecord, T), ParamArray args As Object()) As T()
        Dim start As Integer = If(fc Is Nothing, 0, Math.Max(fc.fetchStart, 0))
        Dim size As Integer = If(fc Is Nothing OrElse fc.fetchSize < 0, -1, fc.fetchSize)
        Dim n As Integer = args.Length
        Dim all As Object() = args.Concat(New Object() {size, start}).ToArray()
        Dim rows As List(Of T) = _db.Query(sql & " LIMIT @p" & n & " OFFSET @p" & (n + 1), map, all)
        Return If(rows.Count = 0, Nothing, rows.ToArray())
    End Function

    ''' <summary>
    ''' SQL for the next free id of an area's run-time range (after floor, up to last) in a table, so
    ''' rows made while running never take ids another area seeds.
    ''' </summary>
    Friend Shared Function NextIdSql(table As String, column As String, floor As Long, last As Long) As String
        Return "(SELECT COALESCE(MAX(" & column & "), " & floor & ") + 1 FROM " & table & " WHERE " & column & " BETWEEN " & floor & " AND " & last & ")"
    End Function

    Friend Function NextId(table As String, column As String, floor As Long, last As Long) As Long
        Return _db.Query("SELECT " & NextIdSql(table, column, floor, last), Function(r) r.GetInt64(0))(0)
    End Function

    Friend Shared Function Stamp(d As Date) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

#End Region
End Class
