/*
 * xUnit tests that run the generated client against a Gateway started on a free loopback port.
 * xUnit builds a new instance for each test and disposes it afterwards, so every test starts with
 * 5 credits, no sendings and no sender names. The HTTP listener is stopped in Dispose.
 */
using System;
using System.Net;
using System.Net.Sockets;
using System.ServiceModel;
using SmsGateway;
using webServisApp.TorneRenWebServisi;
using Xunit;

public class TorneRenWebServicePortTypeClientTests : IDisposable
{
    readonly Gateway gateway = new Gateway("1001", "ali", "gizli", 5);
    readonly TorneRenWebServicePortTypeClient client;

    public TorneRenWebServicePortTypeClientTests()
    {
        // Port 0 makes the OS pick a free port, and the listener is stopped so the gateway can
        // bind to it. The gateway also opens port + 1 for its tunnel.
        var free = new TcpListener(IPAddress.Loopback, 0);
        free.Start();
        int port = ((IPEndPoint)free.LocalEndpoint).Port;
        free.Stop();
        gateway.Start(port);
        // BasicHttpBinding sends plain SOAP 1.1 over HTTP straight to the gateway's HttpListener,
        // bypassing the TLS tunnel.
        client = new TorneRenWebServicePortTypeClient(new BasicHttpBinding(), new EndpointAddress("http://127.0.0.1:" + port + "/"));
    }

    public void Dispose() { gateway.Stop(); }

    [Fact]
    public void SendingToTwoNumbersTakesTwoCreditsAndIsReported()
    {
        string today = DateTime.Now.ToString("yyyy-MM-dd");
        Assert.Equal(today + ": 0 mesaj, 0 kontor", client.GunlukRaporSorgula("1001", "ali", "gizli", today));
        string id = client.TekSmsiBirdenCokNumarayaGonder("1001", "ali", "gizli", "ORJ", "905551112233,905554445566", "selam", "", "standart");
        // Two numbers cost two credits, so the balance is 5 − 2 = 3.
        Assert.Equal("3", client.KontorSorgula("1001", "ali", "gizli"));
        // An empty zaman stores the current time, so both numbers already count as delivered.
        Assert.Equal("905551112233 iletildi\n905554445566 iletildi\niletilen: 2, bekleyen: 0", client.RaporSorgula("1001", "ali", "gizli", id, 1));
        Assert.Equal("iletilen: 2, bekleyen: 0", client.RaporSorgula("1001", "ali", "gizli", id, 0));
        Assert.Equal(today + ": 2 mesaj, 2 kontor", client.GunlukRaporSorgula("1001", "ali", "gizli", today));
    }

    [Fact]
    public void OwnMessagesForLaterWait()
    {
        // A time a day ahead makes the report show "bekliyor", yet the two credits are taken at
        // send time, giving 3.
        string id = client.HerBirNumarayaFarkliSmsGonder("1001", "ali", "gizli", "ORJ", "905551112233:bir\n905554445566:iki", DateTime.Now.AddDays(1).ToString("yyyy-MM-dd HH:mm"), "standart");
        Assert.Equal("905551112233 bekliyor\n905554445566 bekliyor\niletilen: 0, bekleyen: 2", client.RaporSorgula("1001", "ali", "gizli", id, 1));
        Assert.Equal("3", client.KontorSorgula("1001", "ali", "gizli"));
    }

    [Fact]
    public void SenderNameIsAskedFor()
    {
        Assert.Equal("FIRMA: basvuru yok", client.OrjinatorSorgula("1001", "ali", "gizli", "FIRMA"));
        Assert.StartsWith("OK", client.OrjinatorGonder("1001", "ali", "gizli", "FIRMA", "firmamizin adi"));
        Assert.Equal("FIRMA: basvuruldu", client.OrjinatorSorgula("1001", "ali", "gizli", "FIRMA"));
    }

    [Fact]
    public void RefusedRequestsChangeNothing()
    {
        Assert.StartsWith("HATA", client.TekSmsiBirdenCokNumarayaGonder("1001", "ali", "yanlis", "ORJ", "905551112233", "selam", "", "standart"));
        // Six numbers need more than the 5 credits, so the send is refused and nothing is
        // deducted.
        Assert.StartsWith("HATA", client.TekSmsiBirdenCokNumarayaGonder("1001", "ali", "gizli", "ORJ", "1,2,3,4,5,6", "selam", "", "standart"));
        // No send has succeeded yet, so id "1", which the first sending would get, is unknown.
        Assert.StartsWith("HATA", client.RaporSorgula("1001", "ali", "gizli", "1", 1));
        Assert.Equal("5", client.KontorSorgula("1001", "ali", "gizli"));
    }
}
