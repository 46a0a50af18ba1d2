using System;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Diagnostics;
using System.Xml.Serialization;

namespace Ksef.Invoices.Parsers.XsdModels.Fa2.DefinicjeTypy {
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TOsobaNiefizyczna2", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Podstawowy zestaw danych o osobie niefizycznej - bez elementu Numer REGON oraz bez elementu Poczta w adresie polskim")]
    public class TOsobaNiefizyczna2 {
        
        [XmlElement("OsobaNiefizyczna")]
        [Required()]
        public TIdentyfikatorOsobyNiefizycznej1 OsobaNiefizyczna { get; set; }
        
        [XmlElement("AdresSiedziby")]
        [Required()]
        public TOsobaNiefizyczna2AdresSiedziby AdresSiedziby { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TOsobaNiefizyczna2AdresSiedziby", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TOsobaNiefizyczna2AdresSiedziby : TAdres1 {
        
        [XmlAttribute("rodzajAdresu")]
        [Required()]
        public string RodzajAdresu {
            get {
                return this._rodzajAdresu;
            }
            set {
                this._rodzajAdresu = value;
            }
        }
        
        [XmlIgnore()]
        private string _rodzajAdresu = "RAD";
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TOsobaFizyczna4", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Podstawowy zestaw danych o osobie fizycznej z identyfikatorem NIP - bez elementu Poczta w adresie polskim" +
        "")]
    public class TOsobaFizyczna4 {
        
        [XmlElement("OsobaFizyczna")]
        [Required()]
        public TIdentyfikatorOsobyFizycznej2 OsobaFizyczna { get; set; }
        
        [XmlElement("AdresZamieszkania")]
        [Required()]
        public TOsobaFizyczna4AdresZamieszkania AdresZamieszkania { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TOsobaFizyczna4AdresZamieszkania", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TOsobaFizyczna4AdresZamieszkania : TAdres1 {
        
        [XmlAttribute("rodzajAdresu")]
        [Required()]
        public string RodzajAdresu {
            get {
                return this._rodzajAdresu;
            }
            set {
                this._rodzajAdresu = value;
            }
        }
        
        [XmlIgnore()]
        private string _rodzajAdresu = "RAD";
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TPodmiotDowolny", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Podstawowy zestaw danych o osobie fizycznej lub niefizycznej")]
    public class TPodmiotDowolny : TPodmiotDowolnyBezAdresu {
        
        [XmlElement("AdresZamieszkaniaSiedziby")]
        [Required()]
        public TPodmiotDowolnyAdresZamieszkaniaSiedziby AdresZamieszkaniaSiedziby { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TPodmiotDowolnyAdresZamieszkaniaSiedziby", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TPodmiotDowolnyAdresZamieszkaniaSiedziby : TAdres {
        
        [XmlAttribute("rodzajAdresu")]
        [Required()]
        public string RodzajAdresu {
            get {
                return this._rodzajAdresu;
            }
            set {
                this._rodzajAdresu = value;
            }
        }
        
        [XmlIgnore()]
        private string _rodzajAdresu = "RAD";
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TOsobaFizycznaPelna", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Pełny zestaw danych o osobie fizycznej")]
    public class TOsobaFizycznaPelna {
        
        [XmlElement("OsobaFizyczna")]
        [Required()]
        public TIdentyfikatorOsobyFizycznejPelny OsobaFizyczna { get; set; }
        
        [XmlElement("AdresZamieszkania")]
        [Required()]
        public TOsobaFizycznaPelnaAdresZamieszkania AdresZamieszkania { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TOsobaFizycznaPelnaAdresZamieszkania", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TOsobaFizycznaPelnaAdresZamieszkania : TAdres {
        
        [XmlAttribute("rodzajAdresu")]
        [Required()]
        public string RodzajAdresu {
            get {
                return this._rodzajAdresu;
            }
            set {
                this._rodzajAdresu = value;
            }
        }
        
        [XmlIgnore()]
        private string _rodzajAdresu = "RAD";
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TOsobaFizycznaPelna1", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Pełny zestaw danych o osobie fizycznej - bez elementu Poczta w adresie polskim")]
    public class TOsobaFizycznaPelna1 {
        
        [XmlElement("OsobaFizyczna")]
        [Required()]
        public TIdentyfikatorOsobyFizycznejPelny OsobaFizyczna { get; set; }
        
        [XmlElement("AdresZamieszkania")]
        [Required()]
        public TOsobaFizycznaPelna1AdresZamieszkania AdresZamieszkania { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TOsobaFizycznaPelna1AdresZamieszkania", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TOsobaFizycznaPelna1AdresZamieszkania : TAdres1 {
        
        [XmlAttribute("rodzajAdresu")]
        [Required()]
        public string RodzajAdresu {
            get {
                return this._rodzajAdresu;
            }
            set {
                this._rodzajAdresu = value;
            }
        }
        
        [XmlIgnore()]
        private string _rodzajAdresu = "RAD";
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TPodmiotDowolny1", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Podstawowy zestaw danych o osobie fizycznej lub niefizycznej - bez elementu Poczta w adre" +
        "sie polskim")]
    public class TPodmiotDowolny1 : TPodmiotDowolnyBezAdresu {
        
        [XmlElement("AdresZamieszkaniaSiedziby")]
        [Required()]
        public TPodmiotDowolny1AdresZamieszkaniaSiedziby AdresZamieszkaniaSiedziby { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TPodmiotDowolny1AdresZamieszkaniaSiedziby", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TPodmiotDowolny1AdresZamieszkaniaSiedziby : TAdres1 {
        
        [XmlAttribute("rodzajAdresu")]
        [Required()]
        public string RodzajAdresu {
            get {
                return this._rodzajAdresu;
            }
            set {
                this._rodzajAdresu = value;
            }
        }
        
        [XmlIgnore()]
        private string _rodzajAdresu = "RAD";
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TPodmiotDowolny2", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Podstawowy zestaw danych o osobie fizycznej lub niefizycznej - bez elementu Numer REGON o" +
        "raz bez elementu Poczta w adresie polskim")]
    public class TPodmiotDowolny2 : TPodmiotDowolnyBezAdresu3 {
        
        [XmlElement("AdresZamieszkaniaSiedziby")]
        [Required()]
        public TPodmiotDowolny2AdresZamieszkaniaSiedziby AdresZamieszkaniaSiedziby { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TPodmiotDowolny2AdresZamieszkaniaSiedziby", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TPodmiotDowolny2AdresZamieszkaniaSiedziby : TAdres1 {
        
        [XmlAttribute("rodzajAdresu")]
        [Required()]
        public string RodzajAdresu {
            get {
                return this._rodzajAdresu;
            }
            set {
                this._rodzajAdresu = value;
            }
        }
        
        [XmlIgnore()]
        private string _rodzajAdresu = "RAD";
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TOsobaNiefizycznaPelna", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Pełny zestaw danych o niefizycznej")]
    public class TOsobaNiefizycznaPelna {
        
        [XmlElement("OsobaNiefizyczna")]
        [Required()]
        public TIdentyfikatorOsobyNiefizycznejPelny OsobaNiefizyczna { get; set; }
        
        [XmlElement("AdresSiedziby")]
        [Required()]
        public TOsobaNiefizycznaPelnaAdresSiedziby AdresSiedziby { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TOsobaNiefizycznaPelnaAdresSiedziby", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TOsobaNiefizycznaPelnaAdresSiedziby : TAdres {
        
        [XmlAttribute("rodzajAdresu")]
        [Required()]
        public string RodzajAdresu {
            get {
                return this._rodzajAdresu;
            }
            set {
                this._rodzajAdresu = value;
            }
        }
        
        [XmlIgnore()]
        private string _rodzajAdresu = "RAD";
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TPodmiotDowolnyPelny", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Pełny zestaw danych o osobie fizycznej lub niefizycznej")]
    public class TPodmiotDowolnyPelny {
        
        [XmlElement("OsobaFizyczna")]
        public TIdentyfikatorOsobyFizycznejPelny OsobaFizyczna { get; set; }
        
        [XmlElement("OsobaNiefizyczna")]
        public TIdentyfikatorOsobyNiefizycznejPelny OsobaNiefizyczna { get; set; }
        
        [XmlElement("AdresZamieszkaniaSiedziby")]
        [Required()]
        public TPodmiotDowolnyPelnyAdresZamieszkaniaSiedziby AdresZamieszkaniaSiedziby { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TPodmiotDowolnyPelnyAdresZamieszkaniaSiedziby", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TPodmiotDowolnyPelnyAdresZamieszkaniaSiedziby : TAdres {
        
        [XmlAttribute("rodzajAdresu")]
        [Required()]
        public string RodzajAdresu {
            get {
                return this._rodzajAdresu;
            }
            set {
                this._rodzajAdresu = value;
            }
        }
        
        [XmlIgnore()]
        private string _rodzajAdresu = "RAD";
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TPodmiotDowolnyPelny1", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Pełny zestaw danych o osobie fizycznej lub niefizycznej - bez elementu Poczta w adresie po" +
        "lskim")]
    public class TPodmiotDowolnyPelny1 {
        
        [XmlElement("OsobaFizyczna")]
        public TIdentyfikatorOsobyFizycznejPelny OsobaFizyczna { get; set; }
        
        [XmlElement("OsobaNiefizyczna")]
        public TIdentyfikatorOsobyNiefizycznejPelny OsobaNiefizyczna { get; set; }
        
        [XmlElement("AdresZamieszkaniaSiedziby")]
        [Required()]
        public TPodmiotDowolnyPelny1AdresZamieszkaniaSiedziby AdresZamieszkaniaSiedziby { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TPodmiotDowolnyPelny1AdresZamieszkaniaSiedziby", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TPodmiotDowolnyPelny1AdresZamieszkaniaSiedziby : TAdres1 {
        
        [XmlAttribute("rodzajAdresu")]
        [Required()]
        public string RodzajAdresu {
            get {
                return this._rodzajAdresu;
            }
            set {
                this._rodzajAdresu = value;
            }
        }
        
        [XmlIgnore()]
        private string _rodzajAdresu = "RAD";
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TOsobaNiefizycznaPelna1", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Pełny zestaw danych o osobie niefizycznej - bez elementu Poczta w adresie polskim")]
    public class TOsobaNiefizycznaPelna1 {
        
        [XmlElement("OsobaNiefizyczna")]
        [Required()]
        public TIdentyfikatorOsobyNiefizycznejPelny OsobaNiefizyczna { get; set; }
        
        [XmlElement("AdresSiedziby")]
        [Required()]
        public TOsobaNiefizycznaPelna1AdresSiedziby AdresSiedziby { get; set; }
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TOsobaNiefizycznaPelna1AdresSiedziby", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TOsobaNiefizycznaPelna1AdresSiedziby : TAdres1 {
        
        [XmlAttribute("rodzajAdresu")]
        [Required()]
        public string RodzajAdresu {
            get {
                return this._rodzajAdresu;
            }
            set {
                this._rodzajAdresu = value;
            }
        }
        
        [XmlIgnore()]
        private string _rodzajAdresu = "RAD";
    }
}
