namespace MELVANIA.Connect
{
    /// <summary>Asked by a connector for valid connection data when its data failed validation.</summary>
    public interface IConnectionDataErrorHandler
    {
        IConnectionDataResult Error(IConnectionData connectionData, InvalidConnectionDataException exception);
    }
}
