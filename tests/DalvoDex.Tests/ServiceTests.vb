Imports System.Web.Services.Protocols

''' <summary>The client's ServiceRemote and DAOs against the stand-in service.</summary>
Public Class ServiceTests

    Public Sub New()
        UseOutputFolder()
    End Sub

    ''' <summary>
    ''' The password is sent as its SHA1Encode hash, with depot, owner, terminal "T-01" and the
    ''' client's version. The reply is a comma-separated list indexed by LoginValue.
    ''' </summary>
    Private Function LoginReply(ByVal user As String, ByVal password As String) As String
        Return ServiceMobile.LoginService(user, ServiceMobile.SHA1Encode(password), CaliDepot, AndinaOwner, "T-01", _Update.cabVersion)
    End Function

    <Fact>
    Public Sub LoginAnswersTheUserIdAndAWrongPasswordAnswersUsr010()
        Assert.Equal("1", LoginReply("admin", "admin").Split(","c)(LoginValue.UserId))

        ' A wrong password fails with a SoapException, whose message Excepciones.GetMessage turns
        ' into "Usuario no autorizado!". An unknown user fails too.
        Dim ex = Assert.ThrowsAny(Of SoapException)(Function() LoginReply("admin", "wrong"))
        Assert.Equal("Usuario no autorizado!", Excepciones.GetMessage(ex.Message))
        Assert.ThrowsAny(Of SoapException)(Function() LoginReply("nobody", "admin"))
    End Sub

    <Fact>
    Public Sub NextLoginTakesTheChangedPassword()
        ' User 2's password goes from 1234 to 5678. Finally sets it back, so later logins as oper
        ' still work.
        ServiceMobile.ChangePassword("2", "oper", ServiceMobile.SHA1Encode("1234"), ServiceMobile.SHA1Encode("5678"))
        Try
            ' Returning without an exception means the new password is accepted.
            LoginReply("oper", "5678")
            Assert.ThrowsAny(Of SoapException)(Function() LoginReply("oper", "1234"))
            ' The old password must match before a change is taken.
            Assert.ThrowsAny(Of SoapException)(Function() ServiceMobile.ChangePassword("2", "oper", ServiceMobile.SHA1Encode("1234"), ServiceMobile.SHA1Encode("9")))
        Finally
            ServiceMobile.ChangePassword("2", "oper", ServiceMobile.SHA1Encode("5678"), ServiceMobile.SHA1Encode("1234"))
        End Try
    End Sub

    <Fact>
    Public Sub SynchronizeWritesTheFourMasterListsTheLoginCascadeReads()
        ' Cached TmtDepositos files are deleted, so Synchronize has to write them again.
        For Each f In Directory.GetFiles(CurrentDirectory, "TmtDepositos*")
            File.Delete(f)
        Next
        ServiceMobile.Synchronize()

        ' After the cities, each local list is keyed by the id above it: plants under 2, depots
        ' under 21 (depot 201), and owners under depot 201 (1001 and 2001).
        Assert.Equal({"Cali", "Bogota"}, ServiceMobile.TmtCitiesGetListLocal().Select(Function(c) c.CitName))
        Assert.Equal("Planta Bogota", ServiceMobile.TmtPlantsGetListLocal()(2L)(0).PltName)
        Assert.Equal(201L, ServiceMobile.TmtDepotsGetListLocal()(21L)(0).DptId)
        Assert.Equal({1001L, 2001L}, CType(ServiceMobile.TmtOwnerDepotsGetListLocal()(201L), List(Of BrireRa.TmtOwnerDepotsVLSDO)).Select(Function(o) o.OwnId.Value))
    End Sub

    <Fact>
    Public Sub ItemsAreThoseOfTheGivenOwner()
        ' Only ids below 10000 are compared, so items with higher ids do not affect these lists.
        Assert.Equal({"CA-100", "CA-200", "CA-300"}, ServiceMobile.VmtItemsVo5GetListByOwner(1001).Where(Function(i) i.MaiId < 10000).Select(Function(i) i.MaiSku))
        Assert.Equal({"DP-10", "DP-20", "DP-30"}, ServiceMobile.VmtItemsVo5GetListByOwner(2001).Where(Function(i) i.MaiId < 10000).Select(Function(i) i.MaiSku))
    End Sub

End Class
