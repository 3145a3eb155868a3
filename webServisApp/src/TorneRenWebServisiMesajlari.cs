/*
 * Request and response message contracts for the seven SOAP operations that
 * TorneRenWebServicePortTypeClient calls in the example and the tests. Each request's public
 * fields become child elements of a wrapper element. That wrapper is named after the operation, is
 * in the urn:TorneRenWebService namespace, and lists the fields in their Order. Each response is a
 * wrapper named after the operation plus "Response", holding one string in a "return" element.
 * Every result, whether an id, a count or a "HATA" error text, comes back through that string, so
 * callers must parse or compare it.
 */
namespace webServisApp.TorneRenWebServisi
{
    using System.ServiceModel;

    #region "TorneRenWebServicePortType Messages"

    /// <summary>
    /// With IsWrapped the body is a single TekSmsiBirdenCokNumarayaGonder element that holds
    /// kullanicino through tip in Order 0 to 7. Moving a field or changing its Order changes the
    /// element sequence on the wire.
    /// </summary>
    [MessageContract(WrapperName = "TekSmsiBirdenCokNumarayaGonder", WrapperNamespace = "urn:TorneRenWebService", IsWrapped = true)]
    public class TekSmsiBirdenCokNumarayaGonderRequest
    {
        /// <summary>
        /// Namespace "" writes the child unqualified, for example
        /// &lt;kullanicino&gt;1001&lt;/kullanicino&gt;, inside the namespaced wrapper. The gateway
        /// in this document finds children by local name alone.
        /// </summary>
        [MessageBodyMember(Namespace = "", Order = 0)]
        public string kullanicino;
        [MessageBodyMember(Namespace = "", Order = 1)]
        public string kullaniciadi;
        [MessageBodyMember(Namespace = "", Order = 2)]
        public string sifre;
        [MessageBodyMember(Namespace = "", Order = 3)]
        public string orjinator;
        /// <summary>
        /// Comma-separated numbers, such as "905551112233,905554445566". The gateway splits this at
        /// commas and trims each number, then charges one credit per number.
        /// </summary>
        [MessageBodyMember(Namespace = "", Order = 4)]
        public string numaralar;
        [MessageBodyMember(Namespace = "", Order = 5)]
        public string mesaj;
        /// <summary>
        /// An empty string sends at once in the gateway. A time such as "yyyy-MM-dd HH:mm" is
        /// parsed and stored as the send time, and a future time is reported as waiting.
        /// </summary>
        [MessageBodyMember(Namespace = "", Order = 6)]
        public string zaman;
        /// <summary>
        /// The gateway never reads tip; the example and the tests pass "standart".
        /// </summary>
        [MessageBodyMember(Namespace = "", Order = 7)]
        public string tip;
    }

    [MessageContract(WrapperName = "TekSmsiBirdenCokNumarayaGonderResponse", WrapperNamespace = "urn:TorneRenWebService", IsWrapped = true)]
    public class TekSmsiBirdenCokNumarayaGonderResponse
    {
        /// <summary>
        /// The @ lets the C# keyword serve as the field name, while the element itself is written
        /// as &lt;return&gt;.
        /// </summary>
        [MessageBodyMember(Namespace = "", Order = 0)]
        public string @return;
    }

    [MessageContract(WrapperName = "HerBirNumarayaFarkliSmsGonder", WrapperNamespace = "urn:TorneRenWebService", IsWrapped = true)]
    public class HerBirNumarayaFarkliSmsGonderRequest
    {
        [MessageBodyMember(Namespace = "", Order = 0)]
        public string kullanicino;
        [MessageBodyMember(Namespace = "", Order = 1)]
        public string kullaniciadi;
        [MessageBodyMember(Namespace = "", Order = 2)]
        public string sifre;
        [MessageBodyMember(Namespace = "", Order = 3)]
        public string orjinator;
        /// <summary>
        /// One "number:message" pair per line, for example "905551112233:bir\n905554445566:iki".
        /// The gateway splits each line only at its first colon, so a message may contain colons.
        /// It drops lines without a colon or with a blank number.
        /// </summary>
        [MessageBodyMember(Namespace = "", Order = 4)]
        public string numaramesaj;
        [MessageBodyMember(Namespace = "", Order = 5)]
        public string zaman;
        [MessageBodyMember(Namespace = "", Order = 6)]
        public string tip;
    }

    [MessageContract(WrapperName = "HerBirNumarayaFarkliSmsGonderResponse", WrapperNamespace = "urn:TorneRenWebService", IsWrapped = true)]
    public class HerBirNumarayaFarkliSmsGonderResponse
    {
        [MessageBodyMember(Namespace = "", Order = 0)]
        public string @return;
    }

