namespace webServisApp.TorneRenWebServisi
{
    using System;
    using System.ServiceModel;
    using System.Xml.Serialization;
    using System.ComponentModel;

    #region "TorneRenWebServicePortType Service Contract"

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [ServiceContract(ConfigurationName = "TorneRenWebServisi.TorneRenWebServicePortType", Namespace = "urn:TorneRenWebService")]
    public interface TorneRenWebServicePortType
    {
        [OperationContract(Action = "urn:testnamespace#TekSmsiBirdenCokNumarayaGonder", ReplyAction = "*")]
        [XmlSerializerFormat(Style = OperationFormatStyle.Rpc, SupportFaults = true, Use = OperationFormatUse.Encoded)]
        TekSmsiBirdenCokNumarayaGonderResponse TekSmsiBirdenCokNumarayaGonder(TekSmsiBirdenCokNumarayaGonderRequest request);

        [OperationContract(Action = "urn:testnamespace#HerBirNumarayaFarkliSmsGonder", ReplyAction = "*")]
        [XmlSerializerFormat(Style = OperationFormatStyle.Rpc, SupportFaults = true, Use = OperationFormatUse.Encoded)]
        HerBirNumarayaFarkliSmsGonderResponse HerBirNumarayaFarkliSmsGonder(HerBirNumarayaFarkliSmsGonderRequest request);

        [OperationContract(Action = "urn:testnamespace#OrjinatorGonder", ReplyAction = "*")]
        [XmlSerializerFormat(Style = OperationFormatStyle.Rpc, SupportFaults = true, Use = OperationFormatUse.Encoded)]
        OrjinatorGonderResponse OrjinatorGonder(OrjinatorGonderRequest request);

        [OperationContract(Action = "urn:testnamespace#RaporSorgula", ReplyAction = "*")]
        [XmlSerializerFormat(Style = OperationFormatStyle.Rpc, SupportFaults = true, Use = OperationFormatUse.Encoded)]
        RaporSorgulaResponse RaporSorgula(RaporSorgulaRequest request);

        [OperationContract(Action = "urn:testnamespace#KontorSorgula", ReplyAction = "*")]
        [XmlSerializerFormat(Style = OperationFormatStyle.Rpc, SupportFaults = true, Use = OperationFormatUse.Encoded)]
        KontorSorgulaResponse KontorSorgula(KontorSorgulaRequest request);

        [OperationContract(Action = "urn:testnamespace#OrjinatorSorgula", ReplyAction = "*")]
        [XmlSerializerFormat(Style = OperationFormatStyle.Rpc, SupportFaults = true, Use = OperationFormatUse.Encoded)]
        OrjinatorSorgulaResponse OrjinatorSorgula(OrjinatorSorgulaRequest request);

        [OperationContract(Action = "urn:testnamespace#GunlukRaporSorgula", ReplyAction = "*")]
        [XmlSerializerFormat(Style = OperationFormatStyle.Rpc, SupportFaults = true, Use = OperationFormatUse.Encoded)]
        GunlukRaporSorgulaResponse GunlukRaporSorgula(GunlukRaporSorgulaRequest request);
    }
    #endregion

