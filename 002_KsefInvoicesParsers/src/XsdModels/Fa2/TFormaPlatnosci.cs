using System;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Xml.Serialization;

namespace Ksef.Invoices.Parsers.XsdModels.Fa2 {
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [XmlType("TFormaPlatnosci", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/")]
    [Description("Typy form płatności")]
    public enum TFormaPlatnosci {
        
        [XmlEnum("1")]
        [Description("Gotówka")]
        Item1,
        
        [XmlEnum("2")]
        [Description("Karta")]
        Item2,
        
        [XmlEnum("3")]
        [Description("Bon")]
        Item3,
        
        [XmlEnum("4")]
        [Description("Czek")]
        Item4,
        
        [XmlEnum("5")]
        [Description("Kredyt")]
        Item5,
        
        [XmlEnum("6")]
        [Description("Przelew")]
        Item6,
        
        [XmlEnum("7")]
        [Description("Mobilna")]
        Item7,
    }
}
