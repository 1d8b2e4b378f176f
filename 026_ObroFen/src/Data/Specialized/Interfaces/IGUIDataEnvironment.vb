' Declares no members of its own; everything it requires comes from IDataEnvironment.
Imports System.Windows.Threading
Imports ObroFen.Common
Imports ObroFen.Interfaces

Namespace Data.Specialized.Interfaces
  Public Interface IGUIDataEnvironment
    Inherits IDataEnvironment
    ' Dispatcher: declared by IDataEnvironment.


  End Interface

End Namespace
