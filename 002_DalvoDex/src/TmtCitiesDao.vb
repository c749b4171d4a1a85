' Loads the city value list in one call of up to 4096 rows, with translation retrieval off. It
' returns an empty array when the service returns Nothing, and exceptions are logged to the debug
' output and rethrown.
Imports DalvoDex.BrireRa
Public Class TmtCitiesDao
    Private DalvodexAMService As DalvodexAMService

    Sub New()
        DalvodexAMService = New DalvodexAMService
    End Sub
    Public Function findTmtCitiesVL1() As BrireRa.TmtCitiesVLSDO()
        Try
            Dim criteria As New FindCriteria
            criteria.fetchSize = 4096
            criteria.fetchStart = 0

            Dim control As New FindControl
            control.retrieveAllTranslations = False

            Dim items As BrireRa.TmtCitiesVLSDO() = DalvodexAMService.findTmtCitiesVL1(criteria, control)
            If items Is Nothing Then Return (New List(Of BrireRa.TmtCitiesVLSDO)).ToArray
            Return items
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtCitiesDao.findTmtCitiesVL1'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function

End Class
