/*
 * An exception type derived from InvalidOperationException and marked obsolete. Only a derived
 * class can create it, because its only constructor is protected.
 */
using System;

namespace MELVANIA.Connect
{
    [Obsolete("jdo 22.03.2021 Use InvalidConnectionDataException instead!")]
    public class ConnectionDataArgumentNullException : InvalidOperationException
    {
        protected ConnectionDataArgumentNullException(string message) : base(message)
        {
        }
    }
}
