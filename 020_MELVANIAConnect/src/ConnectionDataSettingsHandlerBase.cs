/*
 * Finds the connection settings that belong to a wrapped object and passes them to derived classes
 * to read from or write to. Public Read and Write both choose a relation: the wrapped object's own
 * relation, or the collection's default when it has none. They look up the settings for that
 * relation and, if none are found, log an error and stop. Otherwise they call the protected
 * overload with the non-null settings. Those overloads do nothing unless a derived class overrides
 * them.
 */
using MELVANIA.Connect.Settings;
using MELVANIA.Diagnostics.Logging;

namespace MELVANIA.Connect
{
    public abstract class ConnectionDataSettingsHandlerBase<T> : IConnectionDataSettingsHandler
        where T : class, IConnectionSettingsRelationProvider
    {
        public T ConnectionData { get; }

        public ConnectionDataSettingsHandlerBase(T connectionData)
        {
            ConnectionData = connectionData;
        }

        protected virtual IConnectionSettingsRelation GetConnectionSettingsRelation(IConnectionSettingsCollection connectionSettingsItems)
        {
            // The default relation is used when ConnectionData is null or its relation is null.
            // connectionSettingsItems itself must not be null, because it is dereferenced on both
            // paths.
            return ConnectionData?.ConnectionSettingsRelation ?? connectionSettingsItems.DefaultSettingsRelation;
        }

        public virtual void Read(IConnectionSettingsCollection connectionSettingsItems)
        {
            IConnectionSettingsRelation connectionSettingsRelation = GetConnectionSettingsRelation(connectionSettingsItems);
            IConnectionSettings connectionSettings = connectionSettingsItems.GetConnectionSettings(connectionSettingsRelation);
            if (connectionSettings == null)
            {
                LogRelationError();
                return;
            }

            Read(connectionSettings);
        }

        /// <summary>
        /// Hook for derived classes. The public Read calls it only with settings that are not null,
        /// so overrides need no null check.
        /// </summary>
        protected virtual void Read(IConnectionSettings connectionSettings) { }

        public virtual void Write(IConnectionSettingsCollection connectionSettingsItems)
        {
            IConnectionSettingsRelation connectionSettingsRelation = GetConnectionSettingsRelation(connectionSettingsItems);
            IConnectionSettings connectionSettings = connectionSettingsItems.GetConnectionSettings(connectionSettingsRelation);
            if (connectionSettings == null)
            {
                LogRelationError();
                return;
            }

            Write(connectionSettings);
        }

        /// <summary>
        /// Hook for derived classes, called under the same rule as the read hook.
        /// </summary>
        protected virtual void Write(IConnectionSettings connectionSettings) { }

        private void LogRelationError()
        {
            // Nothing is logged when Confirm returns null, because of the null-conditional call.
            Logger.GetOrCreateLogger()
                .Confirm(LogLevel.Error)?
                .Log($"Unable to find connection settings for the respective relation.");
        }
    }
}
