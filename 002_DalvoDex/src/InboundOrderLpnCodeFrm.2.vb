Partial Public Class InboundOrderLpnCodeFrm
    Inherits System.Windows.Forms.Form

End Class
