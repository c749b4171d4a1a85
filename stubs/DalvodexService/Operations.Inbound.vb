' Stand-in for the back-end SOAP service DalvodexAMService: operations of the task list and inbound
' area (task types and tasks, item attribute lists, regulatory works of items, inbound orders,
' receiving into LPNs). Tables in schema.inbound.sql, rows in seed.inbound.sql.
Imports System.Data
Imports System.Globalization
Imports DalvoDex.BrireRa

Partial Public Class Operations

#Region "Tasks"

    Public Function findTmtTaskTypesVO1(findCriteria As FindCriteria, findControl As FindControl) As TmtTaskTypesVOSDO()
        Return Page("SELECT ttt_id, ttt_code, ttt_name FROM task_types ORDER BY ttt_id", findCriteria,
                    Function(r) New TmtTaskTypesVOSDO With {.TttId = CLng(Store.Lng(r, "ttt_id")), .TttCode = Store.Str(r, "ttt_code"),
                                                            .TttName = Store.Str(r, "ttt_name"), .TttState = "A"})
    End Function

    ' Open tasks (not completed) of the owner and depot that are free or the user's own; '' or no
    ' type = every type.
    Private Const OpenTasks As String =
        "FROM tasks LEFT JOIN users u ON u.usr_id = tsk_user_id " &
        "WHERE tsk_owner_id = @p0 AND tsk_depot_id = @p1 AND tsk_state <> 'Completada' " &
        "AND (tsk_user_id IS NULL OR tsk_user_id = (SELECT usr_id FROM users WHERE usr_name = @p2)) "

    Public Function findVmtTasksVo1Criteria(findCriteria As FindCriteria, ownerId As Long, depotId As Long, uName As String, taskType As String, findControl As FindControl) As VmtTasksVo1SDO()
        Return Page("SELECT tasks.*, u.usr_name " & OpenTasks & "AND (IFNULL(@p3, '') = '' OR tsk_task_type = @p3) ORDER BY tsk_id",
                    findCriteria, AddressOf TaskVo1, ownerId, depotId, uName, taskType)
    End Function

    Public Function getVmtTasksVo1RowCount(ownerId As Long, depotId As Long, uName As String, taskType As String) As Long
        Return _db.Query("SELECT COUNT(*) " & OpenTasks & "AND (IFNULL(@p3, '') = '' OR tsk_task_type = @p3)",
                         Function(r) r.GetInt64(0), ownerId, depotId, uName, taskType)(0)
    End Function

    Public Function findVmtTasksVo1CriteriaByKey(findCriteria As FindCriteria, taskId As Long, ownerId As Long, depotId As Long, uName As String, findControl As FindControl) As VmtTasksVo1SDO()
        Return Page("SELECT tasks.*, u.usr_name " & OpenTasks & "AND tsk_id = @p3", findCriteria, AddressOf TaskVo1,
                    ownerId, depotId, uName, taskId)
    End Function

    Private Shared Function TaskVo1(r As IDataRecord) As VmtTasksVo1SDO
        Return New VmtTasksVo1SDO With {
            .TskId = Store.Lng(r, "tsk_id"), .TskOwnerId = Store.Lng(r, "tsk_owner_id"), .TskDepotId = Store.Lng(r, "tsk_depot_id"),
            .TskUsername = Store.Str(r, "usr_name"), .TskName = Store.Str(r, "tsk_name"), .TskTaskType = Store.Str(r, "tsk_task_type"),
            .TskPriority = Store.Lng(r, "tsk_priority"), .TskState = Store.Str(r, "tsk_state"),
            .TskCreatedOn = ParseStamp(Store.Str(r, "tsk_enabled_date")), .TskEnabledDate = ParseStamp(Store.Str(r, "tsk_enabled_date")),
            .TskElapsedTime = Elapsed(Store.Str(r, "tsk_started_date")),
            .TskOrderId = Store.Dec(r, "tsk_order_id"), .TskRefId = Store.Dec(r, "tsk_ref_id"),
            .TskDescription = Store.Str(r, "tsk_description"), .TskNotes = Store.Str(r, "tsk_notes")}
    End Function

    ''' <summary>Time since the task was started, as h:mm; empty when it never started.</summary>
    Private Shared Function Elapsed(started As String) As String
        Dim since As Date? = ParseStamp(started)
        If Not since.HasValue Then Return String.Empty
        Dim span As TimeSpan = Date.Now - since.Value
        Return String.Format("{0}:{1:00}", Math.Floor(span.TotalHours), span.Minutes)
    End Function

#End Region

#Region "Masters"

    Public Function findTmtItemlistValuesVOCriteriaByList(findCriteria As FindCriteria, pListId As Long, findControl As FindControl) As TmtItemlistValuesVOSDO()
        Return Page("SELECT * FROM item_list_values WHERE ilv_list_id = @p0 ORDER BY ilv_sequence, ilv_id", findCriteria,
                    Function(r) New TmtItemlistValuesVOSDO With {
                        .IlvId = CLng(Store.Lng(r, "ilv_id")), .IlvListId = CLng(Store.Lng(r, "ilv_list_id")),
                        .IlvCode = Store.Str(r, "ilv_code"), .IlvDescription = Store.Str(r, "ilv_description"),
                        .IlvSequence = CLng(Store.Lng(r, "ilv_sequence")), .IlvDeleted = "N"}, pListId)
    End Function

    Public Function findVmtInboundTypesVo1Criteria(findCriteria As FindCriteria, pOwnerId As Long, pDepotId As Long, findControl As FindControl) As VmtInboundTypesVo1SDO()
        Return Page("SELECT * FROM inbound_types WHERE ibt_owner_id = @p0 AND ibt_depot_id = @p1 ORDER BY ibt_id", findCriteria,
                    Function(r) New VmtInboundTypesVo1SDO With {.IbtId = Store.Lng(r, "ibt_id"), .IbtCode = Store.Str(r, "ibt_code"),
                                                                .IbtDescription = Store.Str(r, "ibt_description")}, pOwnerId, pDepotId)
    End Function

    ''' <summary>Providers of the owner whose name or tax id contains the text.</summary>
    Public Function findVmtProvidersVo1Criteria(findCriteria As FindCriteria, pOwnerId As Long, pCriteria As String, findControl As FindControl) As VmtProvidersVo1SDO()
        Return Page("SELECT providers.*, cit_name FROM providers LEFT JOIN cities ON cit_id = prv_city_id " &
                    "WHERE prv_owner_id = @p0 AND (prv_name LIKE '%' || IFNULL(@p1, '') || '%' OR prv_uid LIKE '%' || IFNULL(@p1, '') || '%') " &
                    "ORDER BY prv_name", findCriteria,
                    Function(r) New VmtProvidersVo1SDO With {.PrvId = Store.Lng(r, "prv_id"), .PrvUid = Store.Str(r, "prv_uid"),
                                                             .PrvName = Store.Str(r, "prv_name"), .PrvState = Store.Str(r, "prv_state"),
                                                             .CitName = Store.Str(r, "cit_name")}, pOwnerId, pCriteria)
    End Function

    ''' <summary>Items of the owner by SKU, second SKU or EAN.</summary>
    Public Function findVmtItemsVo5CriteriaByCode(findCriteria As FindCriteria, pOwnerId As Long, pCode As String, findControl As FindControl) As VmtItemsVo5SDO()
        Return Page("SELECT i.*, itt_description, h.uom_code AS uom_handling_code, p.uom_code AS uom_packing_code " &
                    "FROM items i LEFT JOIN item_types ON itt_id = mai_itemtype_id " &
                    "JOIN uoms h ON h.uom_id = mai_uom_handling_id LEFT JOIN uoms p ON p.uom_id = mai_uom_packing_id " &
                    "WHERE mai_owner_id = @p0 AND (mai_sku = @p1 OR mai_sku2 = @p1 OR mai_ean_handling = @p1) ORDER BY mai_id",
                    findCriteria, AddressOf ItemVo5, pOwnerId, If(pCode, "").Trim())
    End Function

    Public Function findVmtIteminboundWorksVo1Criteria(findCriteria As FindCriteria, p_item_id As Long, p_owner_id As Long, p_depot_id As Long, findControl As FindControl) As VmtIteminboundWorksVo1SDO()
        Return Page("SELECT iwk_id, iwk_name FROM item_inbound_works WHERE iwk_item_id = @p0 AND iwk_owner_id = @p1 AND iwk_depot_id = @p2 " &
                    "ORDER BY iwk_id", findCriteria,
                    Function(r) New VmtIteminboundWorksVo1SDO With {.IwkId = Store.Lng(r, "iwk_id"), .IwkName = Store.Str(r, "iwk_name")},
                    p_item_id, p_owner_id, p_depot_id)
    End Function

#End Region

#Region "Inbound tasks"

    Private Const InboundTaskSelect As String =
        "SELECT tasks.*, u.usr_name, ibo_id, ibo_order, ibo_order2, ibt_description, loc_description " &
        "FROM tasks JOIN inbound_tasks ON tib_id = tsk_ref_id JOIN inbound_orders ON ibo_id = tib_order_id " &
        "LEFT JOIN inbound_types ON ibt_id = ibo_inboundtype_id LEFT JOIN locations ON loc_id = tib_dock_id " &
        "LEFT JOIN users u ON u.usr_id = tsk_user_id " &
        "WHERE tsk_task_type = 'IB' AND tsk_owner_id = @p0 AND tsk_depot_id = @p1 AND tsk_state <> 'Completada' "

    ''' <summary>Open IB tasks whose order document contains the text (all of them for an empty text).</summary>
    Public Function findVmtInboundTaskVo1Criteria(findCriteria As FindCriteria, pOwnerId As Long, pDepotId As Long, pDocument As String, findControl As FindControl) As VmtInboundTaskVo1SDO()
        Return Page(InboundTaskSelect & "AND ibo_order LIKE '%' || IFNULL(@p2, '') || '%' ORDER BY tsk_priority, tsk_id", findCriteria,
                    Function(r) New VmtInboundTaskVo1SDO With {
                        .TskId = Store.Lng(r, "tsk_id"), .TskOwnerId = Store.Lng(r, "tsk_owner_id"), .TskDepotId = Store.Lng(r, "tsk_depot_id"),
                        .TskOrderId = Store.Lng(r, "tsk_order_id"), .TskRefId = Store.Lng(r, "tsk_ref_id"),
                        .IboId = Store.Lng(r, "ibo_id"), .IboOrder = Store.Str(r, "ibo_order"), .IboOrder2 = Text(r, "ibo_order2"),
                        .IbtDescription = Store.Str(r, "ibt_description"), .TskName = Store.Str(r, "tsk_name"),
                        .TskPriority = Store.Lng(r, "tsk_priority"), .TskState = Store.Str(r, "tsk_state"), .TstName = Store.Str(r, "tsk_state"),
                        .TskUsername = Store.Str(r, "usr_name"), .ElapsedTime = Elapsed(Store.Str(r, "tsk_started_date")),
                        .PtfDescription = Store.Str(r, "loc_description")}, pOwnerId, pDepotId, If(pDocument, "").Trim())
    End Function

    ''' <summary>Takes an open IB task of the owner and depot for the user and puts it in progress.</summary>
    Public Function TmtInboundTasksResume(pOwnerId As Long, pDepotId As Long, pTaskId As Long, pUserId As Long, uName As String) As Integer
        Dim changed As Integer = _db.Execute(
            "UPDATE tasks SET tsk_state = 'En proceso', tsk_user_id = @p3, tsk_started_date = IFNULL(tsk_started_date, @p4) " &
            "WHERE tsk_id = @p0 AND tsk_owner_id = @p1 AND tsk_depot_id = @p2 AND tsk_task_type = 'IB' AND tsk_state <> 'Completada' " &
            "AND (tsk_user_id IS NULL OR tsk_user_id = @p3)", pTaskId, pOwnerId, pDepotId, pUserId, Stamp(Date.Now))
        If changed = 0 Then Throw New Exception(NoInboundOrders)
        Return changed
    End Function

#End Region

#Region "Inbound orders"

    Private Const OrderSelect As String =
        "SELECT o.*, prv_name, ibt_description, ios_description, " &
        "(SELECT COUNT(*) FROM inbound_order_lines WHERE iol_order_id = ibo_id) AS lines, " &
        "(SELECT IFNULL(SUM(iol_qty), 0) FROM inbound_order_lines WHERE iol_order_id = ibo_id) AS qty, " &
        "(SELECT IFNULL(SUM(iol_qty / mai_packaging), 0) FROM inbound_order_lines JOIN items ON mai_id = iol_item_id WHERE iol_order_id = ibo_id) AS qty_cs, " &
        "(SELECT IFNULL(SUM(iol_qty_received), 0) FROM inbound_order_lines WHERE iol_order_id = ibo_id) AS qty_received, " &
        "(SELECT IFNULL(SUM(iol_qty_received / mai_packaging), 0) FROM inbound_order_lines JOIN items ON mai_id = iol_item_id WHERE iol_order_id = ibo_id) AS qty_received_cs " &
        "FROM inbound_orders o LEFT JOIN providers ON prv_id = ibo_provider_id LEFT JOIN inbound_types ON ibt_id = ibo_inboundtype_id " &
        "LEFT JOIN inbound_order_states ON ios_code = ibo_state "

    ''' <summary>Orders of the owner and depot whose document, reference, purchase order, invoice or
    ''' provider contains the text; newest first.</summary>
    Public Function findVibInboundOrdersVo1Criteria(findCriteria As FindCriteria, pOwnerId As Long, pDepotId As Long, pCriteria As String, findControl As FindControl) As VibInboundOrdersVo1SDO()
        Return Page(OrderSelect & "WHERE ibo_owner_id = @p0 AND ibo_depot_id = @p1 AND (" &
                    "ibo_order LIKE '%' || IFNULL(@p2, '') || '%' OR IFNULL(ibo_order2, '') LIKE '%' || IFNULL(@p2, '') || '%' OR " &
                    "IFNULL(ibo_purchase_order, '') LIKE '%' || IFNULL(@p2, '') || '%' OR IFNULL(ibo_invoice, '') LIKE '%' || IFNULL(@p2, '') || '%' OR " &
                    "IFNULL(prv_name, '') LIKE '%' || IFNULL(@p2, '') || '%') ORDER BY ibo_id DESC", findCriteria,
                    Function(r) New VibInboundOrdersVo1SDO With {
                        .IboId = Store.Str(r, "ibo_id"), .IboOwnerId = Store.Lng(r, "ibo_owner_id"), .IboDepotId = Store.Lng(r, "ibo_depot_id"),
                        .IboOrder = Store.Str(r, "ibo_order"), .IboOrder2 = Text(r, "ibo_order2"),
                        .IboPurchaseOrder = Text(r, "ibo_purchase_order"), .IboInvoice = Text(r, "ibo_invoice"),
                        .IboOrderDate = ParseStamp(Store.Str(r, "ibo_order_date")), .IboProviderId = Store.Lng(r, "ibo_provider_id"),
                        .PrvName = Text(r, "prv_name"), .IboInboundtypeId = Store.Lng(r, "ibo_inboundtype_id"),
                        .IbtDescription = Text(r, "ibt_description"),
                        .IboServiceDate = If(ParseStamp(Store.Str(r, "ibo_service_date")), ParseStamp(Store.Str(r, "ibo_created_on"))),
                        .IboNote = Text(r, "ibo_note"), .IboState = Store.Str(r, "ibo_state"), .IosDescription = Text(r, "ios_description"),
                        .IboCreatedBy = Store.Str(r, "ibo_created_by"), .IboCreatedOn = ParseStamp(Store.Str(r, "ibo_created_on")),
                        .IboModifiedBy = Text(r, "ibo_modified_by"),
                        .IboModifiedOn = If(ParseStamp(Store.Str(r, "ibo_modified_on")), ParseStamp(Store.Str(r, "ibo_created_on"))),
                        .IboQty = Store.Dec(r, "qty"), .IboQtyCs = Store.Dec(r, "qty_cs"), .IboQtyReceived = Store.Dec(r, "qty_received"),
                        .IboQtyReceivedCs = Store.Dec(r, "qty_received_cs"), .IboLines = Store.Lng(r, "lines")},
                    pOwnerId, pDepotId, If(pCriteria, "").Trim())
    End Function

    Public Function findVibInboundOrderlinesVo1Criteria(findCriteria As FindCriteria, pIboId As Long, findControl As FindControl) As VibInboundOrderlinesVo1SDO()
        Return Page("SELECT l.*, mai_sku, mai_sku2, mai_description, mai_packaging, mai_uom_handling_id, qst_name, uom_description " &
                    "FROM inbound_order_lines l JOIN items ON mai_id = iol_item_id LEFT JOIN quality_states ON qst_id = iol_qa_state_id " &
                    "JOIN uoms ON uom_id = mai_uom_handling_id WHERE iol_order_id = @p0 ORDER BY iol_id", findCriteria,
                    Function(r)
                        Dim packaging As Decimal = If(Store.Dec(r, "mai_packaging"), 1D)
                        If packaging = 0 Then packaging = 1
                        Return New VibInboundOrderlinesVo1SDO With {
                            .IolId = Store.Lng(r, "iol_id"), .IolInorderId = Store.Lng(r, "iol_order_id"), .IolItemId = Store.Lng(r, "iol_item_id"),
                            .MaiSku = Store.Str(r, "mai_sku"), .MaiSku2 = Store.Str(r, "mai_sku2"), .MaiDescription = Store.Str(r, "mai_description"),
                            .IolLot = Store.Str(r, "iol_lot"), .IolCreatedDate = ParseStamp(Store.Str(r, "iol_created_date")),
                            .IolExpiryDate = ParseStamp(Store.Str(r, "iol_expiry_date")), .IolQaStateId = Store.Lng(r, "iol_qa_state_id"),
                            .QstName = Store.Str(r, "qst_name"), .IolUomId = Store.Lng(r, "mai_uom_handling_id"),
                            .UomDescription = Store.Str(r, "uom_description"), .IolQty = Store.Dec(r, "iol_qty"),
                            .IolQtyCs = Store.Dec(r, "iol_qty") / packaging, .IolQtyReceived = Store.Dec(r, "iol_qty_received"),
                            .IolQtyReceivedCs = Store.Dec(r, "iol_qty_received") / packaging, .IolPackaging = packaging,
                            .IolLpnCode = Store.Str(r, "iol_lpn_code"), .ItuUnitsPalletValue = packaging}
                    End Function, pIboId)
    End Function

    ''' <summary>
    ''' Saves an order header and its lines ("IolId;MaiId;IolQty;IolQaStateId;IolLot;IolCreatedDate;
    ''' IolExpiryDate;IolLpnCode;" joined by ','). iboId 0 creates the order with its receiving task
    ''' (an IB task at the depot's first dock); otherwise the order is updated, its lines replaced
    ''' by the list (lines already received are kept). Returns the order id.
    ''' </summary>
    Public Function createInboundOrder(iboOwnerId As Long, iboDepotId As Long, iboId As Long, iboOrder As String, iboOrder2 As String, iboPurchaseOrder As String, iboInvoice As String, iboDate As String, iboServiceDate As String, iboProviderId As Long, iboInboundTypeId As Long, iboState As String, iboNotes As String, iboLines As String, uName As String) As Long
        Dim lines As New List(Of Object())
        For Each text As String In If(iboLines, "").Split(","c)
            If text.Trim() = String.Empty Then Continue For
            Dim f As String() = text.Split(";"c)
            Dim itemId As Long = CLng(ParseNumber(f(1)))
            If _db.Query("SELECT 1 FROM items WHERE mai_id = @p0 AND mai_owner_id = @p1", Function(r) 1, itemId, iboOwnerId).Count = 0 Then
                Throw New Exception(ProductUnknown)
            End If
            Dim qty As Decimal = ParseNumber(f(2))
            If qty <= 0 Then Throw New Exception(QtyOverTotal)
            Dim qaState As Object = If(f(3).Trim() = "", Nothing, CObj(CLng(ParseNumber(f(3)))))
            lines.Add(New Object() {If(f(0).Trim() = "", 0L, CLng(ParseNumber(f(0)))), itemId, qty, qaState, Blank(f(4)),
                                    DbDate(f(5)), DbDate(f(6)), Blank(f(7))})
        Next
        Dim now As String = Stamp(Date.Now)
        If iboId = 0 Then
            _db.Execute("INSERT INTO inbound_orders (ibo_owner_id, ibo_depot_id, ibo_order, ibo_order2, ibo_purchase_order, ibo_invoice, " &
                        "ibo_order_date, ibo_service_date, ibo_provider_id, ibo_inboundtype_id, ibo_state, ibo_note, ibo_created_by, ibo_created_on) " &
                        "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13)",
                        iboOwnerId, iboDepotId, iboOrder, Blank(iboOrder2), Blank(iboPurchaseOrder), Blank(iboInvoice), DbDate(iboDate),
                        DbDate(iboServiceDate), iboProviderId, iboInboundTypeId, If(Blank(iboState), "PE"), Blank(iboNotes), uName, now)
            iboId = LastId()
            Dim docks = _db.Query("SELECT loc_id, loc_code FROM locations WHERE loc_depot_id = @p0 AND loc_type = 'P' ORDER BY loc_id LIMIT 1",
                                  Function(r) New Object() {Store.Lng(r, "loc_id"), Store.Str(r, "loc_code")}, iboDepotId)
            Dim dock As Object() = If(docks.Count = 0, New Object() {Nothing, Nothing}, docks(0))
            _db.Execute("INSERT INTO inbound_tasks (tib_order_id, tib_dock_id) VALUES (@p0, @p1)", iboId, dock(0))
            Dim tibId As Long = LastId()
            Dim provider As String = _db.Query("SELECT prv_name FROM providers WHERE prv_id = @p0", Function(r) Store.Str(r, "prv_name"), iboProviderId).FirstOrDefault()
            _db.Execute("INSERT INTO tasks (tsk_owner_id, tsk_depot_id, tsk_task_type, tsk_name, tsk_priority, tsk_state, tsk_description, " &
                        "tsk_notes, tsk_order_id, tsk_ref_id, tsk_enabled_date) VALUES (@p0, @p1, 'IB', @p2, 1, 'Activa', @p3, @p4, @p5, @p6, @p7)",
                        iboOwnerId, iboDepotId, "Recepcion " & iboOrder, "Recibir " & iboOrder & If(provider Is Nothing, "", " de " & provider),
                        dock(1), iboId, tibId, now)
        Else
            Dim changed As Integer = _db.Execute(
                "UPDATE inbound_orders SET ibo_order = @p3, ibo_order2 = @p4, ibo_purchase_order = @p5, ibo_invoice = @p6, ibo_order_date = @p7, " &
                "ibo_service_date = @p8, ibo_provider_id = @p9, ibo_inboundtype_id = @p10, ibo_note = @p11, ibo_modified_by = @p12, ibo_modified_on = @p13 " &
                "WHERE ibo_id = @p0 AND ibo_owner_id = @p1 AND ibo_depot_id = @p2",
                iboId, iboOwnerId, iboDepotId, iboOrder, Blank(iboOrder2), Blank(iboPurchaseOrder), Blank(iboInvoice), DbDate(iboDate),
                DbDate(iboServiceDate), iboProviderId, iboInboundTypeId, Blank(iboNotes), uName, now)
            If changed = 0 Then Throw New Exception(NoInboundOrders)
            Dim kept As String = String.Join(",", lines.Select(Function(l) CLng(l(0)).ToString(CultureInfo.InvariantCulture)).Concat({"0"}))
            _db.Execute("DELETE FROM inbound_order_lines WHERE iol_order_id = @p0 AND iol_qty_received = 0 AND iol_id NOT IN (" & kept & ")", iboId)
        End If
        For Each l As Object() In lines
            Dim updated As Integer = 0
            If CLng(l(0)) <> 0 Then
                updated = _db.Execute("UPDATE inbound_order_lines SET iol_item_id = @p2, iol_qty = @p3, iol_qa_state_id = @p4, iol_lot = @p5, " &
                                      "iol_created_date = @p6, iol_expiry_date = @p7, iol_lpn_code = @p8 WHERE iol_id = @p0 AND iol_order_id = @p1",
                                      l(0), iboId, l(1), l(2), l(3), l(4), l(5), l(6), l(7))
            End If
            If updated = 0 Then
                _db.Execute("INSERT INTO inbound_order_lines (iol_order_id, iol_item_id, iol_qty, iol_qa_state_id, iol_lot, iol_created_date, " &
                            "iol_expiry_date, iol_lpn_code) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                            iboId, l(1), l(2), l(3), l(4), l(5), l(6), l(7))
            End If
        Next
        Return iboId
    End Function

#End Region

#Region "Receiving"

    ''' <summary>
    ''' Lines of the inbound task's order whose item has the code (SKU, second SKU or EAN), as '|'
    ''' rows: [0] titles (30 fixed, then the item's attribute names), then one row per line with the
    ''' attribute cells 'attrId~listId~labelValue~defaultValue~readOnly~required'. Quantities are in
    ''' the handling unit, which is also the inbound unit; column 25 is what is left to receive.
    ''' </summary>
    Public Function findVinInbOrderLinesByCodeVOCriteria(pOwnerId As Long, pDepotId As Long, pRefId As Long, pCode As String) As String()
        Dim code As String = If(pCode, "").Trim()
        Dim rows = _db.Query(
            "SELECT l.*, i.*, h.uom_code, h.uom_description AS h_description, p.uom_description AS p_description " &
            "FROM inbound_tasks JOIN inbound_orders ON ibo_id = tib_order_id JOIN inbound_order_lines l ON iol_order_id = ibo_id " &
            "JOIN items i ON mai_id = iol_item_id JOIN uoms h ON h.uom_id = mai_uom_handling_id LEFT JOIN uoms p ON p.uom_id = mai_uom_packing_id " &
            "WHERE tib_id = @p0 AND ibo_owner_id = @p1 AND ibo_depot_id = @p2 AND @p3 <> '' " &
            "AND (mai_sku = @p3 OR mai_sku2 = @p3 OR mai_ean_handling = @p3) ORDER BY iol_id",
            Function(r)
                Dim packingId As Long? = Store.Lng(r, "mai_uom_packing_id")
                Dim qty As Decimal = CDec(Store.Dec(r, "iol_qty")), received As Decimal = CDec(Store.Dec(r, "iol_qty_received"))
                Return New String() {
                    Store.Str(r, "iol_id"), Store.Str(r, "mai_id"), Store.Str(r, "mai_sku"), Store.Str(r, "mai_sku2"), Store.Str(r, "mai_description"),
                    Store.Str(r, "uom_code"), Store.Str(r, "mai_uom_handling_id"), Store.Str(r, "h_description"),
                    Store.Str(r, "mai_uom_handling_id"), Store.Str(r, "h_description"), "1",
                    If(Store.Str(r, "iol_qa_state_id"), Store.Str(r, "mai_qa_state_default")), "",
                    Store.Str(r, "mai_lot"), Store.Str(r, "iol_lot"), Store.Str(r, "mai_created_date"), ShowDate(Store.Str(r, "iol_created_date")),
                    Store.Str(r, "mai_expiry_date"), ShowDate(Store.Str(r, "iol_expiry_date")),
                    If(Store.Str(r, "uom_code") = "KG", "Y", "N"), "", Store.Str(r, "mai_serial_number"), "",
                    Num(qty), Num(received), Num(Math.Max(qty - received, 0)),
                    If(packingId.HasValue, packingId.Value.ToString(), Store.Str(r, "mai_uom_handling_id")),
                    If(Store.Str(r, "p_description"), Store.Str(r, "h_description")), Num(CDec(Store.Dec(r, "mai_packaging"))),
                    Store.Str(r, "mai_ean_handling")}
            End Function, pRefId, pOwnerId, pDepotId, code)
        If rows.Count = 0 Then Return Nothing

        Dim itemId As Long = CLng(rows(0)(1))
        Dim attributes = _db.Query("SELECT * FROM item_attributes WHERE iat_item_id = @p0 ORDER BY iat_sequence, iat_id",
                                   Function(r) New String() {Store.Str(r, "iat_name"),
                                       String.Join("~", Store.Str(r, "iat_id"), Store.Str(r, "iat_list_id"), "", If(Store.Str(r, "iat_default_value"), ""),
                                                   Store.Str(r, "iat_read_only"), Store.Str(r, "iat_required"))}, itemId)
        Dim titles As String() = {"IolId", "ItemId", "Sku", "Sku2", "Descripcion", "UomHandlingCode", "UomHandlingId", "UomHandlingDesc",
                                  "UomInboundId", "UomInboundDesc", "UomInboundEachValue", "QualityStateId", "Reserved12", "MaiLot", "Lot",
                                  "MaiCreatedDate", "CreatedDate", "MaiExpiryDate", "ExpiryDate", "MaiWeighing", "Weight", "MaiSerialNumber",
                                  "Serials", "QtyOrdered", "QtyReceived", "Qty", "UomPackingId", "UomPackingDesc", "MaiPackaging", "EanCode"}
        Dim result As New List(Of String)
        result.Add(String.Join("|", titles.Concat(attributes.Select(Function(a) a(0)))))
        For Each row As String() In rows
            Dim cells As IEnumerable(Of String) = row.Select(Function(c) If(c, ""))
            If CLng(row(1)) = itemId Then cells = cells.Concat(attributes.Select(Function(a) a(1)))
            result.Add(String.Join("|", cells))
        Next
        Return result.ToArray()
    End Function

    ''' <summary>
    ''' Receives qty (handling units) of an item of the inbound task's order into the LPN with that
    ''' code: a new code makes a new open LPN; an existing one must be this owner's and depot's and
    ''' still open. The quantity is booked on the item's order lines in order and may not exceed
    ''' what is left of them. Dates arrive as dd/MM/yyyy, serials '^'-joined, attributes
    ''' 'attrId:valueId,...'.
    ''' </summary>
    Public Sub createInboundLine(ownerId As Long, depotId As Long, tib_id As Long, itemId As Long, lpnCode As String, qty As Decimal, lot As String, createdDate As String, expDate As String, wheigh As Decimal, serialNumbers As String, qualityStateId As Long, fields As String, uName As String)
        Dim taskIds = _db.Query("SELECT tsk_id FROM tasks JOIN inbound_tasks ON tib_id = tsk_ref_id WHERE tsk_task_type = 'IB' AND tib_id = @p0 " &
                                "AND tsk_owner_id = @p1 AND tsk_depot_id = @p2", Function(r) r.GetInt64(0), tib_id, ownerId, depotId)
        If taskIds.Count = 0 Then Throw New Exception(NoInboundOrders)
        Dim lines = _db.Query("SELECT iol_id, iol_qty - iol_qty_received AS pending FROM inbound_order_lines JOIN inbound_tasks ON tib_order_id = iol_order_id " &
                              "WHERE tib_id = @p0 AND iol_item_id = @p1 ORDER BY iol_id",
                              Function(r) New Object() {Store.Lng(r, "iol_id"), CDec(Store.Dec(r, "pending"))}, tib_id, itemId)
        If lines.Count = 0 Then Throw New Exception(ProductUnknown)
        If qty <= 0 OrElse qty > lines.Sum(Function(l) CDec(l(1))) Then Throw New Exception(QtyOverTotal)
        Dim code As String = If(lpnCode, "").Trim()
        If code = String.Empty Then Throw New Exception(LpnUnknown)

        Dim lpns = _db.Query("SELECT lpn_id, lpn_owner_id, lpn_depot_id, lpn_state_id FROM lpns WHERE lpn_code = @p0",
                             Function(r) New Long() {r.GetInt64(0), r.GetInt64(1), r.GetInt64(2), r.GetInt64(3)}, code)
        Dim lpnId As Long
        If lpns.Count = 0 Then
            _db.Execute("INSERT INTO lpns (lpn_code, lpn_owner_id, lpn_depot_id, lpn_state_id) VALUES (@p0, @p1, @p2, 1)", code, ownerId, depotId)
            lpnId = LastId()
        ElseIf lpns(0)(1) <> ownerId OrElse lpns(0)(2) <> depotId OrElse lpns(0)(3) <> 1 Then
            Throw New Exception(LpnExists)
        Else
            lpnId = lpns(0)(0)
        End If
        _db.Execute("INSERT OR IGNORE INTO inbound_task_lpns (itl_task_id, itl_lpn_id, itl_username) VALUES (@p0, @p1, @p2)", taskIds(0), lpnId, uName)

        ' Each serial arrives as the capture dialog's '"Name":"value"' pairs; the values are kept.
        Dim serials As String = Blank(String.Join(",", If(serialNumbers, "").Split("^"c).Where(Function(s) s.Trim() <> "").Select(
            Function(s) If(s.Contains(""""), String.Join("/", s.Split(","c).Select(Function(p) p.Split(":"c).Last().Trim().Trim("{"c, "}"c, """"c))), s.Trim()))))
        _db.Execute("INSERT INTO lpn_items (lpi_lpn_id, lpi_item_id, lpi_qty, lpi_qa_state_id, lpi_lot, lpi_created_date, lpi_expiry_date, lpi_serial, lpi_weight) " &
                    "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)",
                    lpnId, itemId, qty, If(qualityStateId = 0, Nothing, CObj(qualityStateId)), Blank(lot), DbDate(createdDate), DbDate(expDate),
                    serials, If(wheigh > 0, CObj(wheigh), Nothing))
        Dim lpiId As Long = LastId()
        For Each pair As String In If(fields, "").Split(","c)
            Dim kv As String() = pair.Split(":"c)
            If kv.Length < 2 OrElse kv(0).Trim() = "" OrElse kv(1).Trim() = "" Then Continue For
            _db.Execute("INSERT INTO lpn_item_attributes (lia_lpi_id, lia_attribute_id, lia_value_id) VALUES (@p0, @p1, @p2)",
                        lpiId, CLng(kv(0).Trim()), CLng(kv(1).Trim()))
        Next

        Dim left As Decimal = qty
        For i As Integer = 0 To lines.Count - 1
            Dim part As Decimal = If(i = lines.Count - 1, left, Math.Min(left, CDec(lines(i)(1))))
            If part <= 0 Then Continue For
            _db.Execute("UPDATE inbound_order_lines SET iol_qty_received = iol_qty_received + @p0 WHERE iol_id = @p1", part, lines(i)(0))
            _db.Execute("INSERT INTO inbound_receipts (ibr_tib_id, ibr_line_id, ibr_lpi_id, ibr_qty, ibr_username) VALUES (@p0, @p1, @p2, @p3, @p4)",
                        tib_id, lines(i)(0), lpiId, part, uName)
            left -= part
        Next
        _db.Execute("UPDATE inbound_orders SET ibo_state = 'PR' WHERE ibo_id = (SELECT tib_order_id FROM inbound_tasks WHERE tib_id = @p0) AND ibo_state = 'PE'", tib_id)
    End Sub

    ''' <summary>Closes the LPN (by code, or by id as text) and places it at the location of that type.</summary>
    Public Sub closeInboundTaskContainer(pOwnerId As Long, pDepotId As Long, pTskId As Long, pLpnCode As String, pLocationType As String, pLocationId As Long, pUserName As String)
        Dim code As String = If(pLpnCode, "").Trim()
        Dim ids = _db.Query("SELECT lpn_id FROM lpns WHERE (lpn_code = @p0 OR CAST(lpn_id AS TEXT) = @p0) AND lpn_owner_id = @p1 AND lpn_depot_id = @p2",
                            Function(r) r.GetInt64(0), code, pOwnerId, pDepotId)
        If ids.Count = 0 Then Throw New Exception(LpnUnknown)
        Dim locations = _db.Query("SELECT loc_id FROM locations WHERE loc_id = @p0 AND loc_type = @p1 AND loc_depot_id = @p2",
                                  Function(r) r.GetInt64(0), pLocationId, pLocationType, pDepotId)
        If locations.Count = 0 Then Throw New Exception(LocationUnknown)
        _db.Execute("UPDATE lpns SET lpn_state_id = 2, lpn_location_id = @p0 WHERE lpn_id = @p1", locations(0), ids(0))
        _db.Execute("INSERT OR IGNORE INTO inbound_task_lpns (itl_task_id, itl_lpn_id, itl_username) " &
                    "SELECT tsk_id, @p1, @p2 FROM tasks WHERE tsk_id = @p0", pTskId, ids(0), pUserName)
    End Sub

    ''' <summary>Records a reprint of qty labels of the item (by SKU) for the task.</summary>
    Public Sub printInboundLabels(pOwnerId As Long, pDepotId As Long, pTskId As Long, pItemSku As String, pQty As Long, pUserName As String)
        If _db.Query("SELECT 1 FROM tasks WHERE tsk_id = @p0 AND tsk_owner_id = @p1 AND tsk_depot_id = @p2", Function(r) 1, pTskId, pOwnerId, pDepotId).Count = 0 Then
            Throw New Exception(NoInboundOrders)
        End If
        Dim items = _db.Query("SELECT mai_id FROM items WHERE mai_owner_id = @p0 AND (mai_sku = @p1 OR mai_sku2 = @p1)",
                              Function(r) r.GetInt64(0), pOwnerId, If(pItemSku, "").Trim())
        If items.Count = 0 Then Throw New Exception(ProductUnknown)
        _db.Execute("INSERT INTO inbound_label_prints (ilp_task_id, ilp_item_id, ilp_qty, ilp_username) VALUES (@p0, @p1, @p2, @p3)",
                    pTskId, items(0), pQty, pUserName)
    End Sub

#End Region

#Region "Inbound helpers"

    Private Function LastId() As Long
        Return _db.Query("SELECT last_insert_rowid()", Function(r) r.GetInt64(0))(0)
    End Function

    ''' <summary>A text column, "" when empty (the order list copies these into DataRows, which refuse Nothing).</summary>
    Private Shared Function Text(r As IDataRecord, name As String) As String
        Return If(Store.Str(r, name), "")
    End Function

    Private Shared Function Blank(s As String) As String
        Return If(String.IsNullOrWhiteSpace(s), Nothing, s.Trim())
    End Function

    Private Shared Function Num(d As Decimal) As String
        Return d.ToString("0.####", CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ParseNumber(s As String) As Decimal
        Return Decimal.Parse(s.Trim().Replace(",", "."), NumberStyles.Number, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>A store date-time ('yyyy-MM-dd' with or without the time) as a Date; Nothing when empty.</summary>
    Private Shared Function ParseStamp(s As String) As Date?
        If String.IsNullOrEmpty(s) Then Return Nothing
        Return Date.ParseExact(s, {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd"}, CultureInfo.InvariantCulture, DateTimeStyles.None)
    End Function

    ''' <summary>A client's date (dd/MM/yyyy with any separator, or a full date text) as 'yyyy-MM-dd'; Nothing when empty.</summary>
    Private Shared Function DbDate(s As String) As String
        If String.IsNullOrWhiteSpace(s) Then Return Nothing
        Dim d As Date
        Dim text As String = s.Trim()
        If Date.TryParseExact(text.Replace("-", "/").Replace(".", "/"), {"dd/MM/yyyy", "d/M/yyyy", "dd/MM/yyyy HH:mm:ss", "d/M/yyyy H:mm:ss"},
                              CultureInfo.InvariantCulture, DateTimeStyles.None, d) OrElse
           Date.TryParse(text, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
            Return d.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
        End If
        Throw New FormatException("Fecha no valida: " & text)
    End Function

    ''' <summary>A store date as the client's dd/MM/yyyy text; empty when there is none.</summary>
    Private Shared Function ShowDate(s As String) As String
        Dim d As Date? = ParseStamp(s)
        Return If(d.HasValue, d.Value.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture), "")
    End Function

#End Region
End Class
