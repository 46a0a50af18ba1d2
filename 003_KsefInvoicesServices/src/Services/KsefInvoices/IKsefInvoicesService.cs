using Gtw.Svc.Online.Query.Invoice.Sync;
using Refit;
using System.Threading.Tasks;

namespace Ksef.Invoices.Services.Services.KsefInvoices
{
    /// <summary>
    /// KSeF v1 invoice calls that take the session token as an argument.
    /// </summary>
    internal interface IKsefInvoicesAnonService
    {
        [Post("/online/Query/Invoice/Sync")]
        Task<ApiResponse<QueryInvoiceSyncResponse>> OnlineQueryInvoicesSync([Body] KsefQueryInvoicesRequest request,
            [Header("SessionToken")] string sessionToken,
            [AliasAs("PageSize")] int pageSize,
            [AliasAs("PageOffset")] int pageOffset);

        [Get("/online/Invoice/Get/{ksefReferenceNumber}")]
        Task<ApiResponse<string>> OnlineInvoicesGet(string ksefReferenceNumber, [Header("SessionToken")] string sessionToken);
    }

    /// <summary>
    /// The same calls; KsefAuthHeaderHandler adds the session token.
    /// </summary>
    internal interface IKsefInvoicesService
    {
        [Post("/online/Query/Invoice/Sync")]
        Task<ApiResponse<QueryInvoiceSyncResponse>> OnlineQueryInvoicesSync([Body] KsefQueryInvoicesRequest request,
            [AliasAs("PageSize")] int pageSize,
            [AliasAs("PageOffset")] int pageOffset);

        [Get("/online/Invoice/Get/{ksefReferenceNumber}")]
        Task<ApiResponse<string>> OnlineInvoicesGet(string ksefReferenceNumber);
    }
}
