/*
 * Keeps connectors in a collection that disposes its items, plus an optional main connector. When
 * the collection disposes items, it skips the main connector and only forgets it, leaving its
 * disposal to the caller.
 */
using MELVANIA.Collections;
using MELVANIA.Collections.ICollectionExtensions;
using MELVANIA.Core.Collections;
using System.Collections.Generic;

namespace MELVANIA.Connect
{
    public class ConnectorCollection : DisposableCollection<IConnector>, IConnectorCollection
    {
        public IConnector MainConnector { get; set; }

        public ConnectorCollection() { }

        public ConnectorCollection(IConnector mainConnector)
        {
            MainConnector = mainConnector;
            Add(mainConnector);
        }

        public ConnectorCollection(IList<IConnector> list) : base(list)
        {
        }

        public ConnectorCollection(IList<IConnector> list, IConnector mainConnector) : base(list)
        {
            MainConnector = mainConnector;
            // Adds through the collection extension with a ConnectorEqualityComparer, which
            // compares connectors by their connection data rather than by reference.
            this.Add(mainConnector, new ConnectorEqualityComparer());
        }

        protected override void DisposeItem(IConnector connector)
        {
            // Reference identity is used here, not the data comparer, so only the exact main
            // instance is skipped. Another connector with equal connection data is still disposed.
            if (ReferenceEquals(connector, MainConnector))
            {
                MainConnector = null;
                return; // The client must dispose the main connector.
            }

            base.DisposeItem(connector);
        }

        protected override void ClearItems()
        {
            // The main reference is reset after the base clear, so MainConnector cannot point at a
            // connector that is no longer held.
            base.ClearItems();
            MainConnector = null;
        }
    }
}
