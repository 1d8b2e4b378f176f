namespace MELVANIA.Connect
{
    /// <summary>Whether connection data is valid, and the data to use.</summary>
    public interface IConnectionDataResult
    {
        bool IsValid { get; }
        IConnectionData ConnectionData { get; }
    }
}
