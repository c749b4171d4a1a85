' Drives putaway tasks through DalvodexAMService: reassigning the task for an LPN, reading a task
' by key, setting or releasing its location, and confirming it. Each method passes its identifiers
' and user name straight to the service, adding only debug logging of exceptions, which are
' rethrown. The class keeps no state between calls beyond the service object and enforces no order
' among them.
Imports DalvoDex.BrireRa
Public Class TinPutawayTasksDao
    Private DalvodexAMService As DalvodexAMService
    Sub New()
        DalvodexAMService = New DalvodexAMService
    End Sub
    ''' <summary>
    ''' Returns the Long the service gives back for the LPN, owner, depot and user.
    ''' </summary>
    Public Function reassignPutawayTask(ByVal LpnId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal UName As String) As Long
        Try
            Dim PutewayTaskId As Long = DalvodexAMService.reassignPutawayTask(LpnId, OwnerId, DepotId, UName)
            Return PutewayTaskId
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinPutawayTasksDao.reassignPutawayTask'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Reads one task by id with a one-row fetch. A Nothing reply yields Nothing.
    ''' </summary>
    Public Function findTinPutawayTasksVOCriteriaByKey(ByVal PwtId As Long) As BrireRa.TinPutawayTasksVOSDO
        Try
            Dim criteria As New FindCriteria
            criteria.fetchSize = 1
            criteria.fetchStart = 0

            Dim control As New FindControl
            control.retrieveAllTranslations = False

            Dim Task As BrireRa.TinPutawayTasksVOSDO() = DalvodexAMService.findTinPutawayTasksVOCriteriaByKey(criteria, PwtId, control)
            If Task Is Nothing Then Return Nothing
            Return Task(0)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinPutawayTasksDao.findTinPutawayTasksVOCriteriaByKey'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' The service call returns nothing, so success is shown only by the absence of an exception.
    ''' </summary>
    Public Sub ConfirmPutawayTask(ByVal PutawayTaskId As Long, ByVal LpnId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Uname As String)
        Try
            DalvodexAMService.confirmPutawayTask(PutawayTaskId, LpnId, OwnerId, DepotId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinPutawayTasksDao.ConfirmPutawayTask'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Calls the service's generic setTaskLocation with the putaway task id, applying the location
    ''' type and id to that task.
    ''' </summary>
    Public Sub setPutawayTaskLocation(ByVal PutawayTaskId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LocationType As String, ByVal LocationId As Long, ByVal Uname As String)
        Try
            DalvodexAMService.setTaskLocation(PutawayTaskId, OwnerId, DepotId, LocationType, LocationId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinPutawayTasksDao.setPutawayTaskLocation'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Calls the service's generic releaseTaskLocation for the putaway task, with no location
    ''' arguments.
    ''' </summary>
    Public Sub releasePutawayTaskLocation(ByVal PutawayTaskId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Uname As String)
        Try
            DalvodexAMService.releaseTaskLocation(PutawayTaskId, OwnerId, DepotId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinPutawayTasksDao.releasePutawayTaskLocation'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Sub
End Class
