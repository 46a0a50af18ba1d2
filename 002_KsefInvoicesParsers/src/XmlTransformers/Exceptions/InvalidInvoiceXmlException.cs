using System;
using System.Runtime.Serialization;

namespace Ksef.Invoices.XmlTransformers.Exceptions
{
    /// <summary>
    ///     The text is not a well-formed FA invoice, so it cannot be shown.
    /// </summary>
    [Serializable]
    public class InvalidInvoiceXmlException : Exception
    {
        public InvalidInvoiceXmlException()
        {
        }

        public InvalidInvoiceXmlException(string message) : base(message)
        {
        }

        public InvalidInvoiceXmlException(string message, Exception innerException) : base(message, innerException)
        {
        }

        protected InvalidInvoiceXmlException(SerializationInfo info, StreamingContext context) : base(info, context)
        {
        }
    }
}
