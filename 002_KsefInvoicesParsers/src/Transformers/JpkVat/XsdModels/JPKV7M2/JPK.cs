using System;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Diagnostics;
using System.Xml.Serialization;
using Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy;

// JPK_V7M(2) (http://crd.gov.pl/wzor/2021/12/27/11148/), reduced to what XmlToJpk writes: the
// header, the taxpayer and the sales and purchase records with their control sums. An amount is
// written only when it is not zero.
namespace Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2 {
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("JPK", Namespace="http://crd.gov.pl/wzor/2021/12/27/11148/", AnonymousType=true)]
    [XmlRoot("JPK", Namespace="http://crd.gov.pl/wzor/2021/12/27/11148/")]
    [Description("Jednolity plik kontrolny dla ewidencji i deklaracji VAT (JPK_V7M)")]
    public class JPK {
        
        /// <summary>
        ///     XML namespace of the JPK_V7M(2) schema.
        /// </summary>
        public const string Namespace = "http://crd.gov.pl/wzor/2021/12/27/11148/";
        
        [XmlElement("Naglowek")]
        [Required()]
        public TNaglowek Naglowek { get; set; }
        
        [XmlElement("Podmiot1")]
        [Required()]
        public JPKPodmiot1 Podmiot1 { get; set; }
        
        [XmlElement("Ewidencja")]
        public JPKEwidencja Ewidencja { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TNaglowek", Namespace="http://crd.gov.pl/wzor/2021/12/27/11148/")]
    [Description("Nagłówek JPK_VAT")]
    public class TNaglowek {
        
        [XmlElement("KodFormularza")]
        [Required()]
        public TNaglowekKodFormularza KodFormularza { get; set; } = new TNaglowekKodFormularza();
        
        [XmlElement("WariantFormularza")]
        [Required()]
        public byte WariantFormularza { get; set; } = 2;
        
        [XmlElement("DataWytworzeniaJPK", DataType="dateTime")]
        [Required()]
        [Description("Data i czas wytworzenia JPK_VAT")]
        public DateTime DataWytworzeniaJPK { get; set; }
        
        [XmlElement("CelZlozenia")]
        [Required()]
        public TNaglowekCelZlozenia CelZlozenia { get; set; } = new TNaglowekCelZlozenia();
        
        [XmlElement("KodUrzedu")]
        [Required()]
        [Description("Kod urzędu skarbowego")]
        public TKodUS KodUrzedu { get; set; }
        
        [XmlElement("Rok")]
        [Required()]
        public int Rok { get; set; }
        
        [XmlElement("Miesiac")]
        [Required()]
        [Range(1, 12)]
        public byte Miesiac { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TNaglowekKodFormularza", Namespace="http://crd.gov.pl/wzor/2021/12/27/11148/", AnonymousType=true)]
    public class TNaglowekKodFormularza {
        
        [XmlText()]
        public string Value { get; set; } = "JPK_VAT";
        
        [XmlAttribute("kodSystemowy")]
        public string KodSystemowy { get; set; } = "JPK_V7M (2)";
        
        [XmlAttribute("wersjaSchemy")]
        public string WersjaSchemy { get; set; } = "1-0E";
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TNaglowekCelZlozenia", Namespace="http://crd.gov.pl/wzor/2021/12/27/11148/", AnonymousType=true)]
    public class TNaglowekCelZlozenia {
        
        [XmlText()]
        [Description("1 - złożenie po raz pierwszy, 2 - korekta")]
        public byte Value { get; set; } = 1;
        
        [XmlAttribute("poz")]
        public string Poz { get; set; } = "P_7";
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("JPKPodmiot1", Namespace="http://crd.gov.pl/wzor/2021/12/27/11148/", AnonymousType=true)]
    public class JPKPodmiot1 {
        
        [XmlElement("OsobaNiefizyczna")]
        public JPKPodmiot1OsobaNiefizyczna OsobaNiefizyczna { get; set; }
        
        [XmlAttribute("rola")]
        public string Rola { get; set; } = "Podatnik";
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("JPKPodmiot1OsobaNiefizyczna", Namespace="http://crd.gov.pl/wzor/2021/12/27/11148/", AnonymousType=true)]
    public class JPKPodmiot1OsobaNiefizyczna {
        
        [XmlElement("NIP")]
        [Required()]
        public string NIP { get; set; }
        
        [XmlElement("PelnaNazwa")]
        [Required()]
        [MaxLength(240)]
        public string PelnaNazwa { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("JPKEwidencja", Namespace="http://crd.gov.pl/wzor/2021/12/27/11148/", AnonymousType=true)]
    public class JPKEwidencja {
        
        [XmlElement("SprzedazWiersz")]
        public JPKEwidencjaSprzedazWiersz[] SprzedazWiersz { get; set; }
        
        [XmlElement("SprzedazCtrl")]
        [Required()]
        public JPKEwidencjaSprzedazCtrl SprzedazCtrl { get; set; }
        
        [XmlElement("ZakupWiersz")]
        public JPKEwidencjaZakupWiersz[] ZakupWiersz { get; set; }
        
        [XmlElement("ZakupCtrl")]
        [Required()]
        public JPKEwidencjaZakupCtrl ZakupCtrl { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("JPKEwidencjaSprzedazWiersz", Namespace="http://crd.gov.pl/wzor/2021/12/27/11148/", AnonymousType=true)]
    public class JPKEwidencjaSprzedazWiersz {
        
        [XmlElement("LpSprzedazy")]
        [Required()]
        public int LpSprzedazy { get; set; }
        
        [XmlElement("KodKrajuNadaniaTIN")]
        public string KodKrajuNadaniaTIN { get; set; }
        
        [XmlElement("NrKontrahenta")]
        [Required()]
        public string NrKontrahenta { get; set; }
        
        [XmlElement("NazwaKontrahenta")]
        [Required()]
        public string NazwaKontrahenta { get; set; }
        
        [XmlElement("DowodSprzedazy")]
        [Required()]
        public string DowodSprzedazy { get; set; }
        
        [XmlElement("DataWystawienia", DataType="date")]
        [Required()]
        public DateTime DataWystawienia { get; set; }
        
        [XmlElement("DataSprzedazy", DataType="date")]
        public DateTime DataSprzedazy { get; set; }
        
        [XmlIgnore()]
        public bool DataSprzedazySpecified { get; set; }
        
        [XmlElement("K_10")]
        [Description("Dostawa towarów oraz świadczenie usług na terytorium kraju, zwolnione od podatku")]
        public decimal K_10 { get; set; }
        
        [XmlIgnore()]
        public bool K_10Specified => K_10 != 0;
        
        [XmlElement("K_11")]
        [Description("Dostawa towarów oraz świadczenie usług poza terytorium kraju")]
        public decimal K_11 { get; set; }
        
        [XmlIgnore()]
        public bool K_11Specified => K_11 != 0;
        
        [XmlElement("K_12")]
        [Description("W tym świadczenie usług, o których mowa w art. 100 ust. 1 pkt 4 ustawy")]
        public decimal K_12 { get; set; }
        
        [XmlIgnore()]
        public bool K_12Specified => K_12 != 0;
        
        [XmlElement("K_13")]
        [Description("Dostawa towarów oraz świadczenie usług na terytorium kraju, opodatkowane stawką 0%")]
        public decimal K_13 { get; set; }
        
        [XmlIgnore()]
        public bool K_13Specified => K_13 != 0;
        
        [XmlElement("K_15")]
        [Description("Podstawa opodatkowania, stawka 5%")]
        public decimal K_15 { get; set; }
        
        [XmlIgnore()]
        public bool K_15Specified => K_15 != 0;
        
        [XmlElement("K_16")]
        [Description("Podatek należny, stawka 5%")]
        public decimal K_16 { get; set; }
        
        [XmlIgnore()]
        public bool K_16Specified => K_16 != 0;
        
        [XmlElement("K_17")]
        [Description("Podstawa opodatkowania, stawka 7% albo 8%")]
        public decimal K_17 { get; set; }
        
        [XmlIgnore()]
        public bool K_17Specified => K_17 != 0;
        
        [XmlElement("K_18")]
        [Description("Podatek należny, stawka 7% albo 8%")]
        public decimal K_18 { get; set; }
        
        [XmlIgnore()]
        public bool K_18Specified => K_18 != 0;
        
        [XmlElement("K_19")]
        [Description("Podstawa opodatkowania, stawka 22% albo 23%")]
        public decimal K_19 { get; set; }
        
        [XmlIgnore()]
        public bool K_19Specified => K_19 != 0;
        
        [XmlElement("K_20")]
        [Description("Podatek należny, stawka 22% albo 23%")]
        public decimal K_20 { get; set; }
        
        [XmlIgnore()]
        public bool K_20Specified => K_20 != 0;
        
        [XmlElement("K_21")]
        [Description("Wewnątrzwspólnotowa dostawa towarów")]
        public decimal K_21 { get; set; }
        
        [XmlIgnore()]
        public bool K_21Specified => K_21 != 0;
        
        [XmlElement("K_22")]
        [Description("Eksport towarów")]
        public decimal K_22 { get; set; }
        
        [XmlIgnore()]
        public bool K_22Specified => K_22 != 0;
        
        [XmlElement("K_31")]
        [Description("Dostawa towarów oraz świadczenie usług, dla których podatnikiem jest nabywca")]
        public decimal K_31 { get; set; }
        
        [XmlIgnore()]
        public bool K_31Specified => K_31 != 0;
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("JPKEwidencjaSprzedazCtrl", Namespace="http://crd.gov.pl/wzor/2021/12/27/11148/", AnonymousType=true)]
    public class JPKEwidencjaSprzedazCtrl {
        
        [XmlElement("LiczbaWierszySprzedazy")]
        [Required()]
        public int LiczbaWierszySprzedazy { get; set; }
        
        [XmlElement("PodatekNalezny")]
        [Required()]
        public decimal PodatekNalezny { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("JPKEwidencjaZakupWiersz", Namespace="http://crd.gov.pl/wzor/2021/12/27/11148/", AnonymousType=true)]
    public class JPKEwidencjaZakupWiersz {
        
        [XmlElement("LpZakupu")]
        [Required()]
        public int LpZakupu { get; set; }
        
        [XmlElement("NrDostawcy")]
        [Required()]
        public string NrDostawcy { get; set; }
        
        [XmlElement("NazwaDostawcy")]
        [Required()]
        public string NazwaDostawcy { get; set; }
        
        [XmlElement("DowodZakupu")]
        [Required()]
        public string DowodZakupu { get; set; }
        
        [XmlElement("DataZakupu", DataType="date")]
        [Required()]
        public DateTime DataZakupu { get; set; }
        
        [XmlElement("K_42")]
        [Description("Wartość netto - nabycie towarów i usług pozostałych")]
        public decimal K_42 { get; set; }
        
        [XmlIgnore()]
        public bool K_42Specified => K_42 != 0;
        
        [XmlElement("K_43")]
        [Description("Podatek naliczony - nabycie towarów i usług pozostałych")]
        public decimal K_43 { get; set; }
        
        [XmlIgnore()]
        public bool K_43Specified => K_43 != 0;
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("JPKEwidencjaZakupCtrl", Namespace="http://crd.gov.pl/wzor/2021/12/27/11148/", AnonymousType=true)]
    public class JPKEwidencjaZakupCtrl {
        
        [XmlElement("LiczbaWierszyZakupow")]
        [Required()]
        public int LiczbaWierszyZakupow { get; set; }
        
        [XmlElement("PodatekNaliczony")]
        [Required()]
        public decimal PodatekNaliczony { get; set; }
    }
}
