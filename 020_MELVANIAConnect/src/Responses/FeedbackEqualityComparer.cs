/*
 * Two feedback entries are equal when their message types match and their messages match
 * ordinally, with case counted. Two nulls are equal, and one null is not.
 */
using System;
using System.Collections.Generic;
using MELVANIA.Data;

namespace MELVANIA.Connect.Responses
{
    public class FeedbackEqualityComparer : IEqualityComparer<IFeedback>
    {
        public bool Equals(IFeedback x, IFeedback y)
        {
            if (x is null && y is null)
                return true;
            if (x is null || y is null)
                return false;

            return x.MessageType == y.MessageType && string.Equals(x.Message, y.Message, StringComparison.Ordinal);
        }

        public int GetHashCode( IFeedback obj )
        {
            // Combining the two hashes with AND keeps equal entries hashing alike. A null obj or a
            // null Message throws here.
            return obj.MessageType.GetHashCode() & obj.Message.GetHashCode();
        }
    }
}
