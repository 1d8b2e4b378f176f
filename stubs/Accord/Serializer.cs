// Stand-in for Accord.NET: Accord.IO.Serializer, binary save/load of models (the real library is not served).
using System.IO;
using System.Runtime.Serialization.Formatters.Binary;

namespace Accord.IO
{
    public static class Serializer
    {
        public static void Save<T>(T obj, Stream stream)
        {
            new BinaryFormatter().Serialize(stream, obj);
            stream.Flush();
        }

        public static void Save<T>(T obj, string path)
        {
            using (var stream = new FileStream(path, FileMode.Create, FileAccess.Write))
                Save(obj, stream);
        }

        public static T Load<T>(Stream stream)
        {
            return (T)new BinaryFormatter().Deserialize(stream);
        }
    }
}
