/*
 * Compares connectors by their connection data through an exchangeable comparer. By default that
 * comparer is IConnectionDataEqualityComparer.
 */
using MELVANIA.Collections;
using System.Collections.Generic;

namespace MELVANIA.Connect
{
    public class ConnectorEqualityComparer : EqualityComparerBase<IConnector>
    {
        public ConnectorEqualityComparer() : this(new IConnectionDataEqualityComparer()) { }

        public ConnectorEqualityComparer(IEqualityComparer<IConnectionData> connectionDataComparer)
        {
            ConnectionDataComparer = connectionDataComparer;
        }

        public IEqualityComparer<IConnectionData> ConnectionDataComparer { get; }

        protected override bool CompareEquality(IConnector x, IConnector y)
        {
            if (ConnectionDataComparer == null)
            {
                // When no data comparer is set, no two connectors count as equal.
                return false;
            }

            return ConnectionDataComparer.Equals(x.ConnectionData, y.ConnectionData);
        }

        public override int GetHashCode(IConnector connector)
        {
            // Starts from this comparer's own parameterless GetHashCode. It then XORs in the data
            // hash only when the connector and its connection data are both non-null. A null
            // connector therefore gets the base value alone.
            int hashCode = GetHashCode();

            IConnectionData connectionData = connector?.ConnectionData;
            if (connectionData != null)
                hashCode ^= ConnectionDataComparer.GetHashCode(connectionData);

            return hashCode;
        }
    }
}
