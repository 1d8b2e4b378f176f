' Resolves a context string to the document Type to create, with separate client and server
' variants. GetType checks a per-side cache under one shared lock; on a miss FindType returns a
' list type for two fixed contexts, or else scans this assembly for a ModelDocument type whose
' document attribute claims the context, with UniversalDocument as the fallback. Each resolved
' context is cached, so the scan runs at most once per context per side.
Imports System.Reflection
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Specialized

Namespace Runtime
Public Class ModelDocumentTypeProvider

#Region " private "

  ''' <summary>
  ''' Client-side cache from context to resolved type; the server twin follows, and both are guarded
  ''' by _syncObject.
  ''' </summary>
  Private Shared ReadOnly _modelDocumentTypes As New Dictionary(Of String, Type)
  Private Shared ReadOnly _modelDocumentTypesServer As New Dictionary(Of String, Type)

  Private Shared ReadOnly _syncObject As New Object

#End Region ' private

#Region " public "

#Region " static "
  Public Shared Function [GetType](ByVal context As String, Optional ByVal forServer As Boolean = False) As Type

    Dim documentTypes = If(forServer, _modelDocumentTypesServer, _modelDocumentTypes)
    Dim documentType As Type = Nothing

    ' Lookup, scan and insert share one lock, so two threads missing on the same context cannot
    ' both Add it, which Dictionary.Add would reject.
    SyncLock _syncObject
      If Not documentTypes.TryGetValue(context, documentType) Then
        documentType = FindType(context, forServer)
        ' polymorph types
        If documentType Is Nothing Then
          ' Contexts no attribute claims get the universal type, e.g. an unclaimed "XY.Z" with
          ' forServer resolves to Server.UniversalDocument and is then cached.
          documentType = If(forServer, GetType(ObroFen.Data.Specialized.Server.UniversalDocument), GetType(ObroFen.Data.Specialized.UniversalDocument))
        End If
        If Not documentType Is Nothing Then
          documentTypes.Add(context, documentType)
        End If
      End If
    End SyncLock

    Return documentType
  End Function
#End Region

#Region " private "
  Private Shared Function FindType(ByVal context As String, ByVal forServer As Boolean) As Type
    Select Case context
      ' These two contexts skip the attribute scan.
      Case "GS.INFI", "PS.LIST"
        Return If(forServer, GetType(BaseTypes.Runtime.ListDocument), GetType(ListDocument))
      Case Else
        Dim documentAttributeType As Type = If(forServer, GetType(ObroFen.ComponentModel.Server.ModelDocumentAttribute), GetType(ObroFen.ComponentModel.ModelDocumentAttribute))
        For Each inputType In LoadableTypes()
          If GetType(ObroFen.Data.Specialized.ModelDocument).IsAssignableFrom(inputType) Then
            Dim attributes() As Object = inputType.GetCustomAttributes(documentAttributeType, False)
            For Each attrib As ObroFen.ComponentModel.BaseModelDocumentAttribute In attributes
              ' The first type in assembly order whose attribute claims the context wins.
              If attrib.ContainsContext(context) Then
                Return inputType
              End If
            Next
          End If
        Next
        Return Nothing
    End Select
  End Function

  ''' <summary>
  ''' The assembly's types that load; where some cannot (a field of a WPF type where there is no
  ''' WPF, as on Mono), the others.
  ''' </summary>
  Private Shared Function LoadableTypes() As IEnumerable(Of Type)
    Try
      Return System.Reflection.Assembly.GetExecutingAssembly.GetTypes.Where(AddressOf Loads)
    Catch ex As System.Reflection.ReflectionTypeLoadException
      ' Types holds Nothing for each type that failed to load.
      Return ex.Types.Where(Function(t) t IsNot Nothing)
    End Try
  End Function

  ''' <summary>Mono hands such types out from GetTypes and fails only when one is first set up.</summary>
  Private Shared Function Loads(ByVal t As Type) As Boolean
    Try
      ' The result is discarded; the call only makes a type that cannot load throw here.
      GetType(ObroFen.Data.Specialized.ModelDocument).IsAssignableFrom(t)
      Return True
    Catch ex As TypeLoadException
      Return False
    End Try
  End Function
#End Region

#End Region ' public
End Class
End Namespace
