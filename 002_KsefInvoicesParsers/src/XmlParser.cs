using System;
using Ksef.Invoices.Parsers.Serialization;

namespace Ksef.Invoices.Parsers
{
    /// <summary>
    ///     Turns XML text into one of the XSD model classes (e.g. XsdModels.Fa2.Faktura).
    /// </summary>
    public static class XmlParser
    {
        /// <summary>
        ///     Parses <paramref name="xml" /> into <typeparamref name="T" />. Never throws: malformed
        ///     XML, an unexpected root element and empty input give a failed result whose
        ///     ErrorMessage explains the problem.
        /// </summary>
        public static ParseResult<T> Parse<T>(string xml)
            where T : class
        {
            try
            {
                var value = xml.Deserialize<T>();
                return value == null
                    ? ParseResult<T>.Failure("Plik XML nie zawiera danych.")
                    : ParseResult<T>.Success(value);
            }
            catch (ApplicationException exception)
            {
                // SerializationExtensions already words the message for the user.
                return ParseResult<T>.Failure(exception.Message);
            }
            catch (Exception exception)
            {
                return ParseResult<T>.Failure($"Wystąpił błąd podczas przetwarzania pliku XML.{Environment.NewLine}Błąd wewnętrzny: {exception.Message}");
            }
        }
    }
}
