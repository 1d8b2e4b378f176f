Namespace Data.Specialized.Interfaces
  ''' <summary>
  ''' The environment a document's tables live in (see ObroFen.Interfaces.IDataEnvironment),
  ''' as documents, their metadata environments and their main tables give it.
  ''' </summary>
  Public Interface IDataEnvironment
    Inherits Global.ObroFen.Interfaces.IDataEnvironment
    ''' <summary>The Dispatcher of the environment's UI thread; Nothing where there is no UI.</summary>
    ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher
    ReadOnly Property IsGUICompatible As Boolean
    Function CreateMetadataEnvironment() As IDataEnvironment
  End Interface
End Namespace
