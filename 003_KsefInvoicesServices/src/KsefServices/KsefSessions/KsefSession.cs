using CSharpFunctionalExtensions;
using System.Collections.Concurrent;

namespace Ksef.Invoices.Services.KsefServices.KsefSessions
{
    /// <summary>
    /// An open interactive session: its store key (see KsefOptions.ToSessionStoreKey), the session
    /// token and when it was opened, in Unix milliseconds.
    /// </summary>
    internal sealed record KsefSession(string Key, string Token, long CreatedAt);

    internal interface ISessionStore
    {
        Result<KsefSession> GetStoredSession(string key);

        void StoreSession(KsefSession session);

        void DeleteSession(KsefSession session);
    }

    /// <summary>
    /// Keeps sessions in memory for the life of the process; shared by all callers, so it is
    /// thread-safe.
    /// </summary>
    internal sealed class InMemorySessionStore : ISessionStore
    {
        private readonly ConcurrentDictionary<string, KsefSession> _sessions = new ConcurrentDictionary<string, KsefSession>();

        public Result<KsefSession> GetStoredSession(string key)
        {
            return _sessions.TryGetValue(key, out var session)
                ? Result.Success(session)
                : Result.Failure<KsefSession>("No stored KSeF session");
        }

        public void StoreSession(KsefSession session) => _sessions[session.Key] = session;

        public void DeleteSession(KsefSession session) => _sessions.TryRemove(session.Key, out _);
    }
}
