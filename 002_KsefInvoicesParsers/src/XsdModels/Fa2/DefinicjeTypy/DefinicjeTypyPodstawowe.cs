using System;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Diagnostics;
using System.Xml.Serialization;

// Base and identifier types of the etd: namespace (StrukturyDanych_v10-0E) that DefinicjeTypy.cs
// derives from or refers to. FA(2) itself uses none of the etd complex types; these exist so that
// the address and entity classes of DefinicjeTypy.cs are complete.
namespace Ksef.Invoices.Parsers.XsdModels.Fa2.DefinicjeTypy {
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TAdres", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Dane określające adres")]
    public class TAdres {
        // The choice of AdresPol (etd:TAdresPolski) or AdresZagr (etd:TAdresZagraniczny) is not
        // modelled: FA(2) never uses this type and nothing reads it.
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TAdres1", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Dane określające adres - bez elementu Poczta w adresie polskim")]
    public class TAdres1 {
        // The choice of AdresPol (etd:TAdresPolski1) or AdresZagr (etd:TAdresZagraniczny) is not
        // modelled: FA(2) never uses this type and nothing reads it.
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TPodmiotDowolnyBezAdresu", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Skrócony zestaw danych o osobie fizycznej lub niefizycznej")]
    public class TPodmiotDowolnyBezAdresu {
        
        [XmlElement("OsobaFizyczna")]
        public TIdentyfikatorOsobyFizycznej OsobaFizyczna { get; set; }
        
        [XmlElement("OsobaNiefizyczna")]
        public TIdentyfikatorOsobyNiefizycznej OsobaNiefizyczna { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TPodmiotDowolnyBezAdresu3", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Skrócony zestaw danych o osobie fizycznej lub niefizycznej - bez elementu Numer REGON")]
    public class TPodmiotDowolnyBezAdresu3 {
        
        [XmlElement("OsobaFizyczna")]
        public TIdentyfikatorOsobyFizycznej2 OsobaFizyczna { get; set; }
        
        [XmlElement("OsobaNiefizyczna")]
        public TIdentyfikatorOsobyNiefizycznej1 OsobaNiefizyczna { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TIdentyfikatorOsobyFizycznej2", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Podstawowy zestaw danych identyfikacyjnych o osobie fizycznej z identyfikatorem NIP")]
    public class TIdentyfikatorOsobyFizycznej2 {
        
        [XmlElement("NIP")]
        [Required()]
        [RegularExpression("[1-9]((\\d[1-9])|([1-9]\\d))\\d{7}")]
        public string NIP { get; set; }
        
        [XmlElement("ImiePierwsze")]
        [Required()]
        [MaxLength(30)]
        public string ImiePierwsze { get; set; }
        
        [XmlElement("Nazwisko")]
        [Required()]
        [MaxLength(81)]
        public string Nazwisko { get; set; }
        
        [XmlElement("DataUrodzenia", DataType="date")]
        [Required()]
        public DateTime DataUrodzenia { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TIdentyfikatorOsobyFizycznej", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Podstawowy zestaw danych identyfikacyjnych o osobie fizycznej")]
    public class TIdentyfikatorOsobyFizycznej : TIdentyfikatorOsobyFizycznej2 {
        
        [XmlElement("PESEL")]
        public string PESEL { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TIdentyfikatorOsobyFizycznejPelny", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Pełny zestaw danych identyfikacyjnych o osobie fizycznej")]
    public class TIdentyfikatorOsobyFizycznejPelny {
        
        [XmlElement("NIP")]
        public string NIP { get; set; }
        
        [XmlElement("ImiePierwsze")]
        [Required()]
        public string ImiePierwsze { get; set; }
        
        [XmlElement("Nazwisko")]
        [Required()]
        public string Nazwisko { get; set; }
        
        [XmlElement("DataUrodzenia", DataType="date")]
        [Required()]
        public DateTime DataUrodzenia { get; set; }
        
        [XmlElement("ImieOjca")]
        [Required()]
        public string ImieOjca { get; set; }
        
        [XmlElement("ImieMatki")]
        [Required()]
        public string ImieMatki { get; set; }
        
        [XmlElement("PESEL")]
        [Required()]
        [RegularExpression("\\d{11}")]
        public string PESEL { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TIdentyfikatorOsobyNiefizycznej1", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Podstawowy zestaw danych identyfikacyjnych o osobie niefizycznej - bez elementu numer REGON")]
    public class TIdentyfikatorOsobyNiefizycznej1 {
        
        [XmlElement("NIP")]
        [Required()]
        [RegularExpression("[1-9]((\\d[1-9])|([1-9]\\d))\\d{7}")]
        public string NIP { get; set; }
        
        [XmlElement("PelnaNazwa")]
        [Required()]
        [MinLength(1)]
        [MaxLength(240)]
        public string PelnaNazwa { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TIdentyfikatorOsobyNiefizycznej", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Podstawowy zestaw danych identyfikacyjnych o osobie niefizycznej")]
    public class TIdentyfikatorOsobyNiefizycznej : TIdentyfikatorOsobyNiefizycznej1 {
        
        [XmlElement("REGON")]
        public string REGON { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TIdentyfikatorOsobyNiefizycznejPelny", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Pełny zestaw danych identyfikacyjnych o osobie niefizycznej")]
    public class TIdentyfikatorOsobyNiefizycznejPelny {
        
        [XmlElement("NIP")]
        public string NIP { get; set; }
        
        [XmlElement("PelnaNazwa")]
        [Required()]
        [MaxLength(240)]
        public string PelnaNazwa { get; set; }
        
        [XmlElement("SkroconaNazwa")]
        [Required()]
        [MaxLength(70)]
        public string SkroconaNazwa { get; set; }
        
        [XmlElement("REGON")]
        [Required()]
        public string REGON { get; set; }
    }
}
