using System.Collections.Generic;

namespace Ksef.Invoices.Transformers.JpkVat
{
    /// <summary>
    ///     The outcome of a JPK operation: the value or the error, and the notes on what was
    ///     skipped or changed on the way.
    /// </summary>
    public sealed class JpkResult<T>
    {
        private JpkResult(T value, string errorMessage, IEnumerable<string> messageLog)
        {
            Value = value;
            ErrorMessage = errorMessage;
            MessageLog = messageLog ?? new string[0];
        }

        public bool IsError => ErrorMessage != null;

        /// <summary>Why the operation failed; null on success.</summary>
        public string ErrorMessage { get; }

        /// <summary>The result; the default value on failure.</summary>
        public T Value { get; }

        public IEnumerable<string> MessageLog { get; }

        public static JpkResult<T> Success(T value, IEnumerable<string> messageLog = null) => new JpkResult<T>(value, null, messageLog);

        public static JpkResult<T> Error(string errorMessage) => new JpkResult<T>(default, errorMessage ?? "", null);
    }
}
