namespace Ksef.Invoices.Parsers.XsdModels.Fa2 {
    using System.Xml.Serialization;
    using System.ComponentModel;
    using System.ComponentModel.DataAnnotations;
    using Ksef.Invoices.Parsers.Interfaces;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("FakturaPodmiotUpowaznionyDaneKontaktowe", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType=true)]
    public class FakturaPodmiotUpowaznionyDaneKontaktowe : IDaneKontaktowe {
        
        [Description("Adres e-mail podmiotu upoważnionego")]
        [MinLengthAttribute(3)]
        [MaxLengthAttribute(255)]
        [RegularExpression("(.)+@(.)+")]
        [System.Xml.Serialization.XmlElementAttribute("EmailPU")]
        public string EmailPU { get; set; }
        [Description("Numer telefonu podmiotu upoważnionego")]
        [MaxLengthAttribute(16)]
        [System.Xml.Serialization.XmlElementAttribute("TelefonPU")]
        public string TelefonPU { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public string Email {
            get {
                return EmailPU;
            }
        }

        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public string Telefon {
            get {
                return TelefonPU;
            }
        }
        
    }
}
