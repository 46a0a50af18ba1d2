using Ksef.Invoices.Services.Downloader;
using Ksef.Invoices.Services.KsefServices;
using Ksef.Invoices.Services.KsefServices.KsefSessions;
using Ksef.Invoices.Services.Options;
using Ksef.Invoices.Services.Services.KsefAuth;
using Ksef.Invoices.Services.Services.KsefInvoices;
using Microsoft.Extensions.DependencyInjection;
using Microsoft.Extensions.Options;
using Refit;
using System;
using System.Net.Http;

namespace Ksef.Invoices.Services
{
    public static class KsefServiceCollectionExtensions
    {
        private const string AuthClient = "KsefAuth";
        private const string InvoicesClient = "KsefInvoices";

        /// <summary>
        /// Registers the downloader, the shared session store and the KSeF clients. Options may be
        /// configured here or passed per download; the clients resolve without them.
        /// </summary>
        public static IServiceCollection AddKsefInvoicesServices(this IServiceCollection services)
        {
            services.AddOptions<KsefOptions>();
            services.AddSingleton<ISessionStore, InMemorySessionStore>();
            services.AddTransient<KsefAuthHeaderHandler>();
            // The login client has no auth handler, or logging in would need a session first.
            services.AddHttpClient(AuthClient, SetBaseAddress);
            services.AddHttpClient(InvoicesClient, SetBaseAddress).AddHttpMessageHandler<KsefAuthHeaderHandler>();
            services.AddTransient(sp => RestService.For<IKsefAuthService>(sp.GetRequiredService<IHttpClientFactory>().CreateClient(AuthClient)));
            services.AddTransient(sp => RestService.For<IKsefInvoicesService>(sp.GetRequiredService<IHttpClientFactory>().CreateClient(InvoicesClient)));
            services.AddTransient<IKsefInvoicesDownloader, KsefInvoicesDownloader>();
            return services;
        }

        private static void SetBaseAddress(IServiceProvider services, HttpClient client)
        {
            var url = services.GetRequiredService<IOptions<KsefOptions>>().Value.BaseApiUrl;
            if (!string.IsNullOrEmpty(url))
                client.BaseAddress = new Uri(url);
        }
    }
}
