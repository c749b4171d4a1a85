' Form class whose BtnRefreshLpn and BtnMoreLpn click events are bound to its handlers through
' Handles clauses.
Imports System.Data.SqlServerCe
Public Class QueryItemFrm


    Private Sub BtnRefreshLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefreshLpn.Click

    End Sub

    Private Sub BtnMoreLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMoreLpn.Click

    End Sub
End Class
