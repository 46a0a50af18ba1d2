using System;

namespace Ksef.Invoices.XmlTransformers.Exceptions
{
    /// <summary>
    ///     The text is not a well-formed FA invoice, so it cannot be shown.
    /// </summary>
    public class InvalidInvoiceXmlException : Exception
    {
        public InvalidInvoiceXmlException(string message) : base(message)
        {
        }
    }
}
