' Reads the values belonging to one item list through DalvodexAMService. Exceptions are logged to
' the debug output and rethrown.
Imports DalvoDex.BrireRa
Public Class TmtItemListValuesDao
    Private DalvodexAMService As DalvodexAMService

    Sub New()
        DalvodexAMService = New DalvodexAMService
    End Sub

    Public Function findTmtItemlistValuesVOCriteriaByList(ByVal ListId As Long) As BrireRa.TmtItemlistValuesVOSDO()
        Try
            Dim criteria As New FindCriteria
            ' At most 100 values are fetched from offset 0, so a list with more values is cut off
            ' after the first 100.
            criteria.fetchSize = 100
            criteria.fetchStart = 0

            Dim control As New FindControl
            control.retrieveAllTranslations = False

            Dim itemsValues As BrireRa.TmtItemlistValuesVOSDO() = DalvodexAMService.findTmtItemlistValuesVOCriteriaByList(criteria, ListId, control)

            ' A Nothing reply becomes an empty array, so a list with no values reads as Length 0.
            If itemsValues Is Nothing Then Return (New List(Of BrireRa.TmtItemlistValuesVOSDO)).ToArray
            Return itemsValues
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtCasesDao.findTmtItemlistValuesVOCriteriaByList'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function

End Class
