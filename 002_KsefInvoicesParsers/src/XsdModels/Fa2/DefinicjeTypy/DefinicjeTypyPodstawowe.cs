using System;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Diagnostics;
using System.Xml.Serialization;

// The etd: types (StrukturyDanych_v10-0E) that DefinicjeTypy.cs derives from or refers to. FA(2)
// uses none of the etd complex types and nothing reads their content, so they are declared empty.
namespace Ksef.Invoices.Parsers.XsdModels.Fa2.DefinicjeTypy {
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TAdres", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Dane określające adres")]
    public class TAdres {
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TAdres1", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Dane określające adres - bez elementu Poczta w adresie polskim")]
    public class TAdres1 {
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TPodmiotDowolnyBezAdresu", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Skrócony zestaw danych o osobie fizycznej lub niefizycznej")]
    public class TPodmiotDowolnyBezAdresu {
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TPodmiotDowolnyBezAdresu3", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Skrócony zestaw danych o osobie fizycznej lub niefizycznej - bez elementu Numer REGON")]
    public class TPodmiotDowolnyBezAdresu3 {
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TIdentyfikatorOsobyFizycznej2", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Podstawowy zestaw danych identyfikacyjnych o osobie fizycznej z identyfikatorem NIP")]
    public class TIdentyfikatorOsobyFizycznej2 {
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TIdentyfikatorOsobyFizycznejPelny", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Pełny zestaw danych identyfikacyjnych o osobie fizycznej")]
    public class TIdentyfikatorOsobyFizycznejPelny {
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TIdentyfikatorOsobyNiefizycznej1", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Podstawowy zestaw danych identyfikacyjnych o osobie niefizycznej - bez elementu numer REGON")]
    public class TIdentyfikatorOsobyNiefizycznej1 {
    }
    
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [DebuggerStepThrough()]
    [DesignerCategory("code")]
    [XmlType("TIdentyfikatorOsobyNiefizycznejPelny", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    [Description("Pełny zestaw danych identyfikacyjnych o osobie niefizycznej")]
    public class TIdentyfikatorOsobyNiefizycznejPelny {
    }
}
