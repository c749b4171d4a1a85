' Stand-in for the back-end SOAP service DalvodexAMService: stock area (LPN and stock finders, LPN
' interface and labels, putaway tasks, relocations and transfers).
Imports System.Data
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports DalvoDex.BrireRa

Partial Public Class Operations
    Private Const LpnNotFound As String = "PAL-002: Etiqueta no identificada!"
    Private Const LocationNotFound As String = "UBC-002: Ubicacion no identificada!"
    Private Const ItemNotFound As String = "PRD-002: Producto no identificado!"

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
    ''' An LPN not of this owner and depot gives no elements.
    ''' </summary>
    Public Function findTinLpnByCodeVOCriteria(pOwnerId As Long, pDepotId As Long, pLpnCode As String, pSortExpression As String, pSkip As Long, pTake As Long) As String()
        Dim lpn = FindLpn(pOwnerId, pDepotId, pLpnCode)
        If lpn Is Nothing Then Return Nothing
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
    ''' Stock of one SKU in the depot: [0] count, [1] titles, [2...] rows, laid out as ConsultaMaterialFrm_Mod
    ''' reads them (Unidades - Reserva = the free quantity). pIncLocations / pIncInbPltf / pIncOubPltf ('Y'/'N')
    ''' take stock in rack positions / reception docks (MR-) / dispatch docks and traffic areas.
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
            "WHERE lpn_owner_id = @p0 AND lpn_depot_id = @p1 AND mai_sku = @p2 AND lpi_qty > 0 " &
            "AND ((loc_type = 'U' AND @p3 = 'Y') OR (loc_type = 'P' AND loc_code LIKE '%R-%' AND @p4 = 'Y') " &
            "OR (loc_type <> 'U' AND NOT (loc_type = 'P' AND loc_code LIKE '%R-%') AND @p5 = 'Y'))"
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
                        .MaiEan13 = Store.Str(r, "mai_ean_handling"),
                        .MaiSerialNumber = Store.Str(r, "mai_serial_number"), .LpiSerial = Store.Str(r, "lpi_serial"),
                        .MaiLot = Store.Str(r, "mai_lot"), .LpiLot = Store.Str(r, "lpi_lot"),
                        .MaiExpiryDate = Store.Str(r, "mai_expiry_date"), .LpiExpiryDate = Day(Store.Str(r, "lpi_expiry_date")),
                        .MaiCreatedDate = Store.Str(r, "mai_created_date"), .LpiCreatedDate = Day(Store.Str(r, "lpi_created_date")),
                        .MaiWeighing = If(Store.Dec(r, "lpi_weight").HasValue, "Y", "N"), .LpiWeight = Store.Dec(r, "lpi_weight"),
                        .MaiField1 = "N", .MaiField2 = "N", .MaiField3 = "N", .MaiField4 = "N", .MaiField5 = "N",
                        .LpiCreatedOn = Day(Store.Str(r, "lpi_created_on")), .LpiModifiedOn = Day(Store.Str(r, "lpi_modified_on"))},
                    pLpiId, pDepotId, pOwnerId)
    End Function

#End Region

#Region "Stock helpers"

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

    ''' <summary>A stored 'yyyy-MM-dd[ HH:mm:ss]' text as a date, or Nothing.</summary>
    Private Shared Function Day(text As String) As Date?
        If String.IsNullOrEmpty(text) Then Return Nothing
        Return Date.Parse(text, CultureInfo.InvariantCulture)
    End Function

#End Region
End Class
