''' <summary>
''' Wraps one DalvodexAMService object, created with each RegulatoryDao, and forwards inventory
''' task, count, inbound-work and cycle-counting calls to it. The find methods first build a
''' FindCriteria and a FindControl, and two of the five replace a Nothing result with an empty array
''' so callers can loop without a null check. Every method writes the exception message to Debug
''' output and rethrows it, so failures still reach the caller. The methods share no state other
''' than the service object, and no call order is enforced here.
''' </summary>
Public Class RegulatoryDao
    ''' <summary>
    ''' Shared by every method of this instance; each new RegulatoryDao gets its own service object.
    ''' </summary>
    Private DalvodexAMService As New BrireRa.DalvodexAMService

    ''' <summary>
    ''' Returns the service's current line for the task and user as a string, unchanged;
    ''' previousTaskLine and nextTaskLine take the same two arguments, so a caller can move between
    ''' a task's lines with these three methods.
    ''' </summary>
    Public Function currentTaskLine(ByVal InventoryTaskId As Long, ByVal Uname As String) As String
        Try
            Return DalvodexAMService.invtask_currentline(InventoryTaskId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.currentTaskLine'" + vbLf + ex.Message)

            Throw ex
        End Try
    End Function

    Public Function previousTaskLine(ByVal InventoryTaskId As Long, ByVal Uname As String) As String
        Try
            Return DalvodexAMService.invtask_previousline(InventoryTaskId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.previousTaskLine'" + vbLf + ex.Message)

            Throw ex
        End Try
    End Function

    Public Function nextTaskLine(ByVal InventoryTaskId As Long, ByVal Uname As String) As String
        Try
            Return DalvodexAMService.invtask_nextline(InventoryTaskId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.nextTaskLine'" + vbLf + ex.Message)

            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' The argument order differs from the service call: LpiId is the last parameter here but is
    ''' passed to createInventoryCount2 right after LpnId, so reordering parameters on either side
    ''' must keep that mapping.
    ''' </summary>
    Public Sub CreateInventoryCount(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal TaskId As Long, ByVal LocationType As String, ByVal LocationId As Long, ByVal LpnId As Long, ByVal ItemId As Long, ByVal Qty As Decimal,
                                    ByVal Lot As String, ByVal CreatedDate As String, ByVal ExpDate As String, ByVal Wheigh As Decimal, ByVal Serial As String, ByVal QualityStateId As Long, ByVal Fields As String, ByVal Uname As String, ByVal LpiId As Long)
        Try
            DalvodexAMService.createInventoryCount2(OwnerId, DepotId, TaskId, LocationType, LocationId, LpnId, LpiId, ItemId, Qty, Lot,
                                                   CreatedDate, ExpDate, Wheigh, Serial, QualityStateId, Fields, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.CreateInventoryCount'" + vbLf + ex.Message)

            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is returned, so success is signalled only by the absence of an exception.
    ''' </summary>
    Public Sub DeleteInventoryCount(ByVal InvtId As Long, ByVal Uname As String)
        Try
            DalvodexAMService.deleteInventoryCount(InvtId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.CreateInventoryCount'" + vbLf + ex.Message)

            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Parameters arrive as OwnerId, DepotId, ItemId but are passed to the service as ItemId,
    ''' OwnerId, DepotId; the result is returned as is and can be Nothing, unlike
    ''' findVinInventoryTaskLines.
    ''' </summary>
    Public Function findVmtIteminboundWorksVo1Criteria(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal ItemId As Long) As BrireRa.VmtIteminboundWorksVo1SDO()
        Try
            Dim findCtrl As BrireRa.FindCriteria
            findCtrl = New BrireRa.FindCriteria
            ' The fetch window starts at 0 and asks for 512 rows; only this first window is
            ' requested, and nothing here reads further pages.
            findCtrl.fetchSize = 512
            findCtrl.fetchStart = 0
            Dim findControl As BrireRa.FindControl
            findControl = New BrireRa.FindControl
            ' No find call in this class requests translations.
            findControl.retrieveAllTranslations = False

            Dim rptObject As BrireRa.VmtIteminboundWorksVo1SDO()
            rptObject = DalvodexAMService.findVmtIteminboundWorksVo1Criteria(findCtrl, ItemId, OwnerId, DepotId, findControl)
            Return rptObject

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.findVinInventoryTaskRcVo1ByTask'" + vbLf + ex.Message)

            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Filters task lines by LpnId alone and, like findVmtIteminboundWorksVo1Criteria, returns the
    ''' service result without replacing Nothing.
    ''' </summary>
    Public Function findVibVibInboundworkTasklinesVo2Criteria(ByVal LpnId As Long) As BrireRa.VibInboundworkTasklinesVo2SDO()
        Try
            Dim findCtrl As BrireRa.FindCriteria
            findCtrl = New BrireRa.FindCriteria
            findCtrl.fetchSize = 512
            findCtrl.fetchStart = 0
            Dim findControl As BrireRa.FindControl
            findControl = New BrireRa.FindControl
            findControl.retrieveAllTranslations = False

            Dim rptObject As BrireRa.VibInboundworkTasklinesVo2SDO()
            rptObject = DalvodexAMService.findVibVibInboundworkTasklinesVo2Criteria(findCtrl, LpnId, findControl)
            Return rptObject

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.findVibVibInboundworkTasklinesVo2Criteria'" + vbLf + ex.Message)

            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' pdata is passed through as a single string; its format is decided by the service and is not
    ''' checked here.
    ''' </summary>
    Public Sub updateInboundWorkTaskLines(pdata As String, uName As String)
        Try
            DalvodexAMService.updateInboundWorkTaskLines(pdata, uName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.updateInboundWorkTaskLines'" + vbLf + ex.Message)

            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sends the quantity with the task id; any validation of Qty is left to the service.
    ''' </summary>
    Public Sub CompleteInventoryTaskRc(ByVal InventoryTaskRcId As Long, ByVal Qty As Decimal, ByVal Uname As String)
        Try
            DalvodexAMService.completeInvTaskRc(InventoryTaskRcId, Qty, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.CompleteInventoryTaskRc'" + vbLf + ex.Message)

            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' LocationId selects the service call: with a value, for example 15D, CStr turns it into "15"
    ''' and findVinInventoryCountsVo2ByTextCriteria2 is used; without one, the Criteria1 variant
    ''' runs with the task id and text only.
    ''' </summary>
    Public Function findVinInventoryTaskCountsByText(ByVal InventoryTaskId As Long, ByVal LocationId As Nullable(Of Decimal), ByVal Criteria As String) As BrireRa.VinInventoryCountsVo2SDO()
        Try
            Dim findCtrl As BrireRa.FindCriteria
            findCtrl = New BrireRa.FindCriteria
            findCtrl.fetchSize = 512
            findCtrl.fetchStart = 0
            Dim findControl As BrireRa.FindControl
            findControl = New BrireRa.FindControl
            findControl.retrieveAllTranslations = False

            Dim rptObject As BrireRa.VinInventoryCountsVo2SDO()
            If LocationId.HasValue Then
                rptObject = DalvodexAMService.findVinInventoryCountsVo2ByTextCriteria2(findCtrl, InventoryTaskId, Criteria, CStr(LocationId.Value), findControl)
            Else
                rptObject = DalvodexAMService.findVinInventoryCountsVo2ByTextCriteria1(findCtrl, InventoryTaskId, Criteria, findControl)
            End If
            ' A Nothing result becomes an empty array, so callers can read Length or loop
            ' directly.
            If rptObject Is Nothing Then
                Return (New List(Of BrireRa.VinInventoryCountsVo2SDO)()).ToArray()
            End If

            Return rptObject

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.findVinInventoryTaskCountsByText'" + vbLf + ex.Message)

            Throw ex
        End Try
    End Function


    Public Function findVinInventoryTaskLines(ByVal InventoryTaskId As Long) As BrireRa.VinInventoryTasklinesVo3SDO()
        Try
            Dim findCtrl As BrireRa.FindCriteria
            findCtrl = New BrireRa.FindCriteria
            findCtrl.fetchSize = 512
            findCtrl.fetchStart = 0
            Dim findControl As BrireRa.FindControl
            findControl = New BrireRa.FindControl
            findControl.retrieveAllTranslations = False

            Dim rptObject As BrireRa.VinInventoryTasklinesVo3SDO()
            ' Nothing is passed for the third criteria argument, so lines are looked up by task id
            ' only.
            rptObject = DalvodexAMService.findVinInventoryTasklinesVo3CriteriaVo1(findCtrl, InventoryTaskId, Nothing, findControl)
            If rptObject Is Nothing Then
                Return (New List(Of BrireRa.VinInventoryTasklinesVo3SDO)()).ToArray()
            End If

            Return rptObject

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.findVinInventoryTaskLines'" + vbLf + ex.Message)

            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Fetch size 1 requests a single row; the method returns the first element of the array, or
    ''' Nothing when the service returns Nothing.
    ''' </summary>
    Public Function findVinCycleCountingTasksVo2ByTaskCriteria(ByVal TaskId As Long) As BrireRa.VinCycleCountingTasksVo2SDO
        Try
            Dim findCtrl As BrireRa.FindCriteria
            findCtrl = New BrireRa.FindCriteria
            findCtrl.fetchSize = 1
            findCtrl.fetchStart = 0
            Dim findControl As BrireRa.FindControl
            findControl = New BrireRa.FindControl
            findControl.retrieveAllTranslations = False

            Dim rptObject As BrireRa.VinCycleCountingTasksVo2SDO()
            rptObject = DalvodexAMService.findVinCycleCountingTasksVo2ByTaskCriteria(findCtrl, TaskId, findControl)
            If rptObject Is Nothing Then
                Return Nothing
            End If

            Return rptObject(0)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.findVinCycleCountingTasksVo2ByTaskCriteria'" + vbLf + ex.Message)

            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Same shape as CompleteInventoryTaskRc, but routed to the service's cycle-counting completion
    ''' call.
    ''' </summary>
    Public Sub completeCycleCountingTask(ByVal InventoryTaskRcId As Long, ByVal Qty As Decimal, ByVal Uname As String)
        Try
            DalvodexAMService.completeCycleCountingTask(InventoryTaskRcId, Qty, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.completeCycleCountingTask'" + vbLf + ex.Message)

            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Emty is forwarded as a string; the values it may take are defined by the service.
    ''' </summary>
    Public Sub setInventoryTaskLineEmpty(ByVal intLId As Long, ByVal Emty As String, ByVal uName As String)
        Try
            DalvodexAMService.setInventoryTaskLineEmpty(intLId, Emty, uName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.setInventoryTaskLineEmpty'" + vbLf + ex.Message)

            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns the service's answer for the given app version unchanged.
    ''' </summary>
    Public Function getRepositoryURL(ByVal appVersion As String) As String
        Try
            Return DalvodexAMService.getRepositoryURL(appVersion)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.setInventoryTaskLineEmpty'" + vbLf + ex.Message)

            Throw ex
        End Try
    End Function

End Class
