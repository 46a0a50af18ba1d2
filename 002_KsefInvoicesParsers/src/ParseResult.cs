namespace Ksef.Invoices.Parsers
{
    /// <summary>
    ///     The outcome of <see cref="XmlParser.Parse{T}" />: the parsed value, or the reason it could
    ///     not be parsed. Not named Result, so that it never clashes with CSharpFunctionalExtensions'
    ///     Result in code that imports both namespaces.
    /// </summary>
    public sealed class ParseResult<T>
        where T : class
    {
        private ParseResult(bool isSuccess, T value, string errorMessage)
        {
            IsSuccess = isSuccess;
            Value = value;
            ErrorMessage = errorMessage;
        }

        public bool IsSuccess { get; }

        /// <summary>
        ///     Why parsing failed; an empty string on success.
        /// </summary>
        public string ErrorMessage { get; }

        /// <summary>
        ///     The parsed document; null on failure (reading it never throws).
        /// </summary>
        public T Value { get; }

        public static ParseResult<T> Success(T value) => new ParseResult<T>(true, value, string.Empty);

        public static ParseResult<T> Failure(string errorMessage) => new ParseResult<T>(false, null, errorMessage ?? string.Empty);
    }
}
