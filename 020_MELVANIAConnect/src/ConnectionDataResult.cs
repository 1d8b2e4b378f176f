/*
 * Pairs a validity flag with connection data, and both are fixed once constructed.
 */
namespace MELVANIA.Connect
{
    public class ConnectionDataResult : IConnectionDataResult
    {
        /// <summary>
        /// The parameterless form yields an invalid result whose connection data is null.
        /// </summary>
        public ConnectionDataResult()
        {
            IsValid = false;
        }

        public ConnectionDataResult(bool isValid, IConnectionData connectionData)
        {
            IsValid = isValid;
            ConnectionData = connectionData;
        }

        public bool IsValid { get; }
        public IConnectionData ConnectionData { get; }
    }
}
