/*
 * Hands out XmlSerializer instances for a type. When an explicit root element is given, one shared
 * serializer is reused per type, root element name and root namespace. The overloads without a
 * root attribute forward to the Type-based ones, which build a new serializer on every call and
 * skip the cache.
 */
using System;
using System.Collections.Concurrent;
using System.Globalization;
using System.Xml.Serialization;

namespace Ksef.Invoices.Parsers.Serialization
{
    public static class CachingXmlSerializerFactory
    {
        /// <summary>
        /// Process-wide, thread-safe store of serializers keyed by the string built in Create(Type,
        /// XmlRootAttribute).
        /// </summary>
        private static readonly ConcurrentDictionary<string, XmlSerializer> Cache = new ConcurrentDictionary<string, XmlSerializer>();

        public static XmlSerializer Create(Type type, XmlRootAttribute root)
        {
            if (type == null)
            {
                throw new ArgumentNullException(nameof(type));
            }

            if (root == null)
            {
                throw new ArgumentNullException(nameof(root));
            }

            // Example: type A.Faktura, element Faktura and a null namespace give
            // "A.Faktura:Faktura:". Null formats as empty, so a null namespace and "" share one
            // entry.
            var cacheKey = string.Format(CultureInfo.InvariantCulture, "{0}:{1}:{2}", type, root.ElementName, root.Namespace);
            // Under contention the factory may run more than once, but only one instance is stored
            // and returned.
            return Cache.GetOrAdd(cacheKey, _ => new XmlSerializer(type, root));
        }

        public static XmlSerializer Create<T>(XmlRootAttribute root)
        {
            return Create(typeof(T), root);
        }

        public static XmlSerializer Create<T>()
        {
            return Create(typeof(T));
        }

        public static XmlSerializer Create<T>(string defaultNamespace)
        {
            return Create(typeof(T), defaultNamespace);
        }

        /// <summary>
        /// Not cached: each call constructs a fresh serializer.
        /// </summary>
        public static XmlSerializer Create(Type type)
        {
            return new XmlSerializer(type);
        }

        public static XmlSerializer Create(Type type, string defaultNamespace)
        {
            return new XmlSerializer(type, defaultNamespace);
        }
    }
    
}
