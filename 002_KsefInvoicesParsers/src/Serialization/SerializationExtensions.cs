/*
 * Turns model objects into XML strings and back, taking serializers from
 * CachingXmlSerializerFactory. Serializing writes into a Utf8StringWriter, whose reported Encoding
 * decides the encoding named in the XML declaration. Deserializing re-encodes the string into a
 * UTF-8 memory stream and reads it through an XmlReader, optionally with a caller-supplied root
 * element and namespace. Parse failures come out as an ApplicationException with a Polish message.
 */
using System;
using System.IO;
using System.Text;
using System.Xml;
using System.Xml.Serialization;

namespace Ksef.Invoices.Parsers.Serialization
{
    internal static class SerializationExtensions
    {
        public static string Serialize<TModel>(this TModel model)
            where TModel : class {
            return model.Serialize(Encoding.UTF8);
        }

        /// <summary>
        /// A null model yields an empty string, not an exception. The result is always a .NET
        /// string, so encoding only changes the declared encoding in the XML header.
        /// </summary>
        public static string Serialize<TModel>(this TModel model, Encoding encoding)
            where TModel : class
        {
            if (model == null)
            {
                return "";
            }

            using (var stringwriter = new Utf8StringWriter(encoding))
            {
                try
                {
                    // No root attribute is passed, so this path builds a new, uncached serializer
                    // each time.
                    var serializer = CachingXmlSerializerFactory.Create<TModel>();
                    serializer.Serialize(stringwriter, model);
                    return stringwriter.ToString();
                }
                catch (InvalidOperationException)
                {
                    throw;
                }
            }
        }

        public static TModel Deserialize<TModel>(this string xml) {
            return xml.Deserialize<TModel>(Encoding.UTF8);
        }

        public static TModel Deserialize<TModel>(this string xml, Encoding encoding) {
            return xml.Deserialize<TModel>(encoding, null, null);
        }

        public static TModel Deserialize<TModel>(this string xml, Encoding encoding, string rootElement, string rootNamespace)
        {
            // GenerateStreamFromString writes UTF-8, so the stream is read back as UTF-8 whatever
            // encoding is given.
            using (var stream = GenerateStreamFromString(xml))
            using (var reader = XmlReader.Create(new StreamReader(stream, Encoding.UTF8, false)))
            {
                // A blank rootElement falls back to the type's own root mapping, and rootNamespace
                // is then ignored. Otherwise the cached serializer for that element and namespace
                // is used.
                var serializer = string.IsNullOrWhiteSpace(rootElement)
                    ? CachingXmlSerializerFactory.Create<TModel>()
                    : CachingXmlSerializerFactory.Create<TModel>(new XmlRootAttribute(rootElement) { Namespace = rootNamespace });

                try
                {
                    return (TModel)serializer.Deserialize(reader);
                }
                catch (InvalidOperationException exception)
                {
                    // Only InvalidOperationException, which XmlSerializer raises for malformed
                    // input, is wrapped. Just its message is carried over, not the exception
                    // itself.
                    throw new ApplicationException($"Wystąpił błąd podczas przetwarzania pliku XML.{Environment.NewLine}Najprawdopodobniej plik jest w nieprawidłowym formacie.{Environment.NewLine}Błąd wewnętrzny: {exception.Message}");
                }
            }
        }
        
        /// <summary>
        /// The StreamWriter is flushed but not disposed, because disposing it would close the
        /// MemoryStream. Position is reset to 0 so the reader starts at the first byte.
        /// </summary>
        private static Stream GenerateStreamFromString(string stringText)
        {
            var result = new MemoryStream();
            var writer = new StreamWriter(result, Encoding.UTF8);
            writer.Write(stringText);
            writer.Flush();
            result.Position = 0;
            return result;
        }
    }
    
    /// <summary>
    /// Plain StringWriter reports UTF-16; overriding Encoding makes serialized XML declare UTF-8 by
    /// default, or whatever encoding the caller gives.
    /// </summary>
    public class Utf8StringWriter : StringWriter
    {
        public Utf8StringWriter() : this(Encoding.UTF8)
        {

        }

        public Utf8StringWriter(Encoding encoding)
        {
            Encoding = encoding;
        }

        public override Encoding Encoding { get; }
    }
}
