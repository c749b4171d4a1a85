Public Class LocalDataTests

    Public Sub New()
        UseOutputFolder()
    End Sub

    <Fact>
    Public Sub PendingCountIsKeptLocallyUntilSendDataMarksItSent()
        Dim local As New ServiceLocal
        Dim count As New TinInventoryCountsEO With {.INVC_TASK_ID = 7, .INVC_LOCATION_TYPE = "U", .INVC_LOCATION_ID = 3,
            .INVC_LOCATION_CODE = "A-01-01", .INVC_ITEM_ID = 11, .INVC_ITEM_SKU = "SKU-11", .INVC_ITEM_DESCRIPTION = "Item 11",
            .INVC_QTY = 2.5D, .INVC_UOM_ID = 1, .INVC_CREATED_BY = "admin", .INVC_CREATED_ON = Now, .INVC_STATE = "P"}
        local.CreateInventoryCount(count)

        Dim pending = local.TinInventoryCountsGetPendingList().Where(Function(c) c.INVC_TASK_ID = 7).ToList()
        Assert.Single(pending)
        Assert.Equal(2.5D, pending(0).INVC_QTY)
        Assert.False(pending(0).INVC_LPN_ID.HasValue)

        _Jobs.serviceRemote.SendData()

        Assert.Empty(local.TinInventoryCountsGetPendingList())
    End Sub

End Class
