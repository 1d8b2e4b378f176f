' Exposes three per-user stationery settings (first-page stationery, other-page stationery and
' whether stationery is applied in the background) stored as named variables over a ThinClient
' connection. Setters and the Delete methods pass the variable name straight to the base class,
' while getters return private fields that only ReadVariables fills. A value written through a
' setter is therefore seen by a getter only after ReadVariables runs again. CreateDictionary
' builds the same name/value pairs for callers that submit several settings together.
Option Strict On
Option Infer Off

Imports MELVANIA.Connect.Core
Imports MELVANIA.Core
Imports MELVANIA.Documents.Stationeries
Imports Lib02.Communication

Namespace UserVariables
    Public Class StationeryVariables
        Inherits UserVariablesBase
        Implements IStationeryVariables

        Private _firstStationeryPath As String
        Private _otherStationeryPath As Object
        Private _isBackground As Boolean

        Public Sub New(ByVal connection As ThinClient)
            MyBase.New(connection)
        End Sub

        Public Property FirstStationery() As String Implements IStationeryVariables.FirstStationery
            Get
                Return _firstStationeryPath
            End Get
            Set(ByVal value As String)
                ' The field is not assigned here, so FirstStationery keeps returning the old path
                ' until the variables are read again.
                Update("StationeryFirst", value)
            End Set
        End Property

        Public Property OtherStationery() As String Implements IStationeryVariables.OtherStationery
            Get
                Return CStr(_otherStationeryPath)
            End Get
            Set(ByVal value As String)
                Update("StationeryOther", value)
            End Set
        End Property

        Public Property IsBackground() As Boolean Implements IStationeryVariables.IsBackground
            Get
                Return _isBackground
            End Get
            Set(ByVal value As Boolean)
                ' Convert.ToString writes "True" or "False", the same text CStr produces in
                ' CreateDictionary, so both paths store one format.
                Update("ConvertIsStationeryInBackground", Convert.ToString(value))
            End Set
        End Property

        Protected Overrides Sub ReadVariables()
            _firstStationeryPath = GetValue("StationeryFirst")
            _otherStationeryPath = GetValue("StationeryOther")

            Dim value As String = Nothing
            ' OrElse skips parsing when the variable is absent, so value is never parsed while
            ' still Nothing; a missing value and unparsable text both fall back to
            ' Stationery.DefaultIsBackground.
            If (Not TryGetValue("ConvertIsStationeryInBackground", value) OrElse Not value.TryParseToBoolean(_isBackground)) _
                Then
                _isBackground = Stationery.DefaultIsBackground
            End If
        End Sub

        ''' <summary>
        ''' Shared by both CreateDictionary overloads so the two keys are spelled exactly as Update
        ''' and Delete use them.
        ''' </summary>
        Private Function CreateDictionaryCore(ByVal stationeryFirst As String, ByVal stationeryOther As String) As _
            IDictionary(Of String, String)
            Return New Dictionary(Of String, String) From {
                {"StationeryFirst", stationeryFirst},
                {"StationeryOther", stationeryOther}
            }
        End Function

        Public Function CreateDictionary(ByVal stationeryFirst As String, ByVal stationeryOther As String) As _
            IReadOnlyDictionary(Of String, String) Implements IStationeryVariables.CreateDictionary
            ' The wrapped dictionary is referenced nowhere else, so the caller cannot change the
            ' result.
            Return New ObjectModel.ReadOnlyDictionary(Of String, String)(CreateDictionaryCore(stationeryFirst,
                stationeryOther))
        End Function

        Public Function CreateDictionary(ByVal stationeryFirst As String, ByVal stationeryOther As String,
                                         ByVal isBackground As Boolean) As _
            IReadOnlyDictionary(Of String, String) Implements IStationeryVariables.CreateDictionary
            Dim dictionary As IDictionary(Of String, String) = CreateDictionaryCore(stationeryFirst, stationeryOther)
            ' For isBackground = False this adds "ConvertIsStationeryInBackground" -> "False"; Add
            ' cannot hit a duplicate because the core dictionary holds only the other two keys.
            dictionary.Add("ConvertIsStationeryInBackground", CStr(isBackground))
            Return New ObjectModel.ReadOnlyDictionary(Of String, String)(dictionary)
        End Function

        Public Sub DeleteFirstStationery() Implements IStationeryVariables.DeleteFirstStationery
            Delete("StationeryFirst")
        End Sub

        Public Sub DeleteOtherStationery() Implements IStationeryVariables.DeleteOtherStationery
            Delete("StationeryOther")
        End Sub

        Public Sub DeleteIsBackground() Implements IStationeryVariables.DeleteIsBackground
            Delete("ConvertIsStationeryInBackground")
        End Sub

        Public Sub Reset() Implements IStationeryVariables.Reset
            Dim variableNames As New List(Of String) From {
                "StationeryFirst",
                "StationeryOther",
                "ConvertIsStationeryInBackground"
            }
            ' Removes all three variables in one Delete call taking the list, instead of the three
            ' single-name methods above.
            Delete(variableNames)
        End Sub
    End Class
End Namespace
