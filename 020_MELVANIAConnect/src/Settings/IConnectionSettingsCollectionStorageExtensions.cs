/*
 * Loads the stored collection of connection settings, merges one connection settings object into
 * it, and saves the collection only when something changed. An empty store takes the settings as
 * its first entry and makes them the default. Otherwise, the entry found through the settings'
 * relation is updated.
 */
namespace MELVANIA.Connect.Settings
{
    public static class IConnectionSettingsCollectionStorageExtensions
    {
        public static bool UpdateAndSaveConnectionSettings( this IConnectionSettingsCollectionStorage connectionSettingsCollectionStorage, IConnectionSettings connectionSettings )
        {
            // A null settings object changes nothing, and nothing is saved.
            if (connectionSettings is null)
                return false;

            bool changedSomething;
            var previous = connectionSettingsCollectionStorage.Load();
            if (previous.Count == 0)
            {
                previous.Add( connectionSettings );
                previous.DefaultSettingsRelation = connectionSettings.ToConnectionSettingsRelation();
                changedSomething = true;
            }
            else
            {
                var relation = connectionSettings.ToConnectionSettingsRelation();
                // Whether Save runs depends only on what UpdateSettings reports.
                changedSomething = previous.GetConnectionSettings( relation ).UpdateSettings( connectionSettings );
            }

            if( changedSomething )
                connectionSettingsCollectionStorage.Save( previous );
            // true means the collection was written back to storage.
            return changedSomething;
        }
    }
}
