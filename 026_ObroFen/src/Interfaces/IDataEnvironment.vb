Imports ObroFen.Common
Imports ObroFen.Data.Indices

Namespace Interfaces
  ''' <summary>
  ''' Gives access to the shared index container of a data environment.
  ''' </summary>
  Public Interface IDataEnvironment
    ''' <summary>
    ''' Read-only, so implementers decide which container is shared and callers cannot swap in their
    ''' own.
    ''' </summary>
    ReadOnly Property IndexContainer As IndexContainer
    ''' <summary>
    ''' Wraps a System.Threading.ApartmentState value (STA, MTA or Unknown) in a ModelProperty
    ''' instead of exposing the enum directly.
    ''' </summary>
    ReadOnly Property ApartmentState As Global.ObroFen.Common.Generic.ModelProperty(Of System.Threading.ApartmentState)
    ReadOnly Property Document As Global.ObroFen.Data.Specialized.ModelDocument
    ''' <summary>
    ''' Tables and MetadataTables share one list type, built over a dictionary from String keys to
    ''' ModelTable.
    ''' </summary>
    ReadOnly Property Tables As Global.ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, Global.ObroFen.Data.ModelTable).PeerToPeerMappedList
    ''' <summary>
    ''' Held apart from Tables despite the same type, so metadata tables form a separate collection.
    ''' </summary>
    ReadOnly Property MetadataTables As Global.ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, Global.ObroFen.Data.ModelTable).PeerToPeerMappedList
    ReadOnly Property Relations As Global.ObroFen.Data.Collections.ModelRelationCollection
    ReadOnly Property ValueLists As Global.ObroFen.Collections.ValueLists

  End Interface

End Namespace
