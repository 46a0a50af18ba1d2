using System;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Xml.Serialization;

namespace Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy {
    /// <summary>
    ///     Kody urzędów skarbowych: only a handful of the schema's list. Each member's value is its
    ///     code, so that a number such as 1428 assigned to the enum is the member of that code.
    /// </summary>
    [Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [XmlType("TKodUS", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2021/06/08/eD/DefinicjeTypy/")]
    [Description("Kody urzędów skarbowych")]
    public enum TKodUS {
        
        [XmlEnum("1424")]
        [Description("PIERWSZY URZĄD SKARBOWY W RADOMIU")]
        Item1424 = 1424,
        
        [XmlEnum("1425")]
        [Description("DRUGI URZĄD SKARBOWY W RADOMIU")]
        Item1425 = 1425,
        
        [XmlEnum("1426")]
        [Description("URZĄD SKARBOWY W SIEDLCACH")]
        Item1426 = 1426,
        
        [XmlEnum("1427")]
        [Description("URZĄD SKARBOWY W SIERPCU")]
        Item1427 = 1427,
        
        [XmlEnum("1428")]
        [Description("URZĄD SKARBOWY W SOCHACZEWIE")]
        Item1428 = 1428,
        
        [XmlEnum("1429")]
        [Description("URZĄD SKARBOWY W SOKOŁOWIE PODLASKIM")]
        Item1429 = 1429,
        
        [XmlEnum("1430")]
        [Description("URZĄD SKARBOWY W SZYDŁOWCU")]
        Item1430 = 1430,
        
        [XmlEnum("1431")]
        [Description("URZĄD SKARBOWY WARSZAWA-BEMOWO")]
        Item1431 = 1431,
        
        [XmlEnum("1432")]
        [Description("URZĄD SKARBOWY WARSZAWA-BIELANY")]
        Item1432 = 1432,
    }
}
