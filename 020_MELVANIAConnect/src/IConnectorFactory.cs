namespace MELVANIA.Connect
{
    public interface IConnectorFactory
    {
        IConnector Create();
    }
}
