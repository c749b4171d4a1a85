' Wraps calls to one DalvodexAMService instance for picking tasks. It counts and pages the LPNs of
' a task, fetches a task by key, opens and closes task containers, and creates or moves between
' picking order lines. Each method forwards its arguments, sometimes in a different order, and
' returns the service result unchanged except where noted. Every exception is written to the debug
' output and rethrown. The find methods build a FindCriteria for paging and a FindControl with
' retrieveAllTranslations switched off before calling the service.
Imports DalvoDex.BrireRa

Public Class TobPickingTasksDao

    ''' <summary>
    ''' Created along with the DAO and reused by every call made on this instance.
    ''' </summary>
    Private DalvodexAMService As DalvodexAMService = New DalvodexAMService
    ''' <summary>
    ''' Returns the count the service reports for the given task, LPN code, owner and depot. The
    ''' service takes the task id and LPN code first, so the arguments are reordered here.
    ''' </summary>
    Public Function getVobPickingTaskLpnsVo6RowCount(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal PickingTaskId As Long, ByVal LpnCode As String) As Long
        Dim mRowCount As Long
        Try
            mRowCount = DalvodexAMService.getVobPickingTaskLpnsVo6RowCount(PickingTaskId, LpnCode, OwnerId, DepotId)
            Return mRowCount
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Exception on 'TinLpnsDao.getVinLpnsVo6RowCount'" & vbLf & e.Message)
            Throw e
        End Try
    End Function


    ''' <summary>
    ''' FetchStart and FetchSize are copied into the FindCriteria that tells the service which page
    ''' of rows to return.
    ''' </summary>
    Public Function findVobPickingtask_lpns_vo6CriteriaByTask(ByVal FetchStart As Integer, ByVal FetchSize As Integer, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal PickingTaskId As Long, ByVal LpnCode As String) As VobPickingtask_lpns_vo6SDO()
        Dim mFindCriteria As FindCriteria
        Dim mFindControl As FindControl
        Dim mVobPickingTaskVo3SDO As VobPickingtask_lpns_vo6SDO()
        Try
            mFindCriteria = New FindCriteria
            mFindCriteria.fetchSize = FetchSize
            mFindCriteria.fetchStart = FetchStart
            mFindControl = New FindControl
            mFindControl.retrieveAllTranslations = False
            mVobPickingTaskVo3SDO = DalvodexAMService.findVobPickingtask_lpns_vo6CriteriaByTask(mFindCriteria, PickingTaskId, OwnerId, DepotId, LpnCode, mFindControl)
            ' A Nothing result becomes an empty array, so callers can loop over the result without
            ' checking for Nothing.
            If mVobPickingTaskVo3SDO Is Nothing Then
                Return (New List(Of VobPickingtask_lpns_vo6SDO)).ToArray
            Else
                ' The array is reversed in place before it is returned, so callers get the rows in
                ' the opposite order to the service; for example, rows A, B, C come back as C, B,
                ' A.
                Array.Reverse(mVobPickingTaskVo3SDO)
                Return mVobPickingTaskVo3SDO
            End If
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Exception on 'TobPickingTasksDao.findVobPickingtask_lpns_vo6CriteriaByTask'" & vbLf & e.Message)
            Throw e
        End Try
    End Function

    ''' <summary>
    ''' Looks up a single task by id, asking for a page of one row starting at zero. Returns Nothing
    ''' when the service returns no array, and otherwise returns its first element.
    ''' </summary>
    Public Function findTobPickingTasksVOCriteriaByKey(ByVal PickingTaskId As Long) As VobPickingTaskVo3SDO
        Dim mFindCriteria As FindCriteria
        Dim mFindControl As FindControl
        Dim mVobPickingTaskVo3SDO As VobPickingTaskVo3SDO()
        Try
            mFindCriteria = New FindCriteria
            mFindCriteria.fetchSize = 1
            mFindCriteria.fetchStart = 0
            mFindControl = New FindControl
            mFindControl.retrieveAllTranslations = False
            mVobPickingTaskVo3SDO = DalvodexAMService.findVobPickingTaskVo3ByKeyCriteria(mFindCriteria, PickingTaskId, mFindControl)
            If mVobPickingTaskVo3SDO Is Nothing Then
                Return Nothing
            Else
                Return mVobPickingTaskVo3SDO(0)
            End If
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Exception on 'TobPickingTasksDao.findTobPickingTasksVOCriteriaByKey'" & vbLf & e.Message)
            Throw e
        End Try
    End Function

    ''' <summary>
    ''' No result is returned, so the caller learns of any failure to open the container only
    ''' through an exception.
    ''' </summary>
    Public Sub openPickingTaskContainer(ByVal PickingTaskId As Long, ByVal EnableCartonization As String, ByVal ProcessId As Long, ByVal LpnContainerId As Long, ByVal Uname As String)
        Try
            DalvodexAMService.openPickingTaskContainer(PickingTaskId, EnableCartonization, ProcessId, LpnContainerId, Uname)
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Exception on 'TobPickingTasksDao.openPickingTaskContainer'" & vbLf & e.Message)
            Throw e
        End Try
    End Sub


    Public Sub setPickingOrderLine(ByVal PickingTaskId As Long, ByVal PickingTaskLineId As Long, ByVal Uname As String)
        Try
            DalvodexAMService.setPickingOrderLine(PickingTaskId, PickingTaskLineId, Uname)
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Exception on 'TobPickingTasksDao.setPickingOrderLine'" & vbLf & e.Message)
            Throw e
        End Try
    End Sub

    ''' <summary>
    ''' previousPickingOrderLine and nextPickingOrderLine both return the Long the service gives for
    ''' the task and user Uname, without changing it.
    ''' </summary>
    Public Function previousPickingOrderLine(ByVal PickingTaskId As Long, ByVal Uname As String) As Long
        Try
            Return DalvodexAMService.previousPickingOrderLine(PickingTaskId, Uname)
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Exception on 'TobPickingTasksDao.previousPickingOrderLine'" & vbLf & e.Message)
            Throw e
        End Try
    End Function

    Public Function nextPickingOrderLine(ByVal PickingTaskId As Long, ByVal Uname As String) As Long
        Try
            Return DalvodexAMService.nextPickingOrderLine(PickingTaskId, Uname)
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Exception on 'TobPickingTasksDao.nextPickingOrderLine'" & vbLf & e.Message)
            Throw e
        End Try
    End Function

    ''' <summary>
    ''' Passes all nine arguments to the service in the same order they arrive.
    ''' </summary>
    Public Sub closePickingTaskContainer( _
            ByVal PickingTaskId As Long, _
            ByVal EnableCartonization As String, _
            ByVal ProcessId As Long, _
            ByVal LpnId As Long, _
            ByVal CaseTypeId As Long, _
            ByVal Weight As Decimal, _
            ByVal LocationType As String, _
            ByVal LocationId As Long, _
            ByVal Uname As String)
        Try
            DalvodexAMService.closePickingTaskContainer(PickingTaskId, EnableCartonization, ProcessId, LpnId, CaseTypeId, Weight, LocationType, LocationId, Uname)
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Exception on 'TobPickingTasksDao.closePickingTaskContainer'" & vbLf & e.Message)
            Throw e
        End Try
    End Sub

    ''' <summary>
    ''' createPickingOrderLine and createPickingOrderLineWS take the same arguments except for
    ''' Serials, which only the WS variant passes to the service.
    ''' </summary>
    Public Sub createPickingOrderLine(ByVal PickingTaskId As Long, ByVal PickingTaskLineId As Long, ByVal LpnDstId As Long, _
        ByVal Qty As Decimal, ByVal Uname As String)
        Try
            DalvodexAMService.createPickingOrderLine(PickingTaskId, PickingTaskLineId, LpnDstId, Qty, Uname)
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Exception on 'TobPickingTasksDao.openPickingTaskContainer'" & vbLf & e.Message)
            Throw e
        End Try
    End Sub

    Public Sub createPickingOrderLineWS(ByVal PickingTaskId As Long, ByVal PickingTaskLineId As Long, ByVal LpnDstId As Long, _
        ByVal Qty As Decimal, ByVal Serials As String, ByVal Uname As String)
        Try
            DalvodexAMService.createPickingOrderLineWS(PickingTaskId, PickingTaskLineId, LpnDstId, Qty, Serials, Uname)
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Exception on 'TobPickingTasksDao.openPickingTaskContainer'" & vbLf & e.Message)
            Throw e
        End Try
    End Sub

End Class
