/*
 * Builds the FA(2) invoice text the parser tests read, as a raw XML string so each test can swap
 * one part. Fa2 interpolates its arguments into a fixed document. Only nazwa passes through
 * SecurityElement.Escape, so a name such as "Firma <Test> & Syn" is written as entities and reads
 * back unchanged. The p2, seller, buyer and platnosc arguments go in as given and must already be
 * valid XML. A null platnosc selects the default paid Platnosc block. The totals agree: P_15 is
 * 177 = 100 + 23 + 50 + 4.
 */
namespace Ksef.Invoices.Parsers.Tests
{
    /// <summary>Small hand-written FA(2) documents shared by the tests.</summary>
    internal static class TestInvoices
    {
        /// <summary>
        /// Default seller NIP, written to Podmiot1; the parser test expects this exact text back.
        /// </summary>
        public const string Seller = "1234563218";
        /// <summary>
        /// Default buyer NIP, written to Podmiot2.
        /// </summary>
        public const string Buyer = "5260250274";

        /// <summary>A sale of 100 + 23 VAT (23%) and 50 + 4 VAT (8%), paid, with one account.</summary>
        public static string Fa2(string p2 = "FV/1/2024", string seller = Seller, string buyer = Buyer,
            string nazwa = "Firma <Test> & Syn", string platnosc = null) =>
            $@"<?xml version=""1.0"" encoding=""UTF-8""?>
<Faktura xmlns=""http://crd.gov.pl/wzor/2023/06/29/12648/"">
 <Naglowek><KodFormularza kodSystemowy=""FA (2)"" wersjaSchemy=""1-0E"">FA</KodFormularza><WariantFormularza>2</WariantFormularza><DataWytworzeniaFa>2024-03-05T10:20:30Z</DataWytworzeniaFa></Naglowek>
 <Podmiot1><DaneIdentyfikacyjne><NIP>{seller}</NIP><Nazwa>{System.Security.SecurityElement.Escape(nazwa)}</Nazwa></DaneIdentyfikacyjne><Adres><KodKraju>PL</KodKraju><AdresL1>ul. Prosta 1</AdresL1></Adres></Podmiot1>
 <Podmiot2><DaneIdentyfikacyjne><NIP>{buyer}</NIP><Nazwa>Nabywca</Nazwa></DaneIdentyfikacyjne></Podmiot2>
 <Fa><KodWaluty>PLN</KodWaluty><P_1>2024-03-04</P_1><P_2>{p2}</P_2><P_6>2024-03-01</P_6>
  <P_13_1>100</P_13_1><P_14_1>23</P_14_1><P_13_2>50</P_13_2><P_14_2>4</P_14_2><P_15>177</P_15>
  <Adnotacje><P_16>2</P_16></Adnotacje><RodzajFaktury>VAT</RodzajFaktury>
  <FaWiersz><NrWierszaFa>1</NrWierszaFa><P_7>Usługa</P_7><P_8B>1</P_8B><P_9A>100</P_9A><P_11>100</P_11><P_12>23</P_12></FaWiersz>
  {platnosc ?? "<Platnosc><Zaplacono>1</Zaplacono><DataZaplaty>2024-03-10</DataZaplaty><TerminPlatnosci><Termin>2024-03-20</Termin></TerminPlatnosci><FormaPlatnosci>6</FormaPlatnosci><RachunekBankowy><NrRB>11222233334444555566667777</NrRB></RachunekBankowy></Platnosc>"}
 </Fa>
</Faktura>";
    }
}
