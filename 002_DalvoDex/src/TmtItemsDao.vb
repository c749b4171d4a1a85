' Each public method builds a paging request that starts at row 0 with a fixed row cap and has
' translation retrieval turned off. It passes that request, with the caller's keys, to the class's
' own DalvodexAMService instance and returns the reply. A Nothing reply becomes an empty array, so
' callers can loop over the result without a null check. Any exception is written to debug output
' and rethrown. Only findTmtItemUomsCriteria2 changes what it returns: it appends each unit's
' each-value to that unit's description.
Imports DalvoDex.BrireRa

Public Class TmtItemsDao

    ''' <summary>
    ''' Created once per DAO instance and shared by all of its methods; nothing here configures it,
    ''' so every call goes through it as constructed.
    ''' </summary>
    Private DalvodexAMService As New DalvodexAMService

    ''' <summary>
    ''' Returns at most 128 matches for Code within OwnerId.
    ''' </summary>
    Public Function findVmtItemsVo1CriteriaByCode(ByVal OwnerId As Long, ByVal Code As String) As VmtItemsVo1SDO()
        Try

            Dim findCriteria As New FindCriteria()
            ' With the window fixed at row 0 and 128 rows, a code with more matches returns only
            ' the first 128, and the caller has no parameter for asking for the rest.
            findCriteria.fetchSize = 128
            findCriteria.fetchStart = 0


            Dim findControl As New FindControl()
            findControl.retrieveAllTranslations = False

            ' Code is passed before OwnerId here, the reverse of the order used by
            ' findVmtItemsVo4ByCodeCriteria and findVmtItemsVo5CriteriaByCode.
            Dim resList As VmtItemsVo1SDO() = DalvodexAMService.findVmtItemsVo1CriteriaByCode(findCriteria, Code, OwnerId, findControl)
            If (resList Is Nothing) Then
                Return (New List(Of VmtItemsVo1SDO)()).ToArray()
            End If
            Return resList

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtItemsDao.findVmtItemsVo1CriteriaByCode'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Same flow as findVmtItemsVo1CriteriaByCode but for the Vo4 rows, and the service receives
    ''' OwnerId ahead of Code.
    ''' </summary>
    Public Function findVmtItemsVo4ByCodeCriteria(ByVal OwnerId As Long, ByVal Code As String) As VmtItemsVo4SDO()
        Try

            Dim findCriteria As New FindCriteria()
            findCriteria.fetchSize = 128
            findCriteria.fetchStart = 0


            Dim findControl As New FindControl()
            findControl.retrieveAllTranslations = False

            Dim resList As VmtItemsVo4SDO() = DalvodexAMService.findVmtItemsVo4ByCodeCriteria(findCriteria, OwnerId, Code, findControl)
            If (resList Is Nothing) Then
                Return (New List(Of VmtItemsVo4SDO)()).ToArray()
            End If
            Return resList

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtItemsDao.findVmtItemsVo1CriteriaByCode'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' OwnerId is accepted but never forwarded; the service filters only by pItemId, pUomId and
    ''' Code.
    ''' </summary>
    Public Function findTmtItemUomsCriteria(ByVal OwnerId As Long, ByVal pItemId As Long, ByVal pUomId As Long, ByVal Code As String) As TmtItemUomsSDO()
        Try

            Dim findCriteria As New FindCriteria()
            findCriteria.fetchSize = 128
            findCriteria.fetchStart = 0


            Dim findControl As New FindControl()
            findControl.retrieveAllTranslations = False

            ' The arguments after findCriteria follow the parameter order pItemId, pUomId, Code.
            Dim resList As TmtItemUomsSDO() = DalvodexAMService.findTmtItemUomsCriteria(findCriteria, pItemId, pUomId, Code, findControl)
            If (resList Is Nothing) Then
                Return (New List(Of TmtItemUomsSDO)()).ToArray()
            End If
            Return resList

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtItemsDao.findVmtItemsVo1CriteriaByCode'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Lists up to 128 unit rows for pItemId; OwnerId is accepted but not sent to the service.
    ''' </summary>
    Public Function findTmtItemUomsCriteria2(ByVal OwnerId As Long, ByVal pItemId As Long) As TmtItemUomsSDO()
        Try

            Dim findCriteria As New FindCriteria()
            findCriteria.fetchSize = 128
            findCriteria.fetchStart = 0


            Dim findControl As New FindControl()
            findControl.retrieveAllTranslations = False

            Dim resList As TmtItemUomsSDO() = DalvodexAMService.findTmtItemUomsCriteria2(findCriteria, pItemId, findControl)
            If (resList Is Nothing) Then
                Return (New List(Of TmtItemUomsSDO)()).ToArray()
            End If


            ' The returned array comes from this list, so its element count and order match
            ' resList.
            Dim newList = New List(Of TmtItemUomsSDO)()

            For Each uom In resList
                ' Worked example: a row with description "Box" and ItuEachValue 12 ends up as "Box
                ' - (12)".
                uom.UomDescription = uom.UomDescription + " - (" + uom.ItuEachValue.ToString() + ")"
                newList.Add(uom)
            Next

            Return newList.ToArray()

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtItemsDao.findVmtItemsVo1CriteriaByCode'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Owner-wide listing that asks for up to 32765 rows in one call instead of the 128 used by the
    ''' code searches.
    ''' </summary>
    Public Function findVmtItemsVo5CriteriaByOwner(ByVal OwnerId As Long) As VmtItemsVo5SDO()
        Try

            Dim findCriteria As New FindCriteria()
            findCriteria.fetchSize = 32765
            findCriteria.fetchStart = 0


            Dim findControl As New FindControl()
            findControl.retrieveAllTranslations = False

            Dim resList As VmtItemsVo5SDO() = DalvodexAMService.findVmtItemsVo5CriteriaByOwner(findCriteria, OwnerId, findControl)
            If (resList Is Nothing) Then
                Return (New List(Of VmtItemsVo5SDO)()).ToArray()
            End If
            Return resList

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtItemsDao.findVmtItemsVo5CriteriaByOwner'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Vo5 lookup by code, capped at 128 rows like the other code searches, with OwnerId sent
    ''' before Code.
    ''' </summary>
    Public Function findVmtItemsVo5CriteriaByCode(ByVal OwnerId As Long, ByVal Code As String) As VmtItemsVo5SDO()
        Try

            Dim findCriteria As New FindCriteria()
            findCriteria.fetchSize = 128
            findCriteria.fetchStart = 0


            Dim findControl As New FindControl()
            findControl.retrieveAllTranslations = False

            Dim resList As VmtItemsVo5SDO() = DalvodexAMService.findVmtItemsVo5CriteriaByCode(findCriteria, OwnerId, Code, findControl)
            If (resList Is Nothing) Then
                Return (New List(Of VmtItemsVo5SDO)()).ToArray()
            End If
            Return resList

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtItemsDao.findVmtItemsVo5CriteriaByCode'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

End Class
