' Forwards user session calls to one DalvodexAMService instance created with the DAO: login, a
' login that returns a string, logout and password change. Each call returns the service result as
' it is. Any exception is written to the debug output and rethrown to the caller.
Imports DalvoDex.BrireRa

Public Class TscUsersDao

#Region "Local Member Variables"

    Private DalvodexAMService As DalvodexAMService = New DalvodexAMService

#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Returns the Date the service's login gives for these credentials, depot, owner, Uid and
    ''' application version.
    ''' </summary>
    Public Function Login(ByVal UName As String, _
                            ByVal UPassword As String, _
                            ByVal DepotId As Long, _
                            ByVal OwnerId As Long, _
                            ByVal Uid As String, _
                            ByVal AppVersion As String) As Date

        Dim mDate As Date
        Try
            mDate = DalvodexAMService.login(UName, UPassword, DepotId, OwnerId, Uid, AppVersion)
            Return mDate
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Exception on 'TscUsersDao.Login'" & vbLf & e.Message)
            Throw e
        End Try
    End Function

    ''' <summary>
    ''' Takes the same arguments as Login but returns the string from the service's loginService
    ''' instead of a date.
    ''' </summary>
    Public Function LoginService(ByVal UName As String, _
                            ByVal UPassword As String, _
                            ByVal DepotId As Long, _
                            ByVal OwnerId As Long, _
                            ByVal Uid As String, _
                            ByVal AppVersion As String) As String
        Dim mLoginUsers As String
        Try
            mLoginUsers = DalvodexAMService.loginService(UName, UPassword, DepotId, OwnerId, Uid, AppVersion)
            Return mLoginUsers
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Exception on 'TscUsersDao.LoginService'" & vbLf & e.Message)
            Throw e
        End Try
    End Function

    Public Sub Logout(ByVal UName As String, _
                       ByVal DepotId As Long, _
                       ByVal OwnerId As Long, _
                       ByVal Uid As String, _
                       ByVal AppVersion As String)
        Try
            DalvodexAMService.logout(UName, DepotId, OwnerId, Uid, AppVersion)
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Exception on 'TscUsersDao.Logout'" & vbLf & e.Message)
            Throw e
        End Try
    End Sub

    ''' <summary>
    ''' UserId arrives as a string and is converted with CLng before the call, so a non-numeric id
    ''' throws before the service is reached. The service takes the id, the current password, the
    ''' new password and then the user name.
    ''' </summary>
    Public Sub ChangePassword(ByVal UserId As String, ByVal UserName As String, ByVal CurrentPassword As String, ByVal NewPassword As String)
        Try
            DalvodexAMService.setUserPassword(CLng(UserId), CurrentPassword, NewPassword, UserName)
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Exception on 'TscUsersDao.Logout'" & vbLf & e.Message)
            Throw e
        End Try
    End Sub
#End Region

End Class
