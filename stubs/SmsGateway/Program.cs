// Stand-in for the SMS provider's server, which can't be had here. One account, kept in memory.
// Start: mono SmsGateway.exe PORT CUSTOMERNO USERNAME PASSWORD CREDIT
// Answers the web service's seven SOAP 1.1 operations and the panel's POST .../panel/smsgonderposttekli.php.
// PORT + 1 is a proxy for the panel's HTTPS: it takes CONNECT, speaks TLS with SmsGateway.pfx
// (a self-signed certificate for www.torneren.example) and hands the request on to PORT.
// HerBirNumarayaFarkliSmsGonder's numaramesaj: one "number:message" pair a line.
// zaman: empty for now, else a time such as "2027-01-31 14:30"; GunlukRaporSorgula's tarih: yyyy-MM-dd.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Security;
using System.Net.Sockets;
using System.Security.Authentication;
using System.Security.Cryptography.X509Certificates;
using System.Text;
using System.Threading;
using System.Threading.Tasks;
using System.Xml.Linq;

namespace SmsGateway
{
    public class Gateway
    {
        class Sending { public string Id; public DateTime When; public List<string[]> Messages; }

        readonly string customerNo, userName, password;
        int credit;
        readonly List<Sending> sendings = new List<Sending>();
        readonly Dictionary<string, string> senderNames = new Dictionary<string, string>();
        readonly HttpListener listener = new HttpListener();
        public readonly X509Certificate2 Certificate = new X509Certificate2(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SmsGateway.pfx"), "");
        TcpListener tunnel;

        public Gateway(string customerNo, string userName, string password, int credit)
        {
            this.customerNo = customerNo; this.userName = userName; this.password = password; this.credit = credit;
        }

        public void Start(int port)
        {
            listener.Prefixes.Add("http://*:" + port + "/");
            listener.Start();
            new Thread(() => { while (listener.IsListening) try { Handle(listener.GetContext()); } catch (Exception e) { Console.Error.WriteLine(e.Message); } }) { IsBackground = true }.Start();
            tunnel = new TcpListener(IPAddress.Loopback, port + 1);
            tunnel.Start();
            new Thread(() => { while (listener.IsListening) try { TcpClient client = tunnel.AcceptTcpClient(); new Thread(() => { try { Tunnel(client, port); } catch (Exception e) { Console.Error.WriteLine(e.Message); } }) { IsBackground = true }.Start(); } catch (Exception e) { Console.Error.WriteLine(e.Message); } }) { IsBackground = true }.Start();
        }

        public void Stop() { listener.Stop(); listener.Close(); tunnel.Stop(); }

        void Tunnel(TcpClient client, int port)
        {
            using (client)
            using (var inner = new TcpClient("127.0.0.1", port))
            {
                NetworkStream stream = client.GetStream();
                string head = "";
                int b;
                while (!head.EndsWith("\r\n\r\n") && (b = stream.ReadByte()) >= 0) head += (char)b;
                if (!head.StartsWith("CONNECT ")) return;
                byte[] established = Encoding.ASCII.GetBytes("HTTP/1.1 200 Connection established\r\n\r\n");
                stream.Write(established, 0, established.Length);
                var tls = new SslStream(stream);
                tls.AuthenticateAsServer(Certificate, false, SslProtocols.Tls12, false);
                Task.WaitAny(tls.CopyToAsync(inner.GetStream()), inner.GetStream().CopyToAsync(tls));
            }
        }

        void Handle(HttpListenerContext context)
        {
            string request = new StreamReader(context.Request.InputStream, Encoding.UTF8).ReadToEnd(), text;
            if (context.Request.Url.AbsolutePath.EndsWith("/panel/smsgonderposttekli.php"))
            {
                string data = request.Split('&').Where(f => f.StartsWith("data=")).Select(f => Uri.UnescapeDataString(f.Substring(5).Replace('+', ' '))).FirstOrDefault();
                XElement sms = XElement.Parse(data);
                var names = new Dictionary<string, string> { { "kullanicino", "kno" }, { "kullaniciadi", "kulad" }, { "sifre", "sifre" }, { "orjinator", "gonderen" }, { "numaralar", "tel" }, { "mesaj", "mesaj" } };
                text = Answer("TekSmsiBirdenCokNumarayaGonder", n => names.ContainsKey(n) ? string.Join(",", sms.Descendants(names[n]).Select(e => e.Value)) : "");
            }
            else
            {
                XElement operation = XElement.Parse(request).Elements().First(e => e.Name.LocalName == "Body").Elements().First();
                text = Answer(operation.Name.LocalName, n => operation.Elements().Where(e => e.Name.LocalName == n).Select(e => e.Value).FirstOrDefault() ?? "");
                XNamespace soap = "http://schemas.xmlsoap.org/soap/envelope/", urn = "urn:TorneRenWebService";
                text = new XElement(soap + "Envelope", new XElement(soap + "Body",
                    new XElement(urn + (operation.Name.LocalName + "Response"), new XElement(urn + "return", text)))).ToString(SaveOptions.DisableFormatting);
                context.Response.ContentType = "text/xml; charset=utf-8";
            }
            byte[] answer = Encoding.UTF8.GetBytes(text);
            context.Response.OutputStream.Write(answer, 0, answer.Length);
            context.Response.Close();
        }

        string Answer(string operation, Func<string, string> part)
        {
            if (part("kullanicino") != customerNo || part("kullaniciadi") != userName || part("sifre") != password)
                return "HATA: kullanici bilgileri yanlis";
            switch (operation)
            {
                case "TekSmsiBirdenCokNumarayaGonder":
                    return Send(part("numaralar").Split(',').Select(n => new[] { n.Trim(), part("mesaj") }), part("zaman"));
                case "HerBirNumarayaFarkliSmsGonder":
                    return Send(part("numaramesaj").Split('\n').Select(l => l.Split(new[] { ':' }, 2)), part("zaman"));
                case "RaporSorgula":
                    Sending sending = sendings.FirstOrDefault(s => s.Id == part("ozelid"));
                    if (sending == null) return "HATA: bilinmeyen id";
                    bool waiting = sending.When > DateTime.Now;
                    int count = sending.Messages.Count;
                    var lines = part("numara") == "1" ? sending.Messages.Select(m => m[0] + (waiting ? " bekliyor" : " iletildi")) : Enumerable.Empty<string>();
                    return string.Join("\n", lines.Concat(new[] { "iletilen: " + (waiting ? 0 : count) + ", bekleyen: " + (waiting ? count : 0) }));
                case "KontorSorgula":
                    return credit.ToString();
                case "OrjinatorGonder":
                    senderNames[part("orjinator")] = part("aciklama");
                    return "OK: " + part("orjinator") + " basvurusu alindi";
                case "OrjinatorSorgula":
                    return part("orjinator") + (senderNames.ContainsKey(part("orjinator")) ? ": basvuruldu" : ": basvuru yok");
                case "GunlukRaporSorgula":
                    DateTime day;
                    if (!DateTime.TryParseExact(part("tarih"), "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, out day))
                        return "HATA: tarih yyyy-MM-dd olmali";
                    int sent = sendings.Where(s => s.When.Date == day && s.When <= DateTime.Now).Sum(s => s.Messages.Count);
                    return part("tarih") + ": " + sent + " mesaj, " + sent + " kontor";
            }
            return "HATA: bilinmeyen islem " + operation;
        }

        string Send(IEnumerable<string[]> pairs, string zaman)
        {
            List<string[]> messages = pairs.Where(m => m.Length == 2 && m[0].Trim() != "").ToList();
            DateTime when = DateTime.Now;
            if (messages.Count == 0) return "HATA: numara yok";
            if (zaman != "" && !DateTime.TryParse(zaman, CultureInfo.InvariantCulture, DateTimeStyles.None, out when)) return "HATA: zaman okunamadi";
            if (messages.Count > credit) return "HATA: yetersiz kontor";
            credit -= messages.Count;
            var sending = new Sending { Id = (sendings.Count + 1).ToString(), When = when, Messages = messages };
            sendings.Add(sending);
            return sending.Id;
        }

        static void Main(string[] args)
        {
            new Gateway(args[1], args[2], args[3], int.Parse(args[4])).Start(int.Parse(args[0]));
            Console.WriteLine("SmsGateway listening on port " + args[0]);
            Thread.Sleep(Timeout.Infinite);
        }
    }
}
