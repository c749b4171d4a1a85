' Lists cases for an owner and depot through DalvodexAMService and returns an empty array in place
' of Nothing. Exceptions are logged to the debug output and rethrown.
Imports DalvoDex.BrireRa
Public Class TmtCasesDao
    Private DalvodexAMService As DalvodexAMService

    Sub New()
        DalvodexAMService = New DalvodexAMService
    End Sub
    Public Function findTmtCasesVOCriteria(ByVal OwnerId As Long, ByVal DepotId As Long) As BrireRa.TmtCasesVOSDO()
        Try

            Dim criteria As New FindCriteria
            ' The window is fixed at 100 rows from offset 0, so for a depot with 150 cases only
            ' the first 100 come back.
            criteria.fetchSize = 100
            criteria.fetchStart = 0

            Dim control As New FindControl
            control.retrieveAllTranslations = False

            Dim items As BrireRa.TmtCasesVOSDO() = DalvodexAMService.findTmtCasesVOCriteria(criteria, OwnerId, DepotId, control)
            If items Is Nothing Then Return (New List(Of BrireRa.TmtCasesVOSDO)).ToArray

            Return items
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtCasesDao.findTmtCasesVOCriteria'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function

End Class
