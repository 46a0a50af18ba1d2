namespace Ksef.Invoices.Parsers.Interfaces
{
    /// <summary>
    ///     Umożliwia pobranie danych kontaktowych
    /// </summary>
    public interface IDaneKontaktowe
    {
        /// <summary>
        ///     Adres poczty elektronicznej
        /// </summary>
        string Email { get; }

        /// <summary>
        ///     Numer telefonu
        /// </summary>
        string Telefon { get; }
    }
}
