/*
 * Renders one FA(2) invoice as a self-contained HTML page. Transform first calls Parse, which
 * throws one of two exceptions for text that is not a usable FA(2) invoice. It then appends the
 * header, the parties, the line items, the VAT summary, the payment and the caller's description
 * to one StringBuilder, in page order. Party, Total and Payment each append one section. E, D and
 * A give every text, date and amount a fixed format, and E escapes each text taken from the
 * invoice or the caller.
 */
using System;
using System.ComponentModel;
using System.Globalization;
using System.Linq;
using System.Security;
using System.Text;
using System.Xml;
using System.Xml.Linq;
using Ksef.Invoices.Parsers;
using Ksef.Invoices.Parsers.XsdModels.Fa2;
using Ksef.Invoices.XmlTransformers.Exceptions;

namespace Ksef.Invoices.XmlTransformers
{
    /// <summary>
    ///     Shows an FA(2) invoice as one plain HTML page.
    /// </summary>
    public static class XmlToHtmlTransformer
    {
        /// <summary>
        /// Amounts use Polish digit grouping and a decimal comma, so 1234.5 is shown with a group
        /// separator as 1 234,50.
        /// </summary>
        private static readonly CultureInfo Polish = CultureInfo.GetCultureInfo("pl-PL");

        /// <summary>
        ///     Renders <paramref name="xml" /> with the KSeF number and the user's description. Every
        ///     text is HTML-encoded.
        /// </summary>
        /// <exception cref="InvalidInvoiceXmlException">The text is not a well-formed invoice.</exception>
        /// <exception cref="InvoiceVersionNotSupportedException">The invoice is not FA(2).</exception>
        public static string Transform(string xml, string ksefId, string description)
        {
            // Parsing comes first, so an invalid invoice throws before any HTML is built and no
            // partial page is returned.
            var faktura = Parse(xml);
            var fa = faktura.Fa;
            var html = new StringBuilder();
            html.Append("<!DOCTYPE html><html lang=\"pl\"><head><meta charset=\"utf-8\"><title>Faktura ")
                .Append(E(fa.P_2)).Append("</title></head><body>");
            // RodzajFaktury is shown by its enum member name.
            html.Append("<h1>Faktura ").Append(E(fa.P_2)).Append("</h1><p>Numer KSeF: ").Append(E(ksefId))
                .Append("<br>Rodzaj: ").Append(E(fa.RodzajFaktury.ToString()))
                .Append("<br>Data wystawienia: ").Append(D(fa.P_1));
            // The delivery date line appears only when P_6 is present in the XML.
            if (fa.P_6Specified)
            {
                html.Append("<br>Data dostawy lub wykonania usługi: ").Append(D(fa.P_6));
            }

            html.Append("<br>Waluta: ").Append(E(fa.KodWaluty)).Append("</p>");
            var buyer = faktura.Podmiot2?.DaneIdentyfikacyjne;
            // Podmiot1 is non-null here because Parse requires it. DaneIdentyfikacyjne may still
            // be null, which leaves an empty name and just "NIP ". Podmiot2 is optional, so the
            // buyer section can show an empty name and the fallback identifier.
            Party(html, "Sprzedawca", faktura.Podmiot1.DaneIdentyfikacyjne?.Nazwa,
                "NIP " + faktura.Podmiot1.DaneIdentyfikacyjne?.NIP, faktura.Podmiot1.Adres);
            Party(html, "Nabywca", buyer?.Nazwa, BuyerId(buyer), faktura.Podmiot2?.Adres);

            html.Append("<h2>Pozycje</h2><table border=\"1\"><tr><th>Lp.</th><th>Nazwa</th><th>Ilość</th><th>Miara</th>" +
                        "<th>Cena netto</th><th>Wartość netto</th><th>Stawka VAT</th></tr>");
            // A missing FaWiersz gives a table with only the header row.
            foreach (var wiersz in fa.FaWiersz ?? new FakturaFaFaWiersz[0])
            {
                html.Append("<tr>");
                // The cell order must match the header above: number, name P_7, quantity P_8B,
                // unit P_8A, unit net price P_9A, net value P_11, rate P_12.
                foreach (var cell in new[] { wiersz.NrWierszaFa, wiersz.P_7, wiersz.P_8B, wiersz.P_8A, wiersz.P_9A, wiersz.P_11, wiersz.P_12 })
                {
                    html.Append("<td>").Append(E(cell)).Append("</td>");
                }

                html.Append("</tr>");
            }

            html.Append("</table><h2>Podsumowanie</h2><table border=\"1\"><tr><th>Stawka</th><th>Netto</th><th>VAT</th></tr>");
            // A summary row appears only for rates the invoice specifies. The zero-rate, exempt,
            // not-taxable, reverse-charge and margin rows pass a null VAT and leave that cell
            // empty.
            Total(html, "23% lub 22%", fa.P_13_1Specified, fa.P_13_1, fa.P_14_1);
            Total(html, "8% lub 7%", fa.P_13_2Specified, fa.P_13_2, fa.P_14_2);
            Total(html, "5%", fa.P_13_3Specified, fa.P_13_3, fa.P_14_3);
            Total(html, "ryczałt dla taksówek", fa.P_13_4Specified, fa.P_13_4, fa.P_14_4);
            Total(html, "procedura OSS", fa.P_13_5Specified, fa.P_13_5, fa.P_14_5);
            Total(html, "0% (kraj)", fa.P_13_6_1Specified, fa.P_13_6_1, null);
            Total(html, "0% (WDT)", fa.P_13_6_2Specified, fa.P_13_6_2, null);
            Total(html, "0% (eksport)", fa.P_13_6_3Specified, fa.P_13_6_3, null);
            Total(html, "zw", fa.P_13_7Specified, fa.P_13_7, null);
            Total(html, "np (poza krajem)", fa.P_13_8Specified, fa.P_13_8, null);
            Total(html, "np (art. 100 ust. 1 pkt 4)", fa.P_13_9Specified, fa.P_13_9, null);
            Total(html, "oo (odwrotne obciążenie)", fa.P_13_10Specified, fa.P_13_10, null);
            Total(html, "marża", fa.P_13_11Specified, fa.P_13_11, null);
            // The gross total P_15 is shown in the invoice currency.
            html.Append("</table><p><b>Razem brutto: ").Append(A(fa.P_15)).Append(' ').Append(E(fa.KodWaluty)).Append("</b></p>");

            Payment(html, fa.Platnosc);
            html.Append("<h2>Opis</h2><p>").Append(E(description)).Append("</p></body></html>");
            return html.ToString();
        }

