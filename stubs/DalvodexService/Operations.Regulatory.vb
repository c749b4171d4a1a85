' Stand-in for the back-end SOAP service DalvodexAMService, which can't be had here.
' Regulatory work ("Trabajos", service.md §2.16): the work task lines of an LPN and ticking them off.
Imports System.Data
Imports DalvoDex.BrireRa

Partial Public Class Operations

#Region "Regulatory (inbound works)"

    ''' <summary>The work lines of an LPN: one per LPN item and work, with the item and whether it is done.</summary>
    Public Function findVibVibInboundworkTasklinesVo2Criteria(findCriteria As FindCriteria, p_lpn_id As Long, findControl As FindControl) As VibInboundworkTasklinesVo2SDO()
        Return Page("SELECT iwl_id, iwl_task_id, iwl_lpn_id, mai_sku, mai_description, lpi_lot, lpi_serial, iwl_work_name, iwl_worked " &
                    "FROM inboundwork_tasklines JOIN lpn_items ON lpi_id = iwl_lpi_id JOIN items ON mai_id = lpi_item_id " &
                    "WHERE iwl_lpn_id = @p0 ORDER BY iwl_id", findCriteria,
                    Function(r) New VibInboundworkTasklinesVo2SDO With {
                        .IwlId = Store.Lng(r, "iwl_id"), .IwtTaskId = Store.Lng(r, "iwl_task_id"), .IwtLpnId = Store.Lng(r, "iwl_lpn_id"),
                        .MaiSku = Store.Str(r, "mai_sku"), .MaiDescription = Store.Str(r, "mai_description"),
                        .LpiLot = Store.Str(r, "lpi_lot"), .LpiSerial = Store.Str(r, "lpi_serial"),
                        .IwkName = Store.Str(r, "iwl_work_name"), .IwlWorked = Store.Str(r, "iwl_worked")}, p_lpn_id)
    End Function

    ''' <summary>
    ''' pdata: "lineId:Y|N" pairs joined by ',' (RegulatoryCodeFrm.Guardar). Every line must exist;
    ''' an unknown one fails the whole call before anything is written.
    ''' </summary>
    Public Sub updateInboundWorkTaskLines(pdata As String, uName As String)
        Dim pairs = (If(pdata, "")).Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries).
            Select(Function(p) p.Split(":"c)).ToList()
        For Each p As String() In pairs
            Dim id As Long
            If p.Length <> 2 OrElse Not Long.TryParse(p(0), id) OrElse (p(1) <> "Y" AndAlso p(1) <> "N") OrElse
               _db.Query("SELECT 1 FROM inboundwork_tasklines WHERE iwl_id = @p0", Function(r) r.GetInt64(0), id).Count = 0 Then
                Throw New Exception("TAR-001: Linea de trabajo no identificada " & String.Join(":", p))
            End If
        Next
        For Each p As String() In pairs
            _db.Execute("UPDATE inboundwork_tasklines SET iwl_worked = @p0, iwl_modified_by = @p1, iwl_modified_on = @p2 WHERE iwl_id = @p3",
                        p(1), uName, Stamp(Date.Now), CLng(p(0)))
        Next
    End Sub

#End Region
End Class
