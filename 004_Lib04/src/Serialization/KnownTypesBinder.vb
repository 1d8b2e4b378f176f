Imports System.Data
Imports System.Runtime.Serialization
Namespace Serialization
  ''' <summary>
  ''' Restricts the types that a BinaryFormatter reads to those the matching Serialize side writes: the given
  ''' types with their subtypes, DataSets with the System.Data types and the mscorlib helper types that a DataSet
  ''' writes (the remoting version, and in binary format its property bags, row-state bits, column types and
  ''' column values), and the comparer of a Dictionary(Of String, ...). Any other type throws SerializationException.
  ''' </summary>
  Friend NotInheritable Class KnownTypesBinder
    Inherits SerializationBinder

    Private Shared ReadOnly HelperTypes() As Type = {GetType(Version), GetType(ArrayList), GetType(Hashtable), GetType(BitArray), GetType(Guid), GetType(DateTimeOffset), Type.GetType("System.UnitySerializationHolder"), EqualityComparer(Of String).Default.GetType()}

    Private ReadOnly _knownTypes() As Type

    Public Sub New(ParamArray knownTypes() As Type)
      _knownTypes = knownTypes
    End Sub

    Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
      Dim t As Type = Type.GetType(typeName & ", " & assemblyName, False)
      If t IsNot Nothing AndAlso
         (GetType(DataSet).IsAssignableFrom(t) OrElse
          t.Assembly Is GetType(DataSet).Assembly OrElse
          Array.IndexOf(HelperTypes, t) >= 0 OrElse
          Array.Exists(_knownTypes, Function(known) known.IsAssignableFrom(t))) Then
        Return t
      End If
      Throw New SerializationException("Unexpected type in serialized data: " & typeName)
    End Function
  End Class
End Namespace