        /// <summary>
        /// Turns a failed or unsupported parse into one of two exceptions.
        /// InvoiceVersionNotSupportedException covers a Faktura of another form or variant, and
        /// InvalidInvoiceXmlException covers everything else.
        /// </summary>
        private static Faktura Parse(string xml)
        {
            var parsed = XmlParser.Parse<Faktura>(xml);
            if (!parsed.IsSuccess)
            {
                // A well-formed Faktura of another schema (e.g. FA(1) or FA(3)) is a version problem.
                var root = RootName(xml);
                // The root is read again only after a failed parse. A root named Faktura in a
                // namespace other than the accepted one counts as a version problem. Any other
                // root, malformed text or null input gives the parser's own message.
                if (root?.LocalName == "Faktura" && root.NamespaceName != "http://crd.gov.pl/wzor/2023/06/29/12648/")
                {
                    throw new InvoiceVersionNotSupportedException($"Nieobsługiwana wersja faktury ({root.NamespaceName}).");
                }

                throw new InvalidInvoiceXmlException(parsed.ErrorMessage);
            }

            var faktura = parsed.Value;
            // A document can deserialize with these elements absent, so they are checked here
            // before Transform dereferences them.
            if (faktura.Naglowek?.KodFormularza == null || faktura.Podmiot1 == null || faktura.Fa == null)
            {
                throw new InvalidInvoiceXmlException("Plik XML nie zawiera wymaganych elementów faktury (Naglowek, Podmiot1, Fa).");
            }

            var kod = faktura.Naglowek.KodFormularza;
            // Both the system code and variant 2 must match, so an "FA (2)" header with another
            // variant is rejected.
            if (kod.KodSystemowy != "FA (2)" || faktura.Naglowek.WariantFormularza != 2)
            {
                throw new InvoiceVersionNotSupportedException($"Nieobsługiwana wersja faktury: {kod.KodSystemowy}, wariant {faktura.Naglowek.WariantFormularza}.");
            }

            return faktura;
        }

        /// <summary>
        /// Returns null for null or malformed XML, so Parse falls through to
        /// InvalidInvoiceXmlException.
        /// </summary>
        private static XName RootName(string xml)
        {
            try
            {
                return xml == null ? null : XDocument.Parse(xml).Root?.Name;
            }
            catch (XmlException)
            {
                return null;
            }
        }

