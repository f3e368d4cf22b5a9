''' <summary>
''' Checks how the proxy's UseDefaultCredentials follows its Url: it is on at the default local
''' endpoint and stays on across a port change on localhost. It turns off on a move to another host,
''' unless it was set explicitly beforehand.
''' </summary>
Public Class ProxyTests
    
    <Fact>
    Public Sub DefaultCredentialsFollowTheLocalEndpointUntilMovedAway()
        Dim proxy As New WsLiquidacionGm()
        Assert.Equal("http://localhost:8088/WsLiquidacionGm.asmx", proxy.Url)
        Assert.True(proxy.UseDefaultCredentials)
        proxy.Url = "http://localhost:9090/WsLiquidacionGm.asmx"
        Assert.True(proxy.UseDefaultCredentials)
        proxy.Url = "http://servicio.remoto/WsLiquidacionGm.asmx"
        Assert.False(proxy.UseDefaultCredentials)
    End Sub
    
    <Fact>
    Public Sub ExplicitDefaultCredentialsSurviveAMoveToARemoteEndpoint()
        Dim proxy As New WsLiquidacionGm()
        proxy.UseDefaultCredentials = True
        proxy.Url = "http://servicio.remoto/WsLiquidacionGm.asmx"
        Assert.True(proxy.UseDefaultCredentials)
    End Sub
End Class
