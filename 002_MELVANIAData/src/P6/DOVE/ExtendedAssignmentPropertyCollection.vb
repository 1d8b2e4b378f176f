' Holds assignment-level values in the keyed store inherited from ExtendedPropertyCollection, each
' property reading and writing the entry named after itself. Setters for ExtendedDescription and
' MiningResult go through private helpers that hand the base a callback raising PropertyChanged.
' UpdateCancellationTokenSource is stored without such a callback and is created lazily on first
' read. Reset clears the two described properties, and ResetValue cancels the stored token source
' when it runs for that key.
Option Infer Off
Option Strict On

Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports MELVANIA.Core

Namespace P6.DOVE
Public Class ExtendedAssignmentPropertyCollection
    Inherits ExtendedPropertyCollection
    Implements IExtendedAssignmentPropertyCollection

#Region "Functionality - Property Changed Event"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    'Raise PropertyChanged
    Protected Sub OnPropertyChanged(<CallerMemberName> Optional propertyName As String = Nothing)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
#End Region

#Region "Constructor"
    Friend Sub New()

    End Sub
    Friend Sub New(ByVal dictionary As ExtendedAssignmentPropertyCollection)
        MyBase.New(dictionary)
    End Sub
#End Region

#Region "Functionality"
    ''' <inheritdoc cref="IExtendedAssignmentPropertyCollection.Reset" />
    Public Overrides Sub Reset() Implements IExtendedAssignmentPropertyCollection.Reset
        ' Passes both property names to the base Reset overload, then writes Nothing through each
        ' setter, so the clearing goes through the notifying helpers rather than straight into the
        ' store.
        Reset(New String() {NameOf(ExtendedDescription), NameOf(MiningResult)})
        ExtendedDescription = Nothing
        MiningResult = Nothing
    End Sub
    Protected Overrides Sub ResetValue(key As String, value As Object)
        MyBase.ResetValue(key, value)

        ' Keys are built with NameOf, so an ordinal, case-sensitive match is enough here; for any
        ' other key only the base reset runs.
        If String.Equals(key, NameOf(ExtendedAssignmentPropertyCollection.UpdateCancellationTokenSource), StringComparison.Ordinal) Then
            'Notify Trigger to Stop possible background worker
            MELVANIA.Threading.CancellationTokenSource.TryCancel(UpdateCancellationTokenSource, False)
        End If
    End Sub
    ''' <summary>
    ''' Called from a setter, CallerMemberName makes propertyName the property's own name, for
    ''' example ExtendedDescription, so the stored key and the PropertyChanged name match. Both
    ''' factories ignore their arguments and return the new value, and OrdinalIgnoreCase.Equals is
    ''' supplied for the base to compare string values.
    ''' </summary>
    Private Sub AddOrUpdateStringValue(value As String, <CallerMemberName> Optional propertyName As String = Nothing)
        AddOrUpdateCore(propertyName, Function(k) value, Function(k, v) value, Sub(k, v) OnPropertyChanged(propertyName), AddressOf StringComparer.OrdinalIgnoreCase.Equals)
    End Sub
    ''' <summary>
    ''' Same as AddOrUpdateStringValue, but passes no comparison argument.
    ''' </summary>
    Private Sub AddOrUpdateGenericValue(Of T)(value As T, <CallerMemberName> Optional propertyName As String = Nothing)
        AddOrUpdateCore(propertyName, Function(k) value, Function(k, v) value, Sub(k, v) OnPropertyChanged(propertyName))
    End Sub
#End Region

#Region "Properties"

    ''' <inheritdoc cref="IExtendedAssignmentPropertyCollection.ExtendedDescription" />
    Public Property ExtendedDescription As String Implements IExtendedAssignmentPropertyCollection.ExtendedDescription
        Get
            Return TryGetValueOrDefault(Of String)(NameOf(ExtendedAssignmentPropertyCollection.ExtendedDescription), String.Empty)
        End Get
        Set(value As String)
            AddOrUpdateStringValue(value)
        End Set
    End Property
    ''' <inheritdoc cref="IExtendedAssignmentPropertyCollection.UpdateCancellationTokenSource" />
    Public Property UpdateCancellationTokenSource As System.Threading.CancellationTokenSource Implements IExtendedAssignmentPropertyCollection.UpdateCancellationTokenSource
        Get
            ' GetOrAdd creates and stores a new CancellationTokenSource on the first read, so a
            ' fresh collection returns a live source rather than Nothing.
            Return CType(GetOrAdd(NameOf(ExtendedAssignmentPropertyCollection.UpdateCancellationTokenSource), Function() New System.Threading.CancellationTokenSource()), System.Threading.CancellationTokenSource)
        End Get
        Set(value As System.Threading.CancellationTokenSource)
            AddOrUpdate(NameOf(ExtendedAssignmentPropertyCollection.UpdateCancellationTokenSource), value)
        End Set
    End Property
    Public Property MiningResult As Mining.IMiningResult Implements IExtendedAssignmentPropertyCollection.MiningResult
        Get
            Return TryGetValueOrDefault(Of Mining.IMiningResult)(NameOf(ExtendedAssignmentPropertyCollection.MiningResult), Nothing)
        End Get
        Set(value As Mining.IMiningResult)
            AddOrUpdateGenericValue(value)
        End Set
    End Property

#End Region

End Class
End Namespace
