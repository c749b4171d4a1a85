' Wraps the LPN item calls of DalvodexAMService so callers get query settings built for them,
' empty results normalised and failures logged. Each instance creates its own service object in
' the constructor, and every method goes through it. Lookups first set a FindCriteria fetch window
' and a FindControl with retrieveAllTranslations off, then call the service. Any exception is
' written to the debug output with the method context and then rethrown to the caller.
Imports DalvoDex.BrireRa
Public Class TinLpnItemsDao

    Private DalvodexAMService As DalvodexAMService

    Sub New()
        DalvodexAMService = New DalvodexAMService
    End Sub

    ''' <summary>
    ''' Returns one page of items for the LPN code, also filtered by SKU when one is given.
    ''' FetchStart is the row offset, where 0 means the first row, and FetchSize is the page length.
    ''' If getVinLpnItemsVo4RowCount reports 45 rows and FetchSize is 20, the pages start at 0, 20
    ''' and 40.
    ''' </summary>
    Public Function findVinLpnItemsVo4ByCodeCriteria(ByVal FetchStart As Integer, ByVal FetchSize As Integer, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing) As BrireRa.VinLpnItemsVo4SDO()
        Try
            Dim criteria As New FindCriteria
            criteria.fetchSize = FetchSize
            criteria.fetchStart = FetchStart
            Dim control As New FindControl
            control.retrieveAllTranslations = False
            Dim lpnItems As BrireRa.VinLpnItemsVo4SDO() = DalvodexAMService.findVinLpnItemsVo4ByLpnIdCriteria(criteria, OwnerId, DepotId, LpnCode, Sku, control)
            ' A Nothing reply becomes an empty array, so callers can loop over it or read Length
            ' without a null check.
            If lpnItems Is Nothing Then Return (New List(Of BrireRa.VinLpnItemsVo4SDO)).ToArray
            Return lpnItems
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnItemsDao.findVinLpnItemsVo4ByCodeCriteria'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Gives the total number of matches for the same owner, depot, LPN code and SKU filters, for
    ''' use with the paged lookup above.
    ''' </summary>
    Public Function getVinLpnItemsVo4RowCount(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpnCode As String, ByVal Sku As String) As Long
        Try
            Dim NumLpnItems As Long = DalvodexAMService.getVinLpnItemsVo4RowCount(OwnerId, DepotId, LpnCode, Sku)
            Return NumLpnItems
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnItemsDao.getVinLpnsVo6RowCount'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Fetches a single row keyed by item id. The service takes LpiId, DepotId and OwnerId in that
    ''' order, the reverse of this method's owner-first parameters.
    ''' </summary>
    Public Function findVinLpnItemsVo3ById(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpiId As Long) As BrireRa.VinLpnitemsVo3SDO
        Try
            Dim criteria As New FindCriteria
            criteria.fetchSize = 1
            criteria.fetchStart = 0

            Dim control As New FindControl
            control.retrieveAllTranslations = False
            Dim lpnitems As BrireRa.VinLpnitemsVo3SDO() = DalvodexAMService.findVinLpnitemsVo3CriteriaByKey(criteria, LpiId, DepotId, OwnerId, control)
            ' A Nothing reply is passed on as Nothing, not as an empty array, so callers must test
            ' for it.
            If lpnitems Is Nothing Then Return Nothing
            Return lpnitems(0)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnItemsDao.findVinLpnItemsVo3ByLpiId'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the service's string result for the owner, depot, item, batch code and user without
    ''' changing it.
    ''' </summary>
    Public Function sp_batch_info(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal ItemId As Long, ByVal BatchCode As String, ByVal Username As String) As String
        Try
            Dim BatchId As String = DalvodexAMService.sp_batch_info(OwnerId, DepotId, ItemId, BatchCode, Username)
            Return BatchId
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnItemsDao.sp_batch_info'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try

    End Function

End Class
