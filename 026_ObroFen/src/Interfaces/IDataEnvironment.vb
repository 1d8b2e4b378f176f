Imports ObroFen.Common
Imports ObroFen.Data.Indices

Namespace Interfaces
  ''' <summary>
  ''' Gives access to the shared index container of a data environment.
  ''' </summary>
  Public Interface IDataEnvironment
    ReadOnly Property IndexContainer As IndexContainer

  End Interface

End Namespace
