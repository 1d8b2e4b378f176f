Namespace Data.Specialized.Interfaces
  ''' <summary>
  ''' The environment a document's tables live in (see ObroFen.Interfaces.IDataEnvironment),
  ''' as documents, their metadata environments and their main tables give it.
  ''' </summary>
  Public Interface IDataEnvironment
    Inherits Global.ObroFen.Interfaces.IDataEnvironment
  End Interface
End Namespace
