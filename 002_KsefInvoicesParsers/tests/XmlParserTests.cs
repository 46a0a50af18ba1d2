/*
 * Checks that FA(2) XML from TestInvoices reads into the Faktura model through XmlParser.Parse,
 * which reports failure through IsSuccess, Value and ErrorMessage on its result. The tests cover a
 * complete invoice and a Platnosc block with its optional parts left out. They also cover
 * serializer caching keyed on the root namespace, reading through code page 1250, and the error
 * result for broken or foreign XML.
 */
using System;
using System.IO;
using System.Linq;
using System.Text;
using System.Xml.Serialization;
using Ksef.Invoices.Parsers.Serialization;
using Ksef.Invoices.Parsers.XsdModels.Fa2;
using Xunit;

namespace Ksef.Invoices.Parsers.Tests
{
    public class XmlParserTests
    {
        [Fact]
        public void ValidFa2InvoiceParsesToTheValuesTheProgramReads()
        {
            var result = XmlParser.Parse<Faktura>(TestInvoices.Fa2());

            Assert.True(result.IsSuccess, result.ErrorMessage);
            var f = result.Value;
            // The document gives 10:20:30Z; converting to UTC before comparing keeps the check
            // independent of the machine's time zone.
            Assert.Equal(new DateTime(2024, 3, 5, 10, 20, 30, DateTimeKind.Utc), f.Naglowek.DataWytworzeniaFa.ToUniversalTime());
            Assert.Equal("1234563218", f.Podmiot1.DaneIdentyfikacyjne.NIP);
            Assert.Equal("Firma <Test> & Syn", f.Podmiot1.DaneIdentyfikacyjne.Nazwa);
            Assert.Equal("PLN", f.Fa.KodWaluty.ToString());
            Assert.True(f.Fa.P_6Specified);
            Assert.Equal(new DateTime(2024, 3, 1), f.Fa.P_6);
            // 177 is the net sums plus VAT: 100 + 23 at 23% and 50 + 4 at 8%.
            Assert.Equal(123m + 54m, f.Fa.P_15);
            // Assert.Single also fails if the array holds more than one entry.
            Assert.Equal(new DateTime(2024, 3, 20), Assert.Single(f.Fa.Platnosc.TerminPlatnosci).Termin);
            Assert.Equal("11222233334444555566667777", Assert.Single(f.Fa.Platnosc.RachunekBankowy).NrRB);
            Assert.Equal(new DateTime(2024, 3, 10), f.Fa.Platnosc.DataZaplaty);
            Assert.Equal(TFormaPlatnosci.Item6, f.Fa.Platnosc.FormaPlatnosci);
        }

        [Fact]
        public void AbsentOptionalElementsStayNull()
        {
            var result = XmlParser.Parse<Faktura>(TestInvoices.Fa2(platnosc: "<Platnosc><FormaPlatnosci>1</FormaPlatnosci></Platnosc>"));

            Assert.True(result.IsSuccess, result.ErrorMessage);
            // DataZaplaty is null because DataZaplatyValueSpecified stays false, while the
            // repeated elements stay null arrays rather than empty ones.
            Assert.Null(result.Value.Fa.Platnosc.DataZaplaty);
            Assert.Null(result.Value.Fa.Platnosc.TerminPlatnosci);
            Assert.Null(result.Value.Fa.Platnosc.RachunekBankowy);
        }

        [Fact]
        public void SameRootNameInAnotherNamespaceGetsItsOwnSerializer()
        {
            // The first call caches a serializer for the FA(2) namespace. The second must not
            // reuse it, because a serializer bound to that namespace would reject a root in
            // urn:other.
            CachingXmlSerializerFactory.Create<Faktura>(new XmlRootAttribute("Faktura") { Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/" });
            var other = CachingXmlSerializerFactory.Create<Faktura>(new XmlRootAttribute("Faktura") { Namespace = "urn:other" });

            Assert.NotNull(other.Deserialize(new StringReader("<Faktura xmlns=\"urn:other\"/>")));
        }

        [Fact]
        public void DeserializeWithACentralEuropeanEncodingKeepsTheText()
        {
            // Found by name through reflection, taking the Deserialize overload with two
            // parameters: the text and an Encoding.
            var deserialize = typeof(XmlParser).Assembly.GetType("Ksef.Invoices.Parsers.Serialization.SerializationExtensions")
                .GetMethods().Single(m => m.Name == "Deserialize" && m.GetParameters().Length == 2).MakeGenericMethod(typeof(Faktura));

            // Ł, ł, ó and ź lie outside ASCII, so the name matches only if decoding with code page
            // 1250 keeps them.
            var f = (Faktura)deserialize.Invoke(null, new object[] { TestInvoices.Fa2(nazwa: "Zakład Łódź"), Encoding.GetEncoding(1250) });

            Assert.Equal("Zakład Łódź", f.Podmiot1.DaneIdentyfikacyjne.Nazwa);
        }

        [Theory]
        [InlineData("<Faktura xmlns=\"http://crd.gov.pl/wzor/2023/06/29/12648/\"><Naglowek>")]
        [InlineData("<Other xmlns=\"urn:x\"/>")]
        public void MalformedXmlOrAnotherRootGivesTheError(string xml)
        {
            var result = XmlParser.Parse<Faktura>(xml);

            Assert.False(result.IsSuccess);
            Assert.Null(result.Value);
            // Only the prefix is checked, since the rest of the message varies with the input.
            Assert.StartsWith("Wystąpił błąd podczas przetwarzania pliku XML.", result.ErrorMessage);
        }
    }
}