    #region "TorneRenWebServicePortType Service Contract Client Helper Class"
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    public class TorneRenWebServicePortTypeClient : System.ServiceModel.ClientBase<TorneRenWebServicePortType>, TorneRenWebServicePortType
    {
        public TorneRenWebServicePortTypeClient()
        {
        }

        public TorneRenWebServicePortTypeClient(string endpointConfigurationName) :
            base(endpointConfigurationName)
        {
        }

        public TorneRenWebServicePortTypeClient(string endpointConfigurationName, string remoteAddress) :
            base(endpointConfigurationName, remoteAddress)
        {
        }

        public TorneRenWebServicePortTypeClient(string endpointConfigurationName, System.ServiceModel.EndpointAddress remoteAddress) :
            base(endpointConfigurationName, remoteAddress)
        {
        }

        public TorneRenWebServicePortTypeClient(System.ServiceModel.Channels.Binding binding, System.ServiceModel.EndpointAddress remoteAddress) :
            base(binding, remoteAddress)
        {
        }

        [EditorBrowsableAttribute(EditorBrowsableState.Advanced)]
        TekSmsiBirdenCokNumarayaGonderResponse TorneRenWebServicePortType.TekSmsiBirdenCokNumarayaGonder(TekSmsiBirdenCokNumarayaGonderRequest request)
        {
            return base.Channel.TekSmsiBirdenCokNumarayaGonder(request);
        }

        public string TekSmsiBirdenCokNumarayaGonder(string kullanicino, string kullaniciadi, string sifre, string orjinator, string numaralar, string mesaj, string zaman, string tip)
        {
            TekSmsiBirdenCokNumarayaGonderRequest inValue = new TekSmsiBirdenCokNumarayaGonderRequest();
            inValue.kullanicino = kullanicino;
            inValue.kullaniciadi = kullaniciadi;
            inValue.sifre = sifre;
            inValue.orjinator = orjinator;
            inValue.numaralar = numaralar;
            inValue.mesaj = mesaj;
            inValue.zaman = zaman;
            inValue.tip = tip;
            TekSmsiBirdenCokNumarayaGonderResponse retVal = ((TorneRenWebServicePortType)(this)).TekSmsiBirdenCokNumarayaGonder(inValue);
            return retVal.@return;
        }

        [EditorBrowsableAttribute(EditorBrowsableState.Advanced)]
        HerBirNumarayaFarkliSmsGonderResponse TorneRenWebServicePortType.HerBirNumarayaFarkliSmsGonder(HerBirNumarayaFarkliSmsGonderRequest request)
        {
            return base.Channel.HerBirNumarayaFarkliSmsGonder(request);
        }

        public string HerBirNumarayaFarkliSmsGonder(string kullanicino, string kullaniciadi, string sifre, string orjinator, string numaramesaj, string zaman, string tip)
        {
            HerBirNumarayaFarkliSmsGonderRequest inValue = new HerBirNumarayaFarkliSmsGonderRequest();
            inValue.kullanicino = kullanicino;
            inValue.kullaniciadi = kullaniciadi;
            inValue.sifre = sifre;
            inValue.orjinator = orjinator;
            inValue.numaramesaj = numaramesaj;
            inValue.zaman = zaman;
            inValue.tip = tip;
            HerBirNumarayaFarkliSmsGonderResponse retVal = ((TorneRenWebServicePortType)(this)).HerBirNumarayaFarkliSmsGonder(inValue);
            return retVal.@return;
        }

        [EditorBrowsableAttribute(EditorBrowsableState.Advanced)]
        OrjinatorGonderResponse TorneRenWebServicePortType.OrjinatorGonder(OrjinatorGonderRequest request)
        {
            return base.Channel.OrjinatorGonder(request);
        }

        public string OrjinatorGonder(string kullanicino, string kullaniciadi, string sifre, string orjinator, string aciklama)
        {
            OrjinatorGonderRequest inValue = new OrjinatorGonderRequest();
            inValue.kullanicino = kullanicino;
            inValue.kullaniciadi = kullaniciadi;
            inValue.sifre = sifre;
            inValue.orjinator = orjinator;
            inValue.aciklama = aciklama;
            OrjinatorGonderResponse retVal = ((TorneRenWebServicePortType)(this)).OrjinatorGonder(inValue);
            return retVal.@return;
        }

        [EditorBrowsableAttribute(EditorBrowsableState.Advanced)]
        RaporSorgulaResponse TorneRenWebServicePortType.RaporSorgula(RaporSorgulaRequest request)
        {
            return base.Channel.RaporSorgula(request);
        }

        public string RaporSorgula(string kullanicino, string kullaniciadi, string sifre, string ozelid, int numara)
        {
            RaporSorgulaRequest inValue = new RaporSorgulaRequest();
            inValue.kullanicino = kullanicino;
            inValue.kullaniciadi = kullaniciadi;
            inValue.sifre = sifre;
            inValue.ozelid = ozelid;
            inValue.numara = numara;
            RaporSorgulaResponse retVal = ((TorneRenWebServicePortType)(this)).RaporSorgula(inValue);
            return retVal.@return;
        }

        [EditorBrowsableAttribute(EditorBrowsableState.Advanced)]
        KontorSorgulaResponse TorneRenWebServicePortType.KontorSorgula(KontorSorgulaRequest request)
        {
            return base.Channel.KontorSorgula(request);
        }

        public string KontorSorgula(string kullanicino, string kullaniciadi, string sifre)
        {
            KontorSorgulaRequest inValue = new KontorSorgulaRequest();
            inValue.kullanicino = kullanicino;
            inValue.kullaniciadi = kullaniciadi;
            inValue.sifre = sifre;
            KontorSorgulaResponse retVal = ((TorneRenWebServicePortType)(this)).KontorSorgula(inValue);
            return retVal.@return;
        }

        [EditorBrowsableAttribute(EditorBrowsableState.Advanced)]
        OrjinatorSorgulaResponse TorneRenWebServicePortType.OrjinatorSorgula(OrjinatorSorgulaRequest request)
        {
            return base.Channel.OrjinatorSorgula(request);
        }

        public string OrjinatorSorgula(string kullanicino, string kullaniciadi, string sifre, string orjinator)
        {
            OrjinatorSorgulaRequest inValue = new OrjinatorSorgulaRequest();
            inValue.kullanicino = kullanicino;
            inValue.kullaniciadi = kullaniciadi;
            inValue.sifre = sifre;
            inValue.orjinator = orjinator;
            OrjinatorSorgulaResponse retVal = ((TorneRenWebServicePortType)(this)).OrjinatorSorgula(inValue);
            return retVal.@return;
        }

        [EditorBrowsableAttribute(EditorBrowsableState.Advanced)]
        GunlukRaporSorgulaResponse TorneRenWebServicePortType.GunlukRaporSorgula(GunlukRaporSorgulaRequest request)
        {
            return base.Channel.GunlukRaporSorgula(request);
        }

        public string GunlukRaporSorgula(string kullanicino, string kullaniciadi, string sifre, string tarih)
        {
            GunlukRaporSorgulaRequest inValue = new GunlukRaporSorgulaRequest();
            inValue.kullanicino = kullanicino;
            inValue.kullaniciadi = kullaniciadi;
            inValue.sifre = sifre;
            inValue.tarih = tarih;
            GunlukRaporSorgulaResponse retVal = ((TorneRenWebServicePortType)(this)).GunlukRaporSorgula(inValue);
            return retVal.@return;
        }
    }

    #endregion
}
