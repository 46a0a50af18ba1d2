/*
 * Runs a Refit API call with retries and turns its outcome into a Result carrying either the
 * content or a KSeF error. A failed HTTP response is parsed as a KSeF exception body, with a
 * synthetic error as fallback. The call is then retried after the Retry-After delay, or after one
 * second when there is none.
 */
using CSharpFunctionalExtensions;
using Refit;
using System;
using System.Text.Json;
using System.Threading;
using System.Threading.Tasks;

namespace Ksef.Invoices.Services.KsefServices
{
    internal static class KsefResponse
    {
        public static async Task<Result<T, KsefException>> From<T>(
            Func<Task<ApiResponse<T>>> jsonGetter,
            int retryCount = 3,
            Action<(KsefException, int)>? onFailure = null,
            CancellationToken cancellationToken = default)
        {
            while (true)
            {
                // Cancellation before an attempt yields a failure result instead of an exception.
                if (cancellationToken.IsCancellationRequested)
                {
                    return ToKsefException<T>(new OperationCanceledException("Operation canceled"));
                }

                try
                {
                    var response = await jsonGetter().ConfigureAwait(continueOnCapturedContext: false);
                    await response.EnsureSuccessStatusCodeAsync().ConfigureAwait(continueOnCapturedContext: false);

                    return Result.Success<T, KsefException>(response.Content);
                }
                catch (ApiException ex)
                {
                    Result<T, KsefException> errorResult;
                    try
                    {
                        // If the body is absent or is not a KSeF exception envelope,
                        // deserialisation throws or yields null, and the catch builds a generic
                        // error from the ApiException message.
                        errorResult = Result.Failure<T, KsefException>(JsonSerializer.Deserialize<KsefExceptionRoot>(ex.Content!)!.Exception);
                    }
                    catch
                    {
                        errorResult = ToKsefException<T>(ex);
                    }

                    // onFailure gets the count still left before it is decremented, so with the
                    // default 3 it sees 3, 2, 1 and 0.
                    onFailure?.Invoke((errorResult.Error, retryCount));

                    // Post-decrement means retryCount 3 allows four attempts in total, and 0
                    // allows a single attempt.
                    if (retryCount-- <= 0)
                    {
                        return errorResult;
                    }

					// Cancellation during this wait throws instead of returning a failure result.
					await Task.Delay(ex.Headers.RetryAfter?.Delta ?? (TimeSpan.FromSeconds(1)), cancellationToken);
                }
            }
        }

        /// <summary>
        /// Builds a placeholder KsefException with code -1 and the exception message, so failures
        /// that are not from the API share the same error type.
        /// </summary>
        private static Result<T, KsefException> ToKsefException<T>(Exception exception)
        {
            return Result.Failure<T, KsefException>(new KsefException
            {
                ExceptionDetailList = new[] {
                    new KsefExceptiondetail
                    {
                        ExceptionCode = -1,
                        ExceptionDescription = exception.Message
                    }
                },
                ServiceCode = "-1",
                ServiceCtx = "None",
                ServiceName = "None",
                Timestamp = DateTime.UtcNow
            });
        }
    }
}
