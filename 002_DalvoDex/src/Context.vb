''' <summary>
''' Groups a user, a depot and an owner record in one object.
''' </summary>
Public Class Context
    Public TscUser As BrireRa.TscUsersVOSDO
    Public TmtDepot As BrireRa.TmtDepotsVLSDO
    Public TmtOwner As BrireRa.TmtOwnerDepotsVLSDO
End Class
