' Serves picking task lines in two shapes: paged Vo1 lists for a task, optionally narrowed by
' Code, and single Vo2 rows for a task's current line or for a given line. The list methods take
' the window from the caller and turn a Nothing reply into an empty array. The single-row methods
' request one row and return Nothing when the service does. Every method logs exceptions to debug
' output and rethrows them.
Imports DalvoDex.BrireRa

Public Class TobPickingTasklinesDao

    Private DalvodexAMService As New DalvodexAMService

    ''' <summary>
    ''' FetchStart and FetchSize go straight into the criteria, so paging is up to the caller; for
    ''' example, FetchStart 20 with FetchSize 10 skips 20 rows and asks for the next 10.
    ''' </summary>
    Public Function findVobPickingTasklinesVo1CriteriaByTask(ByVal PickingTaskId As Long, FetchStart As Integer, FetchSize As Integer) As VobPickingTasklinesVo1SDO()
        Try

            Dim findCriteria As New FindCriteria()
            findCriteria.fetchSize = FetchSize
            findCriteria.fetchStart = FetchStart

            Dim findControl As New FindControl()
            findControl.retrieveAllTranslations = False

            Dim resList As VobPickingTasklinesVo1SDO() = DalvodexAMService.findVobPickingTasklinesVo1CriteriaByTask(findCriteria, PickingTaskId, findControl)
            ' Unlike the Vo2 lookups below, a Nothing reply yields an empty array rather than
            ' Nothing.
            If (resList Is Nothing) Then
                Return (New List(Of VobPickingTasklinesVo1SDO)()).ToArray()
            End If


            Return resList

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TobPickingTasklinesDao.findVobPickingTasklinesVo1CriteriaByTask'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Same paging as findVobPickingTasklinesVo1CriteriaByTask, with Code sent to the service after
    ''' PickingTaskId as an extra filter.
    ''' </summary>
    Public Function findVobPickingTasklinesVo1CriteriaByTaskCode(ByVal PickingTaskId As Long, Code As String, FetchStart As Integer, FetchSize As Integer) As VobPickingTasklinesVo1SDO()
        Try

            Dim findCriteria As New FindCriteria()
            findCriteria.fetchSize = FetchSize
            findCriteria.fetchStart = FetchStart

            Dim findControl As New FindControl()
            findControl.retrieveAllTranslations = False

            Dim resList As VobPickingTasklinesVo1SDO() = DalvodexAMService.findVobPickingTasklinesVo1CriteriaByTaskCode(findCriteria, PickingTaskId, Code, findControl)
            If (resList Is Nothing) Then
                Return (New List(Of VobPickingTasklinesVo1SDO)()).ToArray()
            End If


            Return resList

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TobPickingTasklinesDao.findVobPickingTasklinesVo1CriteriaByTaskCode'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Asks the service for the task's current line and returns only the first row it sends back.
    ''' </summary>
    Public Function findVobPickingTasklinesVo2CurrentLineCriteria(ByVal PickingTaskId As Long) As VobPickingTasklinesVo2SDO
        Try

            Dim findCriteria As New FindCriteria()
            findCriteria.fetchSize = 1
            findCriteria.fetchStart = 0

            Dim findControl As New FindControl()
            findControl.retrieveAllTranslations = False

            Dim respSuggestions As VobPickingTasklinesVo2SDO() = DalvodexAMService.findVobPickingTasklinesVo2CurrentLineCriteria(findCriteria, PickingTaskId, findControl)

            ' A Nothing reply is passed on as Nothing, so callers must test for it before reading
            ' fields.
            If (respSuggestions Is Nothing) Then
                Return Nothing
            End If
            Return respSuggestions(0)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TobPickingTasklinesDao.findVobPickingTasklinesVo2CurrentLineCriteria'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Looks up line CurrentId within task PickingTaskId.
    ''' </summary>
    Public Function findVobPickingTasklinesVo2CriteriaByLine(ByVal PickingTaskId As Long, ByVal CurrentId As Long) As VobPickingTasklinesVo2SDO
        Try

            Dim findCriteria As New FindCriteria()
            findCriteria.fetchSize = 1
            findCriteria.fetchStart = 0

            Dim findControl As New FindControl()
            findControl.retrieveAllTranslations = False

            ' The service receives CurrentId before PickingTaskId, the reverse of this method's
            ' parameter order.
            Dim respSuggestions As VobPickingTasklinesVo2SDO() = DalvodexAMService.findVobPickingTasklinesVo2CriteriaByLine(findCriteria, CurrentId, PickingTaskId, findControl)

            If (respSuggestions Is Nothing) Then
                Return Nothing
            End If
            Return respSuggestions(0)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TobPickingTasklinesDao.findVobPickingTasklinesVo2CriteriaByLine'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function


End Class
