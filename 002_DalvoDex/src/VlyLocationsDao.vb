' Looks up a location by its code within a depot through a DalvodexAMService instance, asking for
' a page of one row starting at zero. Exceptions are written to the debug output and rethrown.
Imports DalvoDex.BrireRa

Public Class VlyLocationsDao

#Region "Local Member Variables"

    Private DalvodexAMService As DalvodexAMService = New DalvodexAMService

#End Region


#Region "Public Methods"

    Public Function findVlyLocationsVo1ByCodeCriteria(ByVal LocationCode As String, ByVal DepotId As Long) As VlyLocationsVo1SDO
        Dim mFindCriteria As FindCriteria
        Dim mFindControl As FindControl
        Dim mLocationsVo1SDO As VlyLocationsVo1SDO()
        Dim mlocationSDO As VlyLocationsVo1SDO = Nothing

        Try
            mFindCriteria = New FindCriteria
            mFindCriteria.fetchSize = 1
            mFindCriteria.fetchStart = 0
            mFindControl = New FindControl
            mFindControl.retrieveAllTranslations = False
            mLocationsVo1SDO = DalvodexAMService.findVlyLocationsVo1ByCodeCriteria(mFindCriteria, DepotId, LocationCode, mFindControl)
            ' When the service returns no array, the result stays Nothing. Otherwise only the
            ' first element is used, even if more were returned.
            If mLocationsVo1SDO IsNot Nothing Then
                mlocationSDO = mLocationsVo1SDO(0)
            End If
            Return mlocationSDO
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Exception on 'TlyPlatformsDao.findVlyLocationsVo1ByCodeCriteria'" & vbLf & e.Message)
            Throw e
        End Try
    End Function

#End Region

End Class
