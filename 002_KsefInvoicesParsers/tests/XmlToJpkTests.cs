using System.Collections.Generic;
using System.Linq;
using Ksef.Invoices.Parsers.XsdModels.Fa2;
using Ksef.Invoices.Transformers.JpkVat;
using Ksef.Invoices.Transformers.JpkVat.Models;
using Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2;
using Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy;
using Xunit;

namespace Ksef.Invoices.Parsers.Tests
{
    public class XmlToJpkTests
    {
        private static KsefInvoiceData Invoice(string ksef, string xml) =>
            new KsefInvoiceData { KsefReferenceNumber = ksef, Faktura = XmlParser.Parse<Faktura>(xml).Value };

        [Fact]
        public void MonthOfOneSaleAndOnePurchaseGivesMatchingRowsTotalsAndXml()
        {
            var invoices = new List<KsefInvoiceData>
            {
                Invoice("S-1", TestInvoices.Fa2()),
                Invoice("Z-1", TestInvoices.Fa2("FZ/7", seller: TestInvoices.Buyer, buyer: TestInvoices.Seller, nazwa: "Dostawca")),
                Invoice("X-1", TestInvoices.Fa2(seller: "1111111111", buyer: "2222222222")),
            };

            var result = XmlToJpk.Fa2ToJpkV7M2(new XmlToJpkRequest(TestInvoices.Seller, 3, 2024, invoices));

            Assert.False(result.IsError, result.ErrorMessage);
            var ewidencja = result.Value.Ewidencja;
            var sale = Assert.Single(ewidencja.SprzedazWiersz);
            Assert.Equal(("FV/1/2024", TestInvoices.Buyer, 100m, 23m, 50m, 4m), (sale.DowodSprzedazy, sale.NrKontrahenta, sale.K_19, sale.K_20, sale.K_17, sale.K_18));
            Assert.Equal((1, 27m), (ewidencja.SprzedazCtrl.LiczbaWierszySprzedazy, ewidencja.SprzedazCtrl.PodatekNalezny));
            var purchase = Assert.Single(ewidencja.ZakupWiersz);
            Assert.Equal(("FZ/7", "Dostawca", 150m, 27m), (purchase.DowodZakupu, purchase.NazwaDostawcy, purchase.K_42, purchase.K_43));
            Assert.Equal((1, 27m), (ewidencja.ZakupCtrl.LiczbaWierszyZakupow, ewidencja.ZakupCtrl.PodatekNaliczony));
            Assert.Contains("X-1", Assert.Single(result.MessageLog));

            Assert.True(result.Value.SerializeToXml(true).IsError); // no tax office chosen yet
            result.Value.Naglowek.KodUrzedu = TKodUS.Item1428;
            var xml = result.Value.SerializeToXml(true);
            Assert.False(xml.IsError, xml.ErrorMessage);
            Assert.Contains("<KodUrzedu>1428</KodUrzedu>", xml.Value);
            var back = XmlParser.Parse<JPK>(xml.Value);
            Assert.True(back.IsSuccess, back.ErrorMessage);
            Assert.Equal(TKodUS.Item1428, back.Value.Naglowek.KodUrzedu);
            Assert.Equal(xml.Value, back.Value.SerializeToXml(true).Value);
            Assert.False(back.Value.Ewidencja.SprzedazWiersz.Single().K_10Specified);
        }

        [Fact]
        public void UnusableRequestIsAnError()
        {
            var result = XmlToJpk.Fa2ToJpkV7M2(new XmlToJpkRequest("12-34", 3, 2024, new List<KsefInvoiceData>()));

            Assert.True(result.IsError);
            Assert.Contains("NIP", result.ErrorMessage);
        }
    }
}
