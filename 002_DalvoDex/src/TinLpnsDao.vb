' Groups the container (LPN) operations of DalvodexAMService: lookups by code or by location, a
' row count for paging, a check that an LPN is linked to an outbound order, and commands that
' transfer, relocate or open LPNs. Lookups trim the incoming code, set a fetch window and turn off
' translation retrieval before calling the service. Single-row lookups return the first element or
' Nothing, while list lookups return an empty array in place of Nothing. Commands pass their
' arguments through, at times reshaped or reordered to fit the service's signature. Every method
' logs any exception to the debug output and rethrows it.
Imports DalvoDex.BrireRa
Public Class TinLpnsDao

    Private DalvodexAMService As DalvodexAMService

    Sub New()
        DalvodexAMService = New DalvodexAMService
    End Sub

#Region "OLD"
    ''' <summary>
    ''' Returns up to 500 matches for the trimmed code, and rows beyond that are not fetched. Code
    ''' must not be Nothing, because Trim is called on it and the resulting exception would be
    ''' logged and rethrown.
    ''' </summary>
    Public Function findVinLpnsVo2Criteria(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Code As String) As BrireRa.VinLpnsVo2SDO()
        Try
            ' Trimming drops surrounding spaces, so " L001 " is searched as "L001".
            Code = Code.Trim
            Dim criteria As New FindCriteria
            criteria.fetchSize = 500
            criteria.fetchStart = 0

            Dim control As New FindControl
            control.retrieveAllTranslations = False

            Dim items As BrireRa.VinLpnsVo2SDO() = _
                DalvodexAMService.findVinLpnsVo2Criteria(criteria, OwnerId, DepotId, Code, control)

            If items Is Nothing Then Return (New List(Of BrireRa.VinLpnsVo2SDO)).ToArray
            Return items
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnsDao.findVinLpnsVo2Criteria'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function
#End Region

#Region "NEW"
    ''' <summary>
    ''' Looks up a single container by code. One row is requested, and the first element is
    ''' returned, or Nothing when the service returns Nothing.
    ''' </summary>
    Public Function findVinLpnsVo6ByCodeCriteria(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Code As String) As BrireRa.VinLpnsVo6SDO
        Try
            Code = Code.Trim
            Dim criteria As New FindCriteria
            criteria.fetchSize = 1
            criteria.fetchStart = 0

            Dim control As New FindControl
            control.retrieveAllTranslations = False

            Dim containers As BrireRa.VinLpnsVo6SDO() = _
                DalvodexAMService.findVinLpnsVo6ByCodeCriteria(criteria, OwnerId, DepotId, Code, control)

            If containers Is Nothing Then Return Nothing
            Return containers(0)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnsDao.findVinLpnsVo6ByCodeCriteria'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns a page of containers at a location, narrowed by LPN code. FetchStart and FetchSize
    ''' set the window, and getVinLpnsVo6RowCount gives the total for the same filters.
    ''' </summary>
    Public Function VinLpnsVo6GetByLocation(ByVal FetchStart As Integer, ByVal FetchSize As Integer, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpnCode As String, ByVal LocationId As Long, ByVal LocationType As String) As BrireRa.VinLpnsVo6SDO()
        Try
            LpnCode = LpnCode.Trim
            Dim criteria As New FindCriteria
            criteria.fetchSize = FetchSize
            criteria.fetchStart = FetchStart
            Dim control As New FindControl
            control.retrieveAllTranslations = False
            Dim containers As BrireRa.VinLpnsVo6SDO() = _
                DalvodexAMService.findVinLpnsVo6CriteriaByLocation(criteria, OwnerId, DepotId, LpnCode, LocationId, LocationType, control)
            ' Turns a Nothing reply into an empty array, so paging code can rely on a non-null
            ' result.
            If containers Is Nothing Then Return (New List(Of BrireRa.VinLpnsVo6SDO)).ToArray

            Return containers
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnsDao.findVinLpnsVo6ByCodeCriteria'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Counts containers for the same filters as VinLpnsVo6GetByLocation. The code is trimmed here
    ''' too, so both calls match the same rows.
    ''' </summary>
    Public Function getVinLpnsVo6RowCount(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpnCode As String, ByVal LocationId As Long, ByVal LocationType As String) As Long
        Try
            LpnCode = LpnCode.Trim
            ' The service expects LocationType before LocationId, the reverse of this method's
            ' parameter order.
            Dim NumContainers As Long = _
                DalvodexAMService.getVinLpnsVo6RowCount(OwnerId, DepotId, LpnCode, LocationType, LocationId)

            Return NumContainers
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnsDao.getVinLpnsVo6RowCount'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function



#End Region

    ''' <summary>
    ''' Answers whether the trimmed LPN code is linked to the outbound order. One row is enough,
    ''' because only its presence matters.
    ''' </summary>
    Public Function VinOutboundOrdersContainsLpn(ByVal OutboundOrderId As Long, ByVal LpnCode As String) As Boolean
        Try
            LpnCode = LpnCode.Trim
            Dim criteria As New FindCriteria
            criteria.fetchSize = 1
            criteria.fetchStart = 0

            Dim control As New FindControl
            control.retrieveAllTranslations = False

            Dim containers As BrireRa.VinLpnOutboundOrdersVo1SDO() = _
                DalvodexAMService.findVinLpnOutboundOrdersVo1Criteria(criteria, OutboundOrderId, LpnCode, control)

            ' The result depends only on whether the service returns an array or Nothing; the rows
            ' are not inspected.
            If containers Is Nothing Then Return False
            Return True
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnsDao.VinOutboundOrdersContainsLpn'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Looks up one container by trimmed code. The service takes the code before owner and depot.
    ''' </summary>
    Public Function findVinLpnsVo3CriteriaByCode(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Code As String) As BrireRa.VinLpnsVo3SDO
        Try
            Code = Code.Trim
            Dim criteria As New FindCriteria
            criteria.fetchSize = 1
            criteria.fetchStart = 0

            Dim control As New FindControl
            control.retrieveAllTranslations = False

            Dim containers As BrireRa.VinLpnsVo3SDO() = DalvodexAMService.findVinLpnsVo3CriteriaByCode(criteria, Code, OwnerId, DepotId, control)

            If containers Is Nothing Then Return Nothing
            Return containers(0)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnsDao.findVinLpnsVo3CriteriaByCode'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function




    ''' <summary>
    ''' Moves a quantity of one LPN item into the destination LPN. The item id and quantity are
    ''' encoded as one "itemId;quantity" string, so item 42 with Qyt 3 becomes "42;3".
    ''' </summary>
    Public Sub TransferLnps(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SrcLpnId As Long, ByVal SrcLpnItemId As Long, ByVal DstLpnId As Long, ByVal Qyt As Decimal, ByVal UName As String)
        Try
            DalvodexAMService.transferLpn(OwnerId, DepotId, CStr(SrcLpnItemId) & ";" & CStr(Qyt), DstLpnId, UName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnsDao.TransferLnps'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' LpnId arrives as text and is converted with CLng, so a non-numeric value throws before the
    ''' service is called.
    ''' </summary>
    Public Sub RelocateLpn(ByVal LpnId As String, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LocationType As String, ByVal LocationId As Long, ByVal UName As String)
        Try
            DalvodexAMService.relocateLpn(CLng(LpnId), OwnerId, DepotId, LocationType, LocationId, UName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnsDao.RelocateLpns'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Relocates several items in one call. LpiIds is handed over as a single string, placed before
    ''' owner and depot.
    ''' </summary>
    Public Sub RelocateLnps(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpiIds As String, ByVal LocationType As String, ByVal LocationId As Long, ByVal UName As String)
        Try
            DalvodexAMService.relocateLpns(LpiIds, OwnerId, DepotId, LocationType, LocationId, UName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.RelocateLpns'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Overload that takes a ready-built Data string for the transfer into LpnId, in the form the
    ''' single-item overload builds.
    ''' </summary>
    Public Sub TransferLnps(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpnId As Long, ByVal Data As String, ByVal UName As String)
        Try
            DalvodexAMService.transferLpn(OwnerId, DepotId, Data, LpnId, UName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnsDao.TransferLnps'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Transfers and relocates in one service call. Source LPN, item, destination and quantity are
    ''' passed as separate values, not as the encoded string used by TransferLnps.
    ''' </summary>
    Public Sub TransferAndLocateLnp(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SrcLpnId As Long, ByVal SrcLpnItemId As Long, ByVal DstLpnId As Long, ByVal Qyt As Decimal, ByVal LocationType As String, ByVal LocationId As Long, ByVal UName As String)
        Try
            DalvodexAMService.transferAndLocateLpn(OwnerId, DepotId, SrcLpnId, SrcLpnItemId, DstLpnId, Qyt, LocationType, LocationId, UName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnsDao.TransferLnps'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Passes the LPN id and user to the service's open-interface call. Nothing is returned, so
    ''' success means only that no exception was raised.
    ''' </summary>
    Public Sub LpnOpenInterface(ByVal LpnId As Long, ByVal UName As String)

        Try
            DalvodexAMService.lpnOpenInterface(LpnId, UName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnsDao.LpnOpenInterface'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' Looks up one container by trimmed code and returns Nothing both for a Nothing reply and for
    ''' an empty array.
    ''' </summary>
    Public Function findVinLpnsVo7Criteria(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpnCode As String) As BrireRa.VinLpnsVo7SDO
        Try
            LpnCode = LpnCode.Trim
            Dim criteria As New FindCriteria
            criteria.fetchSize = 1
            criteria.fetchStart = 0

            Dim control As New FindControl
            control.retrieveAllTranslations = False

            Dim containers As BrireRa.VinLpnsVo7SDO() = DalvodexAMService.findVinLpnsVo7ByCodeCriteria(criteria, LpnCode, OwnerId, DepotId, control)
            If containers Is Nothing Then Return Nothing
            If containers.Length = 0 Then Return Nothing
            Return containers(0)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnsDao.findVinLpnsVo7Criteria'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function

End Class
