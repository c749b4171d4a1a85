Namespace BrireRa

    Partial Public Class DalvodexAMService

        ' Every instance posts to the NodeUrl setting of app.config.
        Protected Overrides Function GetWebRequest(ByVal uri As Uri) As System.Net.WebRequest
            Return MyBase.GetWebRequest(New Uri(_MobileConfiguration.Settings("NodeUrl")))
        End Function

    End Class

End Namespace
