/*
 * Builds a JPK_V7M(2) object from parsed FA(2) invoices for one taxpayer and one month.
 * Fa2ToJpkV7M2 first checks the request, then walks the invoices once. It sorts each invoice into
 * a sale (the taxpayer is the seller) or a purchase (the taxpayer is the buyer) and hands it to
 * SaleRow or PurchaseRow, which map the FA amounts onto the JPK columns. Invoices that fail a
 * check are skipped and described in a message log returned with the result. The control sums are
 * computed from the collected rows at the end. The tax office code is left at its default, which
 * JpkExtensions.SerializeToXml rejects until the caller sets it.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Ksef.Invoices.Parsers.XsdModels.Fa2;
using Ksef.Invoices.Transformers.JpkVat.Models;
using Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2;
using TNaglowek = Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.TNaglowek;

namespace Ksef.Invoices.Transformers.JpkVat
{
    /// <summary>
    ///     Builds the records part of a JPK_V7M(2) from FA(2) invoices.
    /// </summary>
    public static class XmlToJpk
    {
        /// <summary>
        ///     Makes a sales row of each invoice the taxpayer issued and a purchase row of each one it
        ///     received, in the request's month, with the control sums. Invoices that cannot be
        ///     recorded are skipped and named in MessageLog. The tax office code is left for the
        ///     caller to set.
        /// </summary>
        public static JpkResult<JPK> Fa2ToJpkV7M2(XmlToJpkRequest request)
        {
            // A null request or a null invoice list is an error. An empty list is not: it gives a
            // JPK with no rows and zero control sums.
            if (request?.Invoices == null)
            {
                return JpkResult<JPK>.Error("Brak danych do utworzenia JPK.");
            }

            // Keeps only the digits, so "PL 123-456-78-90" becomes "1234567890". A null NIP
            // becomes empty and fails the length check. The NIPs on the invoices are later
            // compared with this value after trimming only.
            var nip = new string((request.Nip ?? "").Where(char.IsDigit).ToArray());
            if (nip.Length != 10)
            {
                return JpkResult<JPK>.Error($"Nieprawidłowy NIP podatnika: {request.Nip}.");
            }

            // The range check also keeps the later cast of Month to byte in the header lossless.
            if (request.Month < 1 || request.Month > 12 || request.Year < 2022 || request.Year > 9999)
            {
                return JpkResult<JPK>.Error($"Nieprawidłowy okres JPK_V7M(2): {request.Month}/{request.Year}.");
            }

            var log = new List<string>();
            var sales = new List<JPKEwidencjaSprzedazWiersz>();
            var purchases = new List<JPKEwidencjaZakupWiersz>();
            // The taxpayer's full name comes from the first invoice that gets past the period
            // check. It stays null when no invoice gets that far.
            string taxpayerName = null;
            foreach (var invoice in request.Invoices)
            {
                // Null entries, and invoices without an Fa section or seller data, are logged and
                // skipped rather than failing the whole JPK.
                var faktura = invoice?.Faktura;
                var fa = faktura?.Fa;
                // The label used in log messages prefers the KSeF number, then the invoice number
                // P_2, then a fixed text.
                var name = invoice?.KsefReferenceNumber ?? fa?.P_2 ?? "bez numeru";
                var seller = faktura?.Podmiot1?.DaneIdentyfikacyjne;
                var buyer = faktura?.Podmiot2?.DaneIdentyfikacyjne;
                if (fa == null || seller == null)
                {
                    log.Add($"Faktura {name} pominięta: brak danych faktury.");
                    continue;
                }

                // The sale test comes first, so an invoice where the taxpayer is both seller and
                // buyer is recorded only as a sale.
                var isSale = seller.NIP?.Trim() == nip;
                if (!isSale && buyer?.NIP?.Trim() != nip)
                {
                    log.Add($"Faktura {name} pominięta: podatnik o NIP {nip} nie jest jej sprzedawcą ani nabywcą.");
                    continue;
                }

                // Only PLN invoices are recorded, because the amounts are copied as they stand.
                if (fa.KodWaluty != "PLN")
                {
                    log.Add($"Faktura {name} pominięta: jest w walucie {fa.KodWaluty}, kwoty w złotych trzeba wpisać ręcznie.");
                    continue;
                }

                // A sale falls in the month of its delivery date (P_6) when given, else of its issue.
                var date = isSale && fa.P_6Specified ? fa.P_6 : fa.P_1;
                // Take a request for 06/2024. A sale issued on 2024-07-01 with P_6 of 2024-06-28
                // is kept. A purchase with the same issue date is skipped, because purchases are
                // dated by P_1 alone.
                if (date.Year != request.Year || date.Month != request.Month)
                {
                    log.Add($"Faktura {name} pominięta: data {date:yyyy-MM-dd} jest poza okresem {request.Month:00}/{request.Year}.");
                    continue;
                }

                if (isSale)
                {
                    taxpayerName = taxpayerName ?? seller.Nazwa;
                    // Row numbers come from the list's count before adding, which gives 1, 2, 3
                    // with no gaps.
                    sales.Add(SaleRow(sales.Count + 1, fa, buyer));
                    // The row is still added. Only the taxi flat-rate and margin amounts are left
                    // out, because SaleRow maps neither of them.
                    if (fa.P_13_4 != 0 || fa.P_13_11 != 0)
                    {
                        log.Add($"Faktura {name}: sprzedaż w ryczałcie dla taksówek lub w procedurze marży nie została ujęta.");
                    }
                }
                else
                {
                    taxpayerName = taxpayerName ?? buyer.Nazwa;
                    // The row is built before the check, so its own sums decide whether it is
                    // kept. A skipped row leaves purchases.Count unchanged, so the numbering has
                    // no gaps.
                    var row = PurchaseRow(purchases.Count + 1, fa, seller);
                    // An invoice with only exempt or zero-rated amounts, for example P_13_7 alone,
                    // has both sums at zero.
                    if (row.K_42 == 0 && row.K_43 == 0)
                    {
                        log.Add($"Faktura {name} pominięta: nie ma kwot z podatkiem naliczonym.");
                        continue;
                    }

                    purchases.Add(row);
                    // P_13_10 is not part of PurchaseRow's sums, so the reverse-charge part is
                    // only reported here.
                    if (fa.P_13_10 != 0)
                    {
                        log.Add($"Faktura {name}: nabycie w odwrotnym obciążeniu nie zostało ujęte, podatek trzeba rozliczyć ręcznie.");
                    }
                }
            }

            // DataWytworzeniaJPK is cut to whole seconds in UTC, so 10:15:30.742 becomes 10:15:30.
            // KodUrzedu is not set here and stays at its default. PodatekNalezny adds only the
            // K_16, K_18 and K_20 tax columns, and PodatekNaliczony is the sum of K_43.
            var jpk = new JPK
            {
                Naglowek = new TNaglowek
                {
                    DataWytworzeniaJPK = new DateTime(DateTime.UtcNow.Ticks / TimeSpan.TicksPerSecond * TimeSpan.TicksPerSecond, DateTimeKind.Utc),
                    Rok = request.Year,
                    Miesiac = (byte)request.Month
                },
                Podmiot1 = new JPKPodmiot1 { OsobaNiefizyczna = new JPKPodmiot1OsobaNiefizyczna { NIP = nip, PelnaNazwa = taxpayerName } },
                Ewidencja = new JPKEwidencja
                {
                    SprzedazWiersz = sales.ToArray(),
                    SprzedazCtrl = new JPKEwidencjaSprzedazCtrl { LiczbaWierszySprzedazy = sales.Count, PodatekNalezny = sales.Sum(r => r.K_16 + r.K_18 + r.K_20) },
                    ZakupWiersz = purchases.ToArray(),
                    ZakupCtrl = new JPKEwidencjaZakupCtrl { LiczbaWierszyZakupow = purchases.Count, PodatekNaliczony = purchases.Sum(r => r.K_43) }
                }
            };
            // The log is returned on success as well. It is empty when every invoice was recorded
            // in full.
            return JpkResult<JPK>.Success(jpk, log);
        }

        /// <summary>
        /// The buyer's country code is written only when the buyer has no NIP, taking KodUE before
        /// KodKraju. The buyer's number falls back from the NIP to the EU VAT number, then to NrID,
        /// then to "brak". K_11 adds P_13_5, P_13_8 and P_13_9, and K_12 repeats P_13_9 as its
        /// part, so 100, 50 and 30 give K_11 = 180 and K_12 = 30. DataSprzedazySpecified follows
        /// P_6Specified, so the sale date is written only when the invoice has one.
        /// </summary>
        private static JPKEwidencjaSprzedazWiersz SaleRow(int lp, FakturaFa fa, TPodmiot2 buyer)
        {
            return new JPKEwidencjaSprzedazWiersz
            {
                LpSprzedazy = lp,
                KodKrajuNadaniaTIN = string.IsNullOrEmpty(buyer?.NIP) ? buyer?.KodUE ?? buyer?.KodKraju : null,
                NrKontrahenta = buyer?.NIP ?? buyer?.NrVatUE ?? buyer?.NrID ?? "brak",
                NazwaKontrahenta = buyer?.Nazwa ?? "brak",
                DowodSprzedazy = fa.P_2,
                DataWystawienia = fa.P_1,
                DataSprzedazy = fa.P_6,
                DataSprzedazySpecified = fa.P_6Specified,
                K_10 = fa.P_13_7,
                K_11 = fa.P_13_5 + fa.P_13_8 + fa.P_13_9,
                K_12 = fa.P_13_9,
                K_13 = fa.P_13_6_1,
                K_15 = fa.P_13_3,
                K_16 = fa.P_14_3,
                K_17 = fa.P_13_2,
                K_18 = fa.P_14_2,
                K_19 = fa.P_13_1,
                K_20 = fa.P_14_1,
                K_21 = fa.P_13_6_2,
                K_22 = fa.P_13_6_3,
                K_31 = fa.P_13_10
            };
        }

        /// <summary>
        ///     Only the taxed amounts give input tax; all of it is taken as "other acquisitions"
        ///     (K_42/K_43), since an invoice does not tell fixed assets apart.
        /// </summary>
        private static JPKEwidencjaZakupWiersz PurchaseRow(int lp, FakturaFa fa, TPodmiot1 seller)
        {
            // K_42 and K_43 add the net and tax amounts of the four taxed rates. For example,
            // P_13_1 = 1000 with P_14_1 = 230, plus P_13_2 = 100 with P_14_2 = 8, give K_42 = 1100
            // and K_43 = 238. The supplier's number and name are the seller's NIP and Nazwa, with
            // no fallback.
            return new JPKEwidencjaZakupWiersz
            {
                LpZakupu = lp,
                NrDostawcy = seller.NIP,
                NazwaDostawcy = seller.Nazwa,
                DowodZakupu = fa.P_2,
                DataZakupu = fa.P_1,
                K_42 = fa.P_13_1 + fa.P_13_2 + fa.P_13_3 + fa.P_13_4,
                K_43 = fa.P_14_1 + fa.P_14_2 + fa.P_14_3 + fa.P_14_4
            };
        }
    }
}
