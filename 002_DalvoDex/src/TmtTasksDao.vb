' Wraps task work on the class's own DalvodexAMService instance. It offers a task-type list headed
' by a blank choice, a row count and a paged task query, a single-task lookup, and resume, pause
' and complete commands. The count and the paged query take the same four filters, so a count from
' one can bound the FetchStart and FetchSize passed to the other. Every method logs exceptions to
' debug output and rethrows them.
Imports DalvoDex.BrireRa

Public Class TmtTasksDao

    Private DalvodexAMService As New DalvodexAMService


    ''' <summary>
    ''' Returns up to 100 task types, preceded by a placeholder entry.
    ''' </summary>
    Public Function findTmtTaskTypesVO1() As TmtTaskTypesVOSDO()
        Try

            Dim findCriteria As New FindCriteria()
            findCriteria.fetchSize = 100
            findCriteria.fetchStart = 0

            Dim findControl As New FindControl()
            findControl.retrieveAllTranslations = False

            Dim resList As TmtTaskTypesVOSDO() = DalvodexAMService.findTmtTaskTypesVO1(findCriteria, findControl)
            ' With a Nothing reply the result is an empty array without the placeholder, so the
            ' leading " - " entry appears only when the service returned an array.
            If (resList Is Nothing) Then
                Return (New List(Of TmtTaskTypesVOSDO)()).ToArray()
            End If

            ' Worked example: a reply of 3 types gives a 4-element array whose index 0 is this
            ' entry with TttId 0, code "" and name " - ".
            Dim empty = New TmtTaskTypesVOSDO()
            empty.TttCode = ""
            empty.TttName = " - "
            empty.TttId = 0

            Dim newList = New List(Of TmtTaskTypesVOSDO)()
            newList.Add(empty)
            newList.AddRange(resList)

            Return newList.ToArray()

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtTasksDao.findTmtTaskTypesVO1'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Forwards the four filters unchanged; TaskTypeId is a String here, matching
    ''' findVmtTaskVo1Criteria.
    ''' </summary>
    Public Function getVmTaskVo1RowCount(OwnerId As Long, DepotId As Long, UName As String, TaskTypeId As String) As Long
        Try

            Return DalvodexAMService.getVmtTasksVo1RowCount(OwnerId, DepotId, UName, TaskTypeId)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtTasksDao.getVmTaskVo1RowCount'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Unlike the other finders in this file, the caller chooses the page window through FetchStart
    ''' and FetchSize.
    ''' </summary>
    Public Function findVmtTaskVo1Criteria(ByVal FetchStart As Integer, ByVal FetchSize As Integer, OwnerId As Long, DepotId As Long, UName As String, TaskTypeId As String) As VmtTasksVo1SDO()
        Try

            Dim findCriteria As New FindCriteria()
            findCriteria.fetchSize = FetchSize
            findCriteria.fetchStart = FetchStart


            Dim findControl As New FindControl()
            findControl.retrieveAllTranslations = False

            Dim resList As VmtTasksVo1SDO() = DalvodexAMService.findVmtTasksVo1Criteria(findCriteria, OwnerId, DepotId, UName, TaskTypeId, findControl)
            If (resList Is Nothing) Then
                Return (New List(Of VmtTasksVo1SDO)()).ToArray()
            End If
            ' Reverses the page in place: rows A, B, C become C, B, A. The reversal acts on each
            ' page alone, so with FetchSize 2 over rows A to D, start 0 gives B, A and start 2
            ' gives D, C.
            Array.Reverse(resList)
            Return resList

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtTasksDao.findVmtTaskVo1Criteria'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Requests a single row for TaskId within the given owner, depot and user.
    ''' </summary>
    Public Function findVmtTasksVo1CriteriaByKey(ByVal TaskId As Long, OwnerId As Long, DepotId As Long, UName As String) As VmtTasksVo1SDO
        Try

            Dim findCriteria As New FindCriteria()
            findCriteria.fetchSize = 1
            findCriteria.fetchStart = 0

            Dim findControl As New FindControl()
            findControl.retrieveAllTranslations = False

            Dim respTasks As VmtTasksVo1SDO() = DalvodexAMService.findVmtTasksVo1CriteriaByKey(findCriteria, TaskId, OwnerId, DepotId, UName, findControl)
            ' Only a Nothing reply returns Nothing; an empty array reaches the index below,
            ' throws, and goes through the catch.
            If (respTasks Is Nothing) Then
                Return Nothing
            End If
            Return respTasks(0)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnsDao.RelocateLpns'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Resume, pause and complete each forward TaskId and UName to the matching service call, with
    ''' no check here on the task's current state.
    ''' </summary>
    Public Sub TmtTasksResume(TaskId As Long, UName As String)
        Try

            DalvodexAMService.TmtTasksResume(TaskId, UName)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtTasksDao.TmtTasksResume'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same pass-through as TmtTasksResume, calling the service's pause operation.
    ''' </summary>
    Public Sub TmtTasksPause(TaskId As Long, UName As String)
        Try

            DalvodexAMService.TmtTasksPause(TaskId, UName)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtTasksDao.TmtTasksResume'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same pass-through, calling the service's complete operation.
    ''' </summary>
    Public Sub TmtTasksComplete(TaskId As Long, UName As String)
        Try

            DalvodexAMService.TmtTasksComplete(TaskId, UName)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtTasksDao.TmtTasksResume'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Sub


End Class
