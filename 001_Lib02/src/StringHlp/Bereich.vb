Namespace Global.StringHlp

  ''' <summary>
  ''' A "Bereich" string: a list of entries, each an id of fixed length followed by its value, the
  ''' entries separated by ";" (e.g. with id length 3: "001C:\Docs;002\\server\share"). A value may
  ''' hold several parts separated by "," (Item(id, index)).
  ''' </summary>
  Public Class Bereich

    Public Const DefaultSeparator As String = ";"
    Private Const PartSeparator As Char = ","c

    Private ReadOnly _idLength As Integer
    Private ReadOnly _ids As New List(Of String)
    Private ReadOnly _values As New List(Of String)

    Public Sub New(idLength As Integer)
      _idLength = idLength
    End Sub

    Public Sub New(idLength As Integer, berString As String)
      Me.New(idLength)
      Me.BerString(Nothing) = berString
    End Sub

    ''' <summary>
    ''' The whole string; separator Nothing means ";".
    ''' </summary>
    Public Property BerString(separator As String) As String
      Get
        Dim sep = If(separator, DefaultSeparator)
        Return String.Join(sep, _ids.Select(Function(id, index) id & _values(index)))
      End Get
      Set(value As String)
        _ids.Clear()
        _values.Clear()
        If String.IsNullOrEmpty(value) Then Return
        For Each entry In value.Split(New String() {If(separator, DefaultSeparator)}, StringSplitOptions.RemoveEmptyEntries)
          If entry.Length >= _idLength Then
            _ids.Add(entry.Substring(0, _idLength))
            _values.Add(entry.Substring(_idLength))
          End If
        Next
      End Set
    End Property

    Public ReadOnly Property Count As Integer
      Get
        Return _ids.Count
      End Get
    End Property

    Public ReadOnly Property ItemIds As List(Of String)
      Get
        Return _ids
      End Get
    End Property

    Public ReadOnly Property ItemId(index As Integer) As String
      Get
        Return _ids(index)
      End Get
    End Property

    ''' <summary>The value of the entry at index (Nothing where there is none).</summary>
    Public ReadOnly Property Item(index As Integer) As String
      Get
        Return If(index >= 0 AndAlso index < _values.Count, _values(index), Nothing)
      End Get
    End Property

    ''' <summary>Part partIndex of the value of the entry with the id (Nothing where there is none).</summary>
    Public ReadOnly Property Item(id As String, partIndex As Integer) As String
      Get
        Dim index = _ids.IndexOf(id)
        If index < 0 Then Return Nothing
        Dim parts = _values(index).Split(PartSeparator)
        Return If(partIndex < parts.Length, parts(partIndex), Nothing)
      End Get
    End Property

  End Class

End Namespace
