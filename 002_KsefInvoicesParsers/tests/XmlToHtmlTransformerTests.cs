using Ksef.Invoices.XmlTransformers;
using Ksef.Invoices.XmlTransformers.Exceptions;
using Xunit;

namespace Ksef.Invoices.Parsers.Tests
{
    public class XmlToHtmlTransformerTests
    {
        [Fact]
        public void InvoiceRendersItsDataWithMarkupEncoded()
        {
            var html = XmlToHtmlTransformer.Transform(TestInvoices.Fa2(), "1234563218-20240305-ABC", "<b>opis</b>");

            Assert.StartsWith("<!DOCTYPE html>", html);
            Assert.Contains("1234563218-20240305-ABC", html);
            Assert.Contains("FV/1/2024", html);
            Assert.Contains("Firma &lt;Test&gt; &amp; Syn", html);
            Assert.Contains("NIP 5260250274", html);
            Assert.Contains("<td>Usługa</td>", html);
            Assert.Contains("<td>23% lub 22%</td><td>100,00</td><td>23,00</td>", html);
            Assert.Contains("177,00 PLN", html);
            Assert.Contains("Zapłacono 2024-03-10", html);
            Assert.Contains("11222233334444555566667777", html);
            Assert.Contains("&lt;b&gt;opis&lt;/b&gt;", html);
            Assert.DoesNotContain("<b>opis", html);
        }

        [Theory]
        [InlineData("<Faktura xmlns=\"http://crd.gov.pl/wzor/2023/06/29/12648/\"><Naglowek>")]
        [InlineData("<html><body/></html>")]
        [InlineData("<Faktura xmlns=\"http://crd.gov.pl/wzor/2023/06/29/12648/\"><Naglowek><DataWytworzeniaFa>wczoraj</DataWytworzeniaFa></Naglowek></Faktura>")]
        public void TextThatIsNoInvoiceIsInvalid(string xml)
        {
            Assert.Throws<InvalidInvoiceXmlException>(() => XmlToHtmlTransformer.Transform(xml, "id", ""));
        }

        [Theory]
        [InlineData("<Faktura xmlns=\"http://crd.gov.pl/wzor/2025/06/25/13775/\"><Naglowek/></Faktura>")]
        [InlineData(null)]
        public void OtherInvoiceVersionIsNotSupported(string xml)
        {
            xml = xml ?? TestInvoices.Fa2().Replace("\"FA (2)\"", "\"FA (1)\"");
            Assert.Throws<InvoiceVersionNotSupportedException>(() => XmlToHtmlTransformer.Transform(xml, "id", ""));
        }
    }
}
