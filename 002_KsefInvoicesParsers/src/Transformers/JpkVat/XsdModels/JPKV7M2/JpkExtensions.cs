/*
 * Serializes a finished JPK to XML text. It first checks that the JPK has a header and a defined
 * tax office code, and it reports failures as an error result instead of throwing.
 */
using System;
using System.Xml;
using System.Xml.Serialization;
using Ksef.Invoices.Parsers.Serialization;
using Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy;

namespace Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2
{
    public static class JpkExtensions
    {
        /// <summary>
        ///     Writes the JPK as UTF-8 XML text, indented when <paramref name="indent" /> is true, or
        ///     gives the reason it cannot be written.
        /// </summary>
        public static JpkResult<string> SerializeToXml(this JPK jpk, bool indent)
        {
            if (jpk?.Naglowek == null)
            {
                return JpkResult<string>.Error("Brak JPK do zapisania.");
            }

            // KodUrzedu defaults to 0, which is not a member of TKodUS. A JPK from XmlToJpk
            // therefore fails here until the caller sets the office code.
            if (!Enum.IsDefined(typeof(TKodUS), jpk.Naglowek.KodUrzedu))
            {
                return JpkResult<string>.Error($"Nieznany kod urzędu skarbowego: {(int)jpk.Naglowek.KodUrzedu}.");
            }

            try
            {
                var namespaces = new XmlSerializerNamespaces();
                // The empty prefix makes the JPK namespace the default one, so elements are
                // written without a prefix.
                namespaces.Add("", JPK.Namespace);
                using (var text = new Utf8StringWriter())
                {
                    // The writer is disposed before the text is read, which flushes all of its
                    // output into the string writer.
                    using (var writer = XmlWriter.Create(text, new XmlWriterSettings { Indent = indent }))
                    {
                        CachingXmlSerializerFactory.Create<JPK>().Serialize(writer, jpk, namespaces);
                    }

                    return JpkResult<string>.Success(text.ToString());
                }
            }
            catch (InvalidOperationException exception)
            {
                // XmlSerializer wraps its errors in InvalidOperationException. The inner
                // exception, when present, carries the underlying cause, so its message is
                // preferred.
                return JpkResult<string>.Error($"Nie udało się zapisać JPK: {exception.InnerException?.Message ?? exception.Message}");
            }
        }
    }
}