        /// <summary>
        /// The title is written unescaped because callers pass fixed text. The name, the identifier
        /// and the address lines are escaped. AdresL2 is skipped when empty.
        /// </summary>
        private static void Party(StringBuilder html, string title, string name, string id, TAdres adres)
        {
            html.Append("<h2>").Append(title).Append("</h2><p>").Append(E(name)).Append("<br>").Append(E(id));
            if (adres != null)
            {
                html.Append("<br>").Append(E(adres.AdresL1));
                if (!string.IsNullOrEmpty(adres.AdresL2))
                {
                    html.Append("<br>").Append(E(adres.AdresL2));
                }

                html.Append("<br>").Append(E(adres.KodKraju));
            }

            html.Append("</p>");
        }

        /// <summary>
        /// Picks the first identifier present: the NIP, then the EU VAT number prefixed with KodUE,
        /// then NrID with its country code. A buyer with KodUE "DE" and NrVatUE "123" is shown as
        /// "VAT UE DE123".
        /// </summary>
        private static string BuyerId(TPodmiot2 buyer)
        {
            if (!string.IsNullOrEmpty(buyer?.NIP)) return "NIP " + buyer.NIP;
            if (!string.IsNullOrEmpty(buyer?.NrVatUE)) return "VAT UE " + buyer.KodUE + buyer.NrVatUE;
            if (!string.IsNullOrEmpty(buyer?.NrID)) return "Identyfikator " + buyer.KodKraju + " " + buyer.NrID;
            return "brak identyfikatora podatkowego";
        }

        /// <summary>
        /// Only the specified flag decides whether a row is written, so a rate given explicitly
        /// with a zero amount still gets a row.
        /// </summary>
        private static void Total(StringBuilder html, string rate, bool specified, decimal net, decimal? vat)
        {
            if (specified)
            {
                html.Append("<tr><td>").Append(E(rate)).Append("</td><td>").Append(A(net)).Append("</td><td>")
                    .Append(vat.HasValue ? A(vat.Value) : "").Append("</td></tr>");
            }
        }

        /// <summary>
        /// Without a Platnosc element, the section says so and ends there.
        /// </summary>
        private static void Payment(StringBuilder html, FakturaFaPlatnosc platnosc)
        {
            html.Append("<h2>Płatność</h2><p>");
            if (platnosc == null)
            {
                html.Append("Brak informacji o płatności</p>");
                return;
            }

            // A payment date counts as paid even when Zaplacono is not "1". The date itself is
            // added only when present.
            html.Append(platnosc.Zaplacono == "1" || platnosc.DataZaplaty.HasValue
                ? "Zapłacono" + (platnosc.DataZaplaty.HasValue ? " " + D(platnosc.DataZaplaty.Value) : "")
                : "Nie zapłacono");
            foreach (var termin in platnosc.TerminPlatnosci ?? new FakturaFaPlatnoscTerminPlatnosci[0])
            {
                html.Append("<br>Termin płatności: ").Append(D(termin.Termin)).Append(' ').Append(E(termin.TerminOpis));
            }

            if (platnosc.FormaPlatnosciSpecified)
            {
                // Shows the DescriptionAttribute text of the enum member and falls back to the
                // member name when the field or the attribute is absent. OpisPlatnosci is used
                // only when no payment form is specified.
                var field = typeof(TFormaPlatnosci).GetField(platnosc.FormaPlatnosci.ToString());
                var opis = field?.GetCustomAttributes(typeof(DescriptionAttribute), false).OfType<DescriptionAttribute>().FirstOrDefault();
                html.Append("<br>Forma płatności: ").Append(E(opis?.Description ?? platnosc.FormaPlatnosci.ToString()));
            }
            else if (!string.IsNullOrEmpty(platnosc.OpisPlatnosci))
            {
                html.Append("<br>Forma płatności: ").Append(E(platnosc.OpisPlatnosci));
            }

            // Each bank account gets its own line. A missing list writes none.
            foreach (var rachunek in platnosc.RachunekBankowy ?? new TRachunekBankowy[0])
            {
                html.Append("<br>Rachunek: ").Append(E(rachunek.NrRB)).Append(' ').Append(E(rachunek.NazwaBanku));
            }

            html.Append("</p>");
        }

        // Only the markup characters are escaped, so Polish letters stay readable in the page source.
        private static string E(string text) => SecurityElement.Escape(text ?? "");

        /// <summary>
        /// The invariant culture keeps the yyyy-MM-dd output the same on any machine's settings.
        /// </summary>
        private static string D(DateTime date) => date.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture);

        /// <summary>
        /// N2 always shows two decimals, so 5 is shown as 5,00.
        /// </summary>
        private static string A(decimal amount) => amount.ToString("N2", Polish);
    }
}
