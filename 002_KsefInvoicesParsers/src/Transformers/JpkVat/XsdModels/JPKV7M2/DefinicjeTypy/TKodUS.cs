using System;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Xml.Serialization;

namespace Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy {
    /// <summary>
    ///     Kody urzędów skarbowych: only the office the program sets (1428). Each member's value is
    ///     its code, so that the number assigned to the enum is the member of that code.
    /// </summary>
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [XmlType("TKodUS", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2021/06/08/eD/DefinicjeTypy/")]
    [Description("Kody urzędów skarbowych")]
    public enum TKodUS {
        
        [XmlEnum("1428")]
        [Description("URZĄD SKARBOWY W SOCHACZEWIE")]
        Item1428 = 1428,
    }
}
