''' <summary>
''' Runs the SMS form end to end against a local Gateway: it picks a free port, starts the gateway
''' there, points web requests at it, fills and clicks the form, then checks the reply and the
''' remaining balance.
''' </summary>
Public Class SMSTests

    <Fact>
    Public Sub GonderSendsThroughThePanelAndShowsTheAnswer()
        ' Port 0 lets the OS choose a free port; the listener is stopped so the gateway can bind
        ' it.
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Dim gateway As New Gateway("1001", "ali", "gizli", 5)
        gateway.Start(port)
        Try
            WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & (port + 1))
            ' Accepts a server certificate only when its hash matches the gateway's own.
            ServicePointManager.ServerCertificateValidationCallback = Function(s, certificate, chain, errors) certificate.GetCertHashString() = gateway.Certificate.GetCertHashString()
            Dim form As New TORNEREN.SMS()
            form.Show()
            Dim fields As New Dictionary(Of String, String) From {{"ka", "ali"}, {"si", "gizli"}, {"kn", "1001"}, {"org", "ORJ"}, {"no", "905551112233"}, {"msj", "selam"}}
            For Each field In fields
                ' Controls are looked up by name, so the keys must match the form's control names.
                form.Controls(field.Key).Text = field.Value
            Next
            CType(form.Controls("gnd"), Button).PerformClick()
            Assert.Equal("1", form.Controls("cvp").Text)
            Dim client As New TorneRenWebServicePortTypeClient(New BasicHttpBinding(), New EndpointAddress("http://127.0.0.1:" & port & "/"))
            ' Expects 4, one below the 5 given to the gateway, after the single message sent.
            Assert.Equal("4", client.KontorSorgula("1001", "ali", "gizli"))
            form.Close()
        Finally
            gateway.Stop()
        End Try
    End Sub
End Class
