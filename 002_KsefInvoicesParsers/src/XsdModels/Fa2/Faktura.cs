using System;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Diagnostics;
using System.Xml.Serialization;

// The FA(2) invoice (schemat_FA(2)_v1-0E.xsd), reduced to the members the program and the
// transformers read. XmlSerializer skips elements a class does not declare, so a complete
// invoice still parses. Repeated elements are arrays, which stay null when the element is absent.
namespace Ksef.Invoices.Parsers.XsdModels.Fa2 {
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("Faktura", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType=true)]
    [XmlRoot("Faktura", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/")]
    [Description("Faktura VAT")]
    public class Faktura {
        
        [XmlElement("Naglowek")]
        [Required()]
        [Description("Nagłówek")]
        public TNaglowek Naglowek { get; set; }
        
        [XmlElement("Podmiot1")]
        [Required()]
        [Description("Dane podatnika (sprzedawcy)")]
        public FakturaPodmiot1 Podmiot1 { get; set; }
        
        [XmlElement("Podmiot2")]
        [Required()]
        [Description("Dane nabywcy")]
        public FakturaPodmiot2 Podmiot2 { get; set; }
        
        [XmlElement("Fa")]
        [Required()]
        [Description("Szczegółowe elementy faktury")]
        public FakturaFa Fa { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TNaglowek", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/")]
    [Description("Nagłówek")]
    public class TNaglowek {
        
        [XmlElement("KodFormularza")]
        [Required()]
        public TNaglowekKodFormularza KodFormularza { get; set; }
        
        [XmlElement("WariantFormularza")]
        [Required()]
        public byte WariantFormularza { get; set; }
        
        [XmlElement("DataWytworzeniaFa", DataType="dateTime")]
        [Required()]
        [Description("Data i czas wytworzenia faktury")]
        public DateTime DataWytworzeniaFa { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TNaglowekKodFormularza", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType=true)]
    public class TNaglowekKodFormularza {
        
        [XmlAttribute("kodSystemowy")]
        public string KodSystemowy { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("FakturaPodmiot1", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType=true)]
    public class FakturaPodmiot1 {
        
        [XmlElement("DaneIdentyfikacyjne")]
        [Required()]
        [Description("Dane identyfikujące podatnika")]
        public TPodmiot1 DaneIdentyfikacyjne { get; set; }
        
        [XmlElement("Adres")]
        [Required()]
        [Description("Adres podatnika")]
        public TAdres Adres { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("FakturaPodmiot2", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType=true)]
    public class FakturaPodmiot2 {
        
        [XmlElement("DaneIdentyfikacyjne")]
        [Required()]
        [Description("Dane identyfikujące nabywcę")]
        public TPodmiot2 DaneIdentyfikacyjne { get; set; }
        
        [XmlElement("Adres")]
        [Description("Adres nabywcy")]
        public TAdres Adres { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TPodmiot1", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/")]
    [Description("Zestaw danych identyfikacyjnych podatnika")]
    public class TPodmiot1 {
        
        [XmlElement("NIP")]
        [Required()]
        [Description("Identyfikator podatkowy NIP")]
        public string NIP { get; set; }
        
        [XmlElement("Nazwa")]
        [Required()]
        [MaxLength(512)]
        [Description("Imię i nazwisko lub nazwa")]
        public string Nazwa { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TPodmiot2", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/")]
    [Description("Zestaw danych identyfikacyjnych nabywcy: NIP, numer VAT UE, inny identyfikator albo brak identyfikatora")]
    public class TPodmiot2 {
        
        [XmlElement("NIP")]
        [Description("Identyfikator podatkowy NIP")]
        public string NIP { get; set; }
        
        [XmlElement("KodUE")]
        [Description("Kod (prefiks) nabywcy - podatnika VAT UE")]
        public string KodUE { get; set; }
        
        [XmlElement("NrVatUE")]
        [Description("Numer identyfikacyjny VAT kontrahenta UE")]
        public string NrVatUE { get; set; }
        
        [XmlElement("KodKraju")]
        [Description("Kod kraju nadania identyfikatora podatkowego")]
        public string KodKraju { get; set; }
        
        [XmlElement("NrID")]
        [Description("Identyfikator podatkowy inny")]
        public string NrID { get; set; }
        
        [XmlElement("Nazwa")]
        [MaxLength(512)]
        [Description("Imię i nazwisko lub nazwa")]
        public string Nazwa { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TAdres", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/")]
    [Description("Informacje opisujące adres")]
    public class TAdres {
        
        [XmlElement("KodKraju")]
        [Required()]
        public string KodKraju { get; set; }
        
        [XmlElement("AdresL1")]
        [Required()]
        [MaxLength(512)]
        public string AdresL1 { get; set; }
        
        [XmlElement("AdresL2")]
        [MaxLength(512)]
        public string AdresL2 { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("FakturaFa", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType=true)]
    public class FakturaFa {
        
        /// <summary>
        ///     Kod waluty (ISO 4217). Held as text, so that ToString gives the code (e.g. "PLN")
        ///     and no currency code makes the invoice unreadable.
        /// </summary>
        [XmlElement("KodWaluty")]
        [Required()]
        [Description("Trzyliterowy kod waluty (ISO 4217)")]
        public string KodWaluty { get; set; }
        
        [XmlElement("P_1", DataType="date")]
        [Required()]
        [Description("Data wystawienia")]
        public DateTime P_1 { get; set; }
        
        [XmlElement("P_2")]
        [Required()]
        [Description("Kolejny numer faktury")]
        public string P_2 { get; set; }
        
        [XmlElement("P_6", DataType="date")]
        [Description("Data dokonania lub zakończenia dostawy towarów lub wykonania usługi")]
        public DateTime P_6 { get; set; }
        
        [XmlIgnore()]
        public bool P_6Specified { get; set; }
        
        [XmlElement("P_13_1")]
        [Description("Suma wartości sprzedaży netto ze stawką podstawową (22% albo 23%)")]
        public decimal P_13_1 { get; set; }
        
        [XmlIgnore()]
        public bool P_13_1Specified { get; set; }
        
        [XmlElement("P_14_1")]
        [Description("Kwota podatku od sumy z P_13_1")]
        public decimal P_14_1 { get; set; }
        
        [XmlElement("P_13_2")]
        [Description("Suma wartości sprzedaży netto ze stawką obniżoną pierwszą (8% albo 7%)")]
        public decimal P_13_2 { get; set; }
        
        [XmlIgnore()]
        public bool P_13_2Specified { get; set; }
        
        [XmlElement("P_14_2")]
        [Description("Kwota podatku od sumy z P_13_2")]
        public decimal P_14_2 { get; set; }
        
        [XmlElement("P_13_3")]
        [Description("Suma wartości sprzedaży netto ze stawką obniżoną drugą (5%)")]
        public decimal P_13_3 { get; set; }
        
        [XmlIgnore()]
        public bool P_13_3Specified { get; set; }
        
        [XmlElement("P_14_3")]
        [Description("Kwota podatku od sumy z P_13_3")]
        public decimal P_14_3 { get; set; }
        
        [XmlElement("P_13_4")]
        [Description("Suma wartości sprzedaży netto ze stawką obniżoną trzecią (ryczałt dla taksówek)")]
        public decimal P_13_4 { get; set; }
        
        [XmlIgnore()]
        public bool P_13_4Specified { get; set; }
        
        [XmlElement("P_14_4")]
        [Description("Kwota podatku od sumy z P_13_4")]
        public decimal P_14_4 { get; set; }
        
        [XmlElement("P_13_5")]
        [Description("Suma wartości sprzedaży netto w procedurze szczególnej (OSS)")]
        public decimal P_13_5 { get; set; }
        
        [XmlIgnore()]
        public bool P_13_5Specified { get; set; }
        
        [XmlElement("P_14_5")]
        [Description("Kwota podatku od sumy z P_13_5")]
        public decimal P_14_5 { get; set; }
        
        [XmlElement("P_13_6_1")]
        [Description("Sprzedaż ze stawką 0% z wyłączeniem WDT i eksportu")]
        public decimal P_13_6_1 { get; set; }
        
        [XmlIgnore()]
        public bool P_13_6_1Specified { get; set; }
        
        [XmlElement("P_13_6_2")]
        [Description("Sprzedaż ze stawką 0% - wewnątrzwspólnotowa dostawa towarów")]
        public decimal P_13_6_2 { get; set; }
        
        [XmlIgnore()]
        public bool P_13_6_2Specified { get; set; }
        
        [XmlElement("P_13_6_3")]
        [Description("Sprzedaż ze stawką 0% - eksport towarów")]
        public decimal P_13_6_3 { get; set; }
        
        [XmlIgnore()]
        public bool P_13_6_3Specified { get; set; }
        
        [XmlElement("P_13_7")]
        [Description("Sprzedaż zwolniona od podatku")]
        public decimal P_13_7 { get; set; }
        
        [XmlIgnore()]
        public bool P_13_7Specified { get; set; }
        
        [XmlElement("P_13_8")]
        [Description("Sprzedaż poza terytorium kraju, z wyłączeniem P_13_5 i P_13_9")]
        public decimal P_13_8 { get; set; }
        
        [XmlIgnore()]
        public bool P_13_8Specified { get; set; }
        
        [XmlElement("P_13_9")]
        [Description("Świadczenie usług, o których mowa w art. 100 ust. 1 pkt 4 ustawy")]
        public decimal P_13_9 { get; set; }
        
        [XmlIgnore()]
        public bool P_13_9Specified { get; set; }
        
        [XmlElement("P_13_10")]
        [Description("Sprzedaż w procedurze odwrotnego obciążenia")]
        public decimal P_13_10 { get; set; }
        
        [XmlIgnore()]
        public bool P_13_10Specified { get; set; }
        
        [XmlElement("P_13_11")]
        [Description("Sprzedaż w procedurze marży")]
        public decimal P_13_11 { get; set; }
        
        [XmlIgnore()]
        public bool P_13_11Specified { get; set; }
        
        [XmlElement("P_15")]
        [Required()]
        [Description("Kwota należności ogółem")]
        public decimal P_15 { get; set; }
        
        [XmlElement("RodzajFaktury")]
        [Required()]
        [Description("Rodzaj faktury")]
        public TRodzajFaktury RodzajFaktury { get; set; }
        
        [XmlElement("FaWiersz")]
        [Description("Szczegółowe pozycje faktury")]
        public FakturaFaFaWiersz[] FaWiersz { get; set; }
        
        [XmlElement("Platnosc")]
        [Description("Warunki płatności")]
        public FakturaFaPlatnosc Platnosc { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [XmlType("TRodzajFaktury", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/")]
    [Description("Rodzaj faktury")]
    public enum TRodzajFaktury {
        
        [Description("Faktura podstawowa")]
        VAT,
        
        [Description("Faktura korygująca")]
        KOR,
        
        [Description("Faktura dokumentująca otrzymanie zapłaty lub jej części przed dokonaniem czynności")]
        ZAL,
        
        [Description("Faktura wystawiona w związku z art. 106f ust. 3 ustawy")]
        ROZ,
        
        [Description("Faktura uproszczona")]
        UPR,
        
        [Description("Faktura korygująca fakturę zaliczkową")]
        KOR_ZAL,
        
        [Description("Faktura korygująca fakturę rozliczeniową")]
        KOR_ROZ,
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("FakturaFaFaWiersz", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType=true)]
    public class FakturaFaFaWiersz {
        
        [XmlElement("NrWierszaFa")]
        [Required()]
        [Description("Kolejny numer wiersza faktury")]
        public string NrWierszaFa { get; set; }
        
        [XmlElement("P_7")]
        [Description("Nazwa (rodzaj) towaru lub usługi")]
        public string P_7 { get; set; }
        
        [XmlElement("P_8A")]
        [Description("Miara (jednostka)")]
        public string P_8A { get; set; }
        
        [XmlElement("P_8B")]
        [Description("Ilość (liczba)")]
        public string P_8B { get; set; }
        
        [XmlElement("P_9A")]
        [Description("Cena jednostkowa netto")]
        public string P_9A { get; set; }
        
        [XmlElement("P_11")]
        [Description("Wartość sprzedaży netto")]
        public string P_11 { get; set; }
        
        [XmlElement("P_12")]
        [Description("Stawka podatku")]
        public string P_12 { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("FakturaFaPlatnosc", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType=true)]
    public class FakturaFaPlatnosc {
        
        [XmlElement("Zaplacono")]
        [Description("Znacznik informujący, że kwota należności została zapłacona (wartość 1)")]
        public string Zaplacono { get; set; }
        
        [XmlElement("DataZaplaty", DataType="date")]
        [Description("Data zapłaty")]
        public DateTime DataZaplatyValue { get; set; }
        
        [XmlIgnore()]
        public bool DataZaplatyValueSpecified { get; set; }
        
        /// <summary>
        ///     Data zapłaty, or null when the invoice gives none.
        /// </summary>
        [XmlIgnore()]
        public DateTime? DataZaplaty {
            get {
                if (this.DataZaplatyValueSpecified) {
                    return this.DataZaplatyValue;
                }
                return null;
            }
            set {
                this.DataZaplatyValue = value.GetValueOrDefault();
                this.DataZaplatyValueSpecified = value.HasValue;
            }
        }
        
        [XmlElement("TerminPlatnosci")]
        [Description("Termin płatności")]
        public FakturaFaPlatnoscTerminPlatnosci[] TerminPlatnosci { get; set; }
        
        [XmlElement("FormaPlatnosci")]
        [Description("Forma płatności")]
        public TFormaPlatnosci FormaPlatnosci { get; set; }
        
        [XmlIgnore()]
        public bool FormaPlatnosciSpecified { get; set; }
        
        [XmlElement("OpisPlatnosci")]
        [Description("Uszczegółowienie innej formy płatności")]
        public string OpisPlatnosci { get; set; }
        
        [XmlElement("RachunekBankowy")]
        [Description("Numer rachunku bankowego")]
        public TRachunekBankowy[] RachunekBankowy { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("FakturaFaPlatnoscTerminPlatnosci", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType=true)]
    public class FakturaFaPlatnoscTerminPlatnosci {
        
        [XmlElement("Termin", DataType="date")]
        [Required()]
        [Description("Termin płatności")]
        public DateTime Termin { get; set; }
        
        [XmlElement("TerminOpis")]
        [Description("Opis terminu płatności")]
        public string TerminOpis { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TRachunekBankowy", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/")]
    [Description("Informacje o rachunku")]
    public class TRachunekBankowy {
        
        [XmlElement("NrRB")]
        [Required()]
        [Description("Pełny numer rachunku")]
        public string NrRB { get; set; }
        
        [XmlElement("NazwaBanku")]
        [Description("Nazwa banku")]
        public string NazwaBanku { get; set; }
    }
}
