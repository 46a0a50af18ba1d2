using System;

namespace Ksef.Invoices.XmlTransformers.Exceptions
{
    /// <summary>
    ///     The invoice is well formed but is not of a supported form (only FA(2) is).
    /// </summary>
    public class InvoiceVersionNotSupportedException : Exception
    {
        public InvoiceVersionNotSupportedException(string message) : base(message)
        {
        }
    }
}
