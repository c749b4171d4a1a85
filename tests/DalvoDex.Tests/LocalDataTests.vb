''' <summary>
''' Checks the local count store as SendData uses it: a count created with state P is listed as
''' pending with no LPN, and once SendData has run for the signed-in admin the pending list is
''' empty.
''' </summary>
Public Class LocalDataTests

    Public Sub New()
        UseOutputFolder()
    End Sub

    <Fact>
    Public Sub PendingCountIsKeptLocallyUntilSendDataMarksItSent()
        ' SendData sends the count to the server for the signed-in owner and depot: the inventory area's task 110001 at
        ' V1-2-1 (location 110003).
        LogIn("admin", "admin")
        Dim local As New ServiceLocal
        Dim count As New TinInventoryCountsEO With {.INVC_TASK_ID = 110001, .INVC_LOCATION_TYPE = "U", .INVC_LOCATION_ID = 110003,
            .INVC_LOCATION_CODE = "V1-2-1", .INVC_ITEM_ID = 5002, .INVC_ITEM_SKU = "CA-200", .INVC_ITEM_DESCRIPTION = "Cafe",
            .INVC_QTY = 2.5D, .INVC_UOM_ID = 1, .INVC_CREATED_BY = "admin", .INVC_CREATED_ON = Now, .INVC_STATE = "P"}
        local.CreateInventoryCount(count)

        ' The list is filtered to this task and item since other pending rows may exist; after
        ' sending, though, the whole list must be empty.
        Dim pending = local.TinInventoryCountsGetPendingList().Where(Function(c) c.INVC_TASK_ID = 110001 AndAlso c.INVC_ITEM_ID = 5002).ToList()
        Assert.Single(pending)
        Assert.Equal(2.5D, pending(0).INVC_QTY)
        Assert.False(pending(0).INVC_LPN_ID.HasValue)

        _Jobs.serviceRemote.SendData()

        Assert.Empty(local.TinInventoryCountsGetPendingList())
    End Sub

End Class
