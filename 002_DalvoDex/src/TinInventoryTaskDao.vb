''' <summary>
''' Drives inventory and cycle-counting tasks on the remote service. It moves through a task's lines
''' (current, previous, next or a chosen line), records and deletes counts, marks lines empty,
''' completes tasks and looks up task rows, lines and counts. Every method except getRepositoryURL
''' sets the proxy's Timeout to _Definitions.WSTimeOutDefault just before its call, so the timeout
''' is reset on each call. Lookups return one row or arrays of up to 512 rows, and the two array
''' lookups return an empty array instead of Nothing. Failures are written to debug output and
''' rethrown.
''' </summary>
Public Class TinInventoryTaskDao

    ''' <summary>
    ''' One proxy per DAO instance; a Timeout set on it stays set for every later call made through
    ''' the same object.
    ''' </summary>
    Dim DalvodexAMService As New DalvoDex.BrireRa.DalvodexAMService

    Public Function currentTaskLine(ByVal InventoryTaskId As Int64, ByVal Uname As String) As String
        Try
            ' Resets the timeout before each call, so a value left on the shared proxy from
            ' earlier use does not carry over.
            DalvodexAMService.Timeout = _Definitions.WSTimeOutDefault
            ' The line navigation methods return the service's string as it is, without parsing
            ' it.
            Return DalvodexAMService.invtask_currentline(InventoryTaskId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.currentTaskLine'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    Public Function previousTaskLine(ByVal InventoryTaskId As Int64, ByVal Uname As String) As String
        Try
            DalvodexAMService.Timeout = _Definitions.WSTimeOutDefault
            Return DalvodexAMService.invtask_previousline(InventoryTaskId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.previousTaskLine'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    Public Function nextTaskLine(ByVal InventoryTaskId As Int64, ByVal Uname As String) As String
        Try
            DalvodexAMService.Timeout = _Definitions.WSTimeOutDefault
            Return DalvodexAMService.invtask_nextline(InventoryTaskId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.nextTaskLine'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Moves the task's current line to the given line id instead of stepping forward or back.
    ''' </summary>
    Public Function SetCurrentTaskLine(ByVal InventoryTaskId As Int64, ByVal LineId As Int64, ByVal Uname As String) As String
        Try
            DalvodexAMService.Timeout = _Definitions.WSTimeOutDefault
            Return DalvodexAMService.invtask_setcurrentline(InventoryTaskId, LineId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.nextTaskLine'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    Public Sub CreateInventoryCount(ByVal OwnerId As Int64, ByVal DepotId As Int64, ByVal TaskId As Int64, _
                 ByVal LocationType As String, ByVal LocationId As Int64, ByVal LpnId As Int64, ByVal ItemId As Int64, ByVal Qty As Decimal, ByVal Lot As String, _
                ByVal CreatedDate As String, ByVal ExpDate As String, ByVal Wheigh As Decimal, ByVal Serial As String, ByVal QualityStateId As Int64, ByVal Fields As String, ByVal Uname As String, ByVal LpiId As Int64)
        Try
            DalvodexAMService.Timeout = _Definitions.WSTimeOutDefault
            ' LpiId is the last parameter of this method but is sent straight after LpnId. The
            ' dates arrive here already as strings, unlike the inbound-line method, which formats
            ' DateTime values itself.
            DalvodexAMService.createInventoryCount2(OwnerId, DepotId, TaskId, LocationType, LocationId, LpnId, LpiId, ItemId, Qty, Lot, CreatedDate, ExpDate, Wheigh, Serial, QualityStateId, Fields, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.CreateInventoryCount'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Sub
    Public Sub DeleteInventoryCount(ByVal InvtId As Int64, Uname As String)
        Try
            DalvodexAMService.Timeout = _Definitions.WSTimeOutDefault
            ' Deletes one recorded count by its id, with the user name passed along.
            DalvodexAMService.deleteInventoryCount(InvtId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.CreateInventoryCount'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Sub


    Public Function findVinInventoryTaskRcVo1ByTask(ByVal TaskId As Int64) As BrireRa.VinInventoryTaskRcVo1SDO
        Try
            Dim fc As New BrireRa.FindCriteria
            ' Asks only for the first row belonging to the task.
            fc.fetchSize = 1
            fc.fetchStart = 0

            Dim fcr As New BrireRa.FindControl
            fcr.retrieveAllTranslations = False
            DalvodexAMService.Timeout = _Definitions.WSTimeOutDefault
            Dim Result() As BrireRa.VinInventoryTaskRcVo1SDO = DalvodexAMService.findVinInventoryTaskRcVo1ByTaskCriteria(fc, TaskId, fcr)
            If Result Is Nothing Then
                Return Nothing
            End If

            ' The row at index zero is returned as the task's record.
            Return Result(0)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.findVinInventoryTaskRcVo1ByTask'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    Public Sub CompleteInventoryTaskRc(ByVal InventoryTaskRcId As Int64, ByVal Qty As Decimal, ByVal Uname As String)
        Try
            DalvodexAMService.Timeout = _Definitions.WSTimeOutDefault
            ' Completes the task by its own id, with the counted quantity and user name.
            DalvodexAMService.completeInvTaskRc(InventoryTaskRcId, Qty, Uname)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.CompleteInventoryTaskRc'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Sub

    Public Function findVinInventoryTaskCountsByText(ByVal InventoryTaskId As Int64, ByVal LocationId As Nullable(Of Decimal), ByVal Criteria As String) As BrireRa.VinInventoryCountsVo2SDO()
        Try
            Dim fc As New BrireRa.FindCriteria
            ' Only the first page of up to 512 rows is requested, so any counts past that are not
            ' returned.
            fc.fetchSize = 512
            fc.fetchStart = 0

            Dim fcr As New BrireRa.FindControl
            fcr.retrieveAllTranslations = False
            DalvodexAMService.Timeout = _Definitions.WSTimeOutDefault
            Dim Result() As BrireRa.VinInventoryCountsVo2SDO
            ' Whether a location was given decides which service query runs: with a location the
            ' search is narrowed to it, without one the search runs over the whole task.
            If LocationId.HasValue Then
                ' CStr formats the decimal with the current culture, so a location of 42 is sent
                ' as "42".
                Result = DalvodexAMService.findVinInventoryCountsVo2ByTextCriteria2(fc, InventoryTaskId, Criteria, CStr(LocationId.Value), fcr)
            Else
                Result = DalvodexAMService.findVinInventoryCountsVo2ByTextCriteria1(fc, InventoryTaskId, Criteria, fcr)
            End If

            If Result Is Nothing Then
                ' A Nothing array from the service becomes an empty array, so callers can loop
                ' over the result without a null check.
                Return (New System.Collections.Generic.List(Of DalvoDex.BrireRa.VinInventoryCountsVo2SDO)).ToArray
            End If

            Return Result

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.findVinInventoryTaskCountsByText'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    Public Function findVinInventoryTaskLines(ByVal InventoryTaskId As Int64, ByVal OnlyEmpty As String) As BrireRa.VinInventoryTasklinesVo3SDO()
        Try
            Dim fc As New BrireRa.FindCriteria
            fc.fetchSize = 512
            fc.fetchStart = 0

            Dim fcr As New BrireRa.FindControl
            fcr.retrieveAllTranslations = False
            DalvodexAMService.Timeout = _Definitions.WSTimeOutDefault
            ' OnlyEmpty goes to the service as a string, together with the task id and the 512-row
            ' page.
            Dim Result() As BrireRa.VinInventoryTasklinesVo3SDO = DalvodexAMService.findVinInventoryTasklinesVo3CriteriaVo1(fc, InventoryTaskId, OnlyEmpty, fcr)
            If Result Is Nothing Then
                Return (New System.Collections.Generic.List(Of DalvoDex.BrireRa.VinInventoryTasklinesVo3SDO)).ToArray
            End If
            Return Result
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.findVinInventoryTaskLines'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    Public Function findVinCycleCountingTasksVo2ByTaskCriteria(ByVal TaskId As Int64) As BrireRa.VinCycleCountingTasksVo2SDO

        Try
            Dim fc As New BrireRa.FindCriteria
            ' Asks for one row, as the other single-row lookups do.
            fc.fetchSize = 1
            fc.fetchStart = 0

            Dim fcr As New BrireRa.FindControl
            fcr.retrieveAllTranslations = False
            DalvodexAMService.Timeout = _Definitions.WSTimeOutDefault
            Dim Result() As BrireRa.VinCycleCountingTasksVo2SDO = DalvodexAMService.findVinCycleCountingTasksVo2ByTaskCriteria(fc, TaskId, fcr)
            If Result Is Nothing Then
                Return Nothing
            End If

            ' The row at index zero is returned as the task's cycle-counting record.
            Return Result(0)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.findVinCycleCountingTasksVo2ByTaskCriteria'" + vbLf + ex.Message)
            Throw ex
        End Try


    End Function
    Public Sub completeCycleCountingTask(ByVal InventoryTaskRcId As Int64, ByVal Qty As Decimal, ByVal Uname As String)
        Try
            DalvodexAMService.Timeout = _Definitions.WSTimeOutDefault
            ' Completes a cycle-counting task with the counted quantity; the id passed is named
            ' like the one in CompleteInventoryTaskRc.
            DalvodexAMService.completeCycleCountingTask(InventoryTaskRcId, Qty, Uname)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.completeCycleCountingTask'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Sub
    Public Sub setInventoryTaskLineEmpty(ByVal intLId As Int64, ByVal Emty As String, ByVal uName As String)
        Try
            DalvodexAMService.Timeout = _Definitions.WSTimeOutDefault
            ' Sends the empty flag for the line as a string, exactly as the caller supplies it.
            DalvodexAMService.setInventoryTaskLineEmpty(intLId, Emty, uName)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.setInventoryTaskLineEmpty'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Sub
    Public Function getRepositoryURL(ByVal appVersion As String) As String
        Try

            ' No timeout is set here, so this call runs with whatever Timeout the proxy last had.
            Return DalvodexAMService.getRepositoryURL(appVersion)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.setInventoryTaskLineEmpty'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Function
End Class
