' Forwards outbound-task work to the class's own DalvodexAMService instance: a single-row lookup
' by task, a text summary for a task, and a process command. Every method logs exceptions to debug
' output and rethrows them.
Imports DalvoDex.BrireRa

Public Class TobOutboundTasksDao

    Private DalvodexAMService As New DalvodexAMService


    ''' <summary>
    ''' Fetches one row for TaskId within OwnerId and DepotId.
    ''' </summary>
    Public Function findVobOutboundTasksVo1CriteriaByTask(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal TaskId As Long) As VobOutboundTasksVo1SDO
        Try

            Dim findCriteria As New FindCriteria()
            findCriteria.fetchSize = 1
            findCriteria.fetchStart = 0


            Dim findControl As New FindControl()
            findControl.retrieveAllTranslations = False


            ' The service receives TaskId first, although it is the last parameter of this method.
            Dim resp As VobOutboundTasksVo1SDO() = DalvodexAMService.findVobOutboundTasksVo1CriteriaByTask(findCriteria, TaskId, OwnerId, DepotId, findControl)
            If (resp Is Nothing) Then
                ' A Nothing reply returns Nothing, so callers must test the result before using
                ' it.
                Return Nothing
            End If
            Return resp(0)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TobOutboundTasks.VobOutboundTasksVo1'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the string the service builds for the task without changing it.
    ''' </summary>
    Public Function outboundTaskSummary(ByVal TaskId As Long) As String
        Try
            Return DalvodexAMService.outboundTaskSummary(TaskId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TobOutboundTasks.outboundTaskSummary'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' TobId, OwnerId, DepotId and UserName are passed to the service in the same order, with no
    ''' checks here.
    ''' </summary>
    Public Sub processOutboundTask(ByVal TobId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal UserName As String)
        Try

            DalvodexAMService.processOutboundTask(TobId, OwnerId, DepotId, UserName)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TobOutboundTasks.processOutboundTask'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

End Class
