using ePuap.Ksef.Cli.Services.KsefAuth;
using Refit;
using System.IO;
using System.Threading.Tasks;

namespace Ksef.Invoices.Services.Services.KsefAuth
{
    /// <summary>
    /// KSeF v1 session login calls.
    /// </summary>
    internal interface IKsefAuthService
    {
        [Post("/online/Session/AuthorisationChallenge")]
        Task<ApiResponse<KsefAuthChallengeResponse>> OnlineSessionAuthorisationChallenge([Body] KsefAuthChallengeRequest request);

        [Post("/online/Session/InitToken")]
        [Headers("Content-Type: application/octet-stream")]
        Task<ApiResponse<KsefOnlineSessionSignedInitResponse>> OnlineSessionTokenInit([Body] Stream body);
    }
}
