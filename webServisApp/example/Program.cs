// Sends one message to two numbers through the endpoint in App.config, then prints the credit left and that sending's report.
using System;
using webServisApp.TorneRenWebServisi;

class Program
{
    static void Main()
    {
        var client = new TorneRenWebServicePortTypeClient();
        string id = client.TekSmsiBirdenCokNumarayaGonder("1001", "demo", "demo123", "TORNEREN", "905551112233,905554445566", "Merhaba", "", "standart");
        Console.WriteLine("id: " + id);
        Console.WriteLine("kontor: " + client.KontorSorgula("1001", "demo", "demo123"));
        Console.WriteLine(client.RaporSorgula("1001", "demo", "demo123", id, 1));
    }
}
