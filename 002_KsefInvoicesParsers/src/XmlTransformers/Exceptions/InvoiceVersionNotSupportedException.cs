using System;
using System.Runtime.Serialization;

namespace Ksef.Invoices.XmlTransformers.Exceptions
{
    /// <summary>
    ///     The invoice is well formed but is not of a supported form (only FA(2) is).
    /// </summary>
    [Serializable]
    public class InvoiceVersionNotSupportedException : Exception
    {
        public InvoiceVersionNotSupportedException()
        {
        }

        public InvoiceVersionNotSupportedException(string message) : base(message)
        {
        }

        public InvoiceVersionNotSupportedException(string message, Exception innerException) : base(message, innerException)
        {
        }

        protected InvoiceVersionNotSupportedException(SerializationInfo info, StreamingContext context) : base(info, context)
        {
        }
    }
}
