using Ksef.Invoices.Parsers.Serialization;
using System.IO;
using System.Reflection;
using System.Xml.Serialization;

namespace Ksef.Invoices.Services.Helpers
{
    /// <summary>
    /// Writes the KSeF gateway XML documents as UTF-8 with the usual KSeF prefixes.
    /// </summary>
    public static class SerializationHelper
    {
        public static string Serialize<T>(T value)
        {
            var namespaces = new XmlSerializerNamespaces();
            namespaces.Add("", Gtw.Svc.Online.Types.AuthorisationContextTokenType.Namespace);
            namespaces.Add("ns2", Gtw.Svc.Types.DocumentTypeType.Namespace);
            namespaces.Add("ns3", Gtw.Svc.Online.Auth.Request.InitSessionTokenRequest.Namespace);
            namespaces.Add("xsi", "http://www.w3.org/2001/XMLSchema-instance");
            using var writer = new Utf8StringWriter();
            CachingXmlSerializerFactory.Create<T>().Serialize(writer, value, namespaces);
            return writer.ToString();
        }
    }

    public static class DirectoryHelpers
    {
        public static string GetExecutingAssemblyDirectory() =>
            Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location)!;
    }
}
