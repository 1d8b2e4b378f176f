namespace MELVANIA.Connect
{
    /// <summary>Holds connection data that settings can be applied to.</summary>
    public interface IConnectionDataProvider
    {
        IConnectionData ConnectionData { get; set; }
    }
}