    [MessageContract(WrapperName = "OrjinatorGonder", WrapperNamespace = "urn:TorneRenWebService", IsWrapped = true)]
    public class OrjinatorGonderRequest
    {
        [MessageBodyMember(Namespace = "", Order = 0)]
        public string kullanicino;
        [MessageBodyMember(Namespace = "", Order = 1)]
        public string kullaniciadi;
        [MessageBodyMember(Namespace = "", Order = 2)]
        public string sifre;
        [MessageBodyMember(Namespace = "", Order = 3)]
        public string orjinator;
        /// <summary>
        /// The gateway stores aciklama against the orjinator name. OrjinatorSorgula only reports
        /// whether that name was sent before, not this text.
        /// </summary>
        [MessageBodyMember(Namespace = "", Order = 4)]
        public string aciklama;
    }

    [MessageContract(WrapperName = "OrjinatorGonderResponse", WrapperNamespace = "urn:TorneRenWebService", IsWrapped = true)]
    public class OrjinatorGonderResponse
    {
        [MessageBodyMember(Namespace = "", Order = 0)]
        public string @return;
    }

    [MessageContract(WrapperName = "RaporSorgula", WrapperNamespace = "urn:TorneRenWebService", IsWrapped = true)]
    public class RaporSorgulaRequest
    {
        [MessageBodyMember(Namespace = "", Order = 0)]
        public string kullanicino;
        [MessageBodyMember(Namespace = "", Order = 1)]
        public string kullaniciadi;
        [MessageBodyMember(Namespace = "", Order = 2)]
        public string sifre;
        /// <summary>
        /// The id that a send operation returned, for example "1" for the gateway's first accepted
        /// sending.
        /// </summary>
        [MessageBodyMember(Namespace = "", Order = 3)]
        public string ozelid;
        /// <summary>
        /// The only non-string field, so it is written as "1" or "0". The gateway adds one line per
        /// number only when it reads exactly "1"; otherwise it gives only the totals line.
        /// </summary>
        [MessageBodyMember(Namespace = "", Order = 4)]
        public int numara;
    }

    [MessageContract(WrapperName = "RaporSorgulaResponse", WrapperNamespace = "urn:TorneRenWebService", IsWrapped = true)]
    public class RaporSorgulaResponse
    {
        [MessageBodyMember(Namespace = "", Order = 0)]
        public string @return;
    }

    /// <summary>
    /// Takes credentials only; the return is the remaining credit as a decimal string.
    /// </summary>
    [MessageContract(WrapperName = "KontorSorgula", WrapperNamespace = "urn:TorneRenWebService", IsWrapped = true)]
    public class KontorSorgulaRequest
    {
        [MessageBodyMember(Namespace = "", Order = 0)]
        public string kullanicino;
        [MessageBodyMember(Namespace = "", Order = 1)]
        public string kullaniciadi;
        [MessageBodyMember(Namespace = "", Order = 2)]
        public string sifre;
    }

    [MessageContract(WrapperName = "KontorSorgulaResponse", WrapperNamespace = "urn:TorneRenWebService", IsWrapped = true)]
    public class KontorSorgulaResponse
    {
        [MessageBodyMember(Namespace = "", Order = 0)]
        public string @return;
    }

    [MessageContract(WrapperName = "OrjinatorSorgula", WrapperNamespace = "urn:TorneRenWebService", IsWrapped = true)]
    public class OrjinatorSorgulaRequest
    {
        [MessageBodyMember(Namespace = "", Order = 0)]
        public string kullanicino;
        [MessageBodyMember(Namespace = "", Order = 1)]
        public string kullaniciadi;
        [MessageBodyMember(Namespace = "", Order = 2)]
        public string sifre;
        [MessageBodyMember(Namespace = "", Order = 3)]
        public string orjinator;
    }

    [MessageContract(WrapperName = "OrjinatorSorgulaResponse", WrapperNamespace = "urn:TorneRenWebService", IsWrapped = true)]
    public class OrjinatorSorgulaResponse
    {
        [MessageBodyMember(Namespace = "", Order = 0)]
        public string @return;
    }

    [MessageContract(WrapperName = "GunlukRaporSorgula", WrapperNamespace = "urn:TorneRenWebService", IsWrapped = true)]
    public class GunlukRaporSorgulaRequest
    {
        [MessageBodyMember(Namespace = "", Order = 0)]
        public string kullanicino;
        [MessageBodyMember(Namespace = "", Order = 1)]
        public string kullaniciadi;
        [MessageBodyMember(Namespace = "", Order = 2)]
        public string sifre;
        /// <summary>
        /// Must be yyyy-MM-dd, or the gateway answers with HATA. The count includes only sendings
        /// on that date whose time has already passed.
        /// </summary>
        [MessageBodyMember(Namespace = "", Order = 3)]
        public string tarih;
    }

    [MessageContract(WrapperName = "GunlukRaporSorgulaResponse", WrapperNamespace = "urn:TorneRenWebService", IsWrapped = true)]
    public class GunlukRaporSorgulaResponse
    {
        [MessageBodyMember(Namespace = "", Order = 0)]
        public string @return;
    }

    #endregion
}
