' Keeps per-document state in the keyed store inherited from ExtendedPropertyCollection, where
' each property reads and writes the entry named after itself through NameOf. Getters fall back to
' a per-property default when no entry exists: InitialDescription reads String.Empty, Error reads
' Nothing, and the Booleans read either False or True. Five Boolean setters pass AddOrUpdate a
' callback that raises PropertyChanged with the property name. The other setters use the plain
' overload with no callback from this class. The constructor seeds IsCheckboxEnabled, whose
' default read would otherwise be False.
Option Infer Off
Option Strict On

Imports System.ComponentModel
Imports MELVANIA.Core

Namespace P6.DOVE
Public Class ExtendedDocumentPropertyCollection
    Inherits ExtendedPropertyCollection
    Implements IExtendedDocumentPropertyCollection

#Region "Functionality - Property Changed Event"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    'Raise PropertyChanged
    Protected Sub OnPropertyChanged(ByVal e As PropertyChangedEventArgs)
        RaiseEvent PropertyChanged(Me, e)
    End Sub
#End Region

#Region "Constructor"
    Friend Sub New()
        ' Goes through the notifying setter, but outside code cannot subscribe before the
        ' constructor returns, so the raised event reaches no caller. The effect is to store True
        ' over the getter's False default.
        IsCheckboxEnabled = True 'Default States that allow checkbox on document level
    End Sub
#End Region

#Region "Properties"

    ''' <inheritdoc cref="IExtendedDocumentPropertyCollection.InitialDescription" />
    Public Property InitialDescription As String Implements IExtendedDocumentPropertyCollection.InitialDescription
        Get
            ' A missing entry reads as String.Empty, not Nothing.
            Return TryGetValueOrDefault(Of String)(NameOf(ExtendedDocumentPropertyCollection.InitialDescription), String.Empty)
        End Get
        Set(value As String)
            AddOrUpdate(NameOf(ExtendedDocumentPropertyCollection.InitialDescription), value)
        End Set
    End Property
    ''' <inheritdoc cref="IExtendedDocumentPropertyCollection.Error" />
    Public Property [Error] As Exception Implements IExtendedDocumentPropertyCollection.Error
        Get
            Return TryGetValueOrDefault(Of Exception)(NameOf(ExtendedDocumentPropertyCollection.Error), Nothing)
        End Get
        Set(value As Exception)
            ' Stored through the plain overload without a change callback, so setting an error
            ' raises no PropertyChanged from this class.
            AddOrUpdate(NameOf(ExtendedDocumentPropertyCollection.Error), value)
        End Set
    End Property
    ''' <inheritdoc cref="IExtendedDocumentPropertyCollection.IsDeterminingCompleted" />
    Public Property IsDeterminingCompleted As Boolean Implements IExtendedDocumentPropertyCollection.IsDeterminingCompleted
        Get
            Return TryGetValueOrDefault(Of Boolean)(NameOf(ExtendedDocumentPropertyCollection.IsDeterminingCompleted), False)
        End Get
        Set(value As Boolean)
            ' Like Error, this property and IsDoveHashDetectionEnabled send no notification when
            ' set.
            AddOrUpdate(NameOf(ExtendedDocumentPropertyCollection.IsDeterminingCompleted), value)
        End Set
    End Property
    ''' <inheritdoc cref="IExtendedDocumentPropertyCollection.IsSynchronized" />
    Public Property IsSynchronized As Boolean Implements IExtendedDocumentPropertyCollection.IsSynchronized
        Get
            Return TryGetValueOrDefault(Of Boolean)(NameOf(ExtendedDocumentPropertyCollection.IsSynchronized), False)
        End Get
        Set(value As Boolean)
            ' Both factories ignore the key and old value and return the new value. The third
            ' lambda is the callback through which this class raises PropertyChanged for
            ' IsSynchronized.
            AddOrUpdate(NameOf(ExtendedDocumentPropertyCollection.IsSynchronized), Function(k) value, Function(k, v) value, Sub(k, v) OnPropertyChanged(New PropertyChangedEventArgs(NameOf(ExtendedDocumentPropertyCollection.IsSynchronized))))
        End Set
    End Property
    ''' <inheritdoc cref="IExtendedDocumentPropertyCollection.IsReadOnlyMode" />
    Public Property IsReadOnlyMode As Boolean Implements IExtendedDocumentPropertyCollection.IsReadOnlyMode
        Get
            Return TryGetValueOrDefault(Of Boolean)(NameOf(ExtendedDocumentPropertyCollection.IsReadOnlyMode), False)
        End Get
        Set(value As Boolean)
            AddOrUpdate(NameOf(ExtendedDocumentPropertyCollection.IsReadOnlyMode), Function(k) value, Function(k, v) value, Sub(k, v) OnPropertyChanged(New PropertyChangedEventArgs(NameOf(ExtendedDocumentPropertyCollection.IsReadOnlyMode))))
        End Set
    End Property
    ''' <inheritdoc cref="IExtendedDocumentPropertyCollection.IsDoveHashDetectionEnabled" />
    Public Property IsDoveHashDetectionEnabled As Boolean Implements IExtendedDocumentPropertyCollection.IsDoveHashDetectionEnabled
        Get
            ' Defaults to True when no entry exists, so hash detection is on unless it is
            ' explicitly set to False.
            Return TryGetValueOrDefault(Of Boolean)(NameOf(ExtendedDocumentPropertyCollection.IsDoveHashDetectionEnabled), True)
        End Get
        Set(value As Boolean)
            AddOrUpdate(NameOf(ExtendedDocumentPropertyCollection.IsDoveHashDetectionEnabled), value)
        End Set
    End Property
    ''' <inheritdoc cref="IExtendedDocumentPropertyCollection.IsCheckboxEnabled" />
    Public Property IsCheckboxEnabled As Boolean Implements IExtendedDocumentPropertyCollection.IsCheckboxEnabled
        Get
            ' Reads False when absent, which is why the constructor stores True for new instances.
            Return TryGetValueOrDefault(Of Boolean)(NameOf(ExtendedDocumentPropertyCollection.IsCheckboxEnabled), False)
        End Get
        Set(value As Boolean)
            AddOrUpdate(NameOf(ExtendedDocumentPropertyCollection.IsCheckboxEnabled), Function(k) value, Function(k, v) value, Sub(k, v) OnPropertyChanged(New PropertyChangedEventArgs(NameOf(ExtendedDocumentPropertyCollection.IsCheckboxEnabled))))
        End Set
    End Property
    ''' <inheritdoc cref="IExtendedDocumentPropertyCollection.IsMarkedForImport" />
    Public Property IsMarkedForImport As Boolean Implements IExtendedDocumentPropertyCollection.IsMarkedForImport
        Get
            ' Defaults to True, so a document counts as marked for import until it is set
            ' otherwise.
            Return TryGetValueOrDefault(Of Boolean)(NameOf(ExtendedDocumentPropertyCollection.IsMarkedForImport), True)
        End Get
        Set(value As Boolean)
            AddOrUpdate(NameOf(ExtendedDocumentPropertyCollection.IsMarkedForImport), Function(k) value, Function(k, v) value, Sub(k, v) OnPropertyChanged(New PropertyChangedEventArgs(NameOf(ExtendedDocumentPropertyCollection.IsMarkedForImport))))
        End Set
    End Property
    ''' <inheritdoc cref="IExtendedDocumentPropertyCollection.IsVisibleInTreeList" />
    Public Property IsVisibleInTreeList As Boolean Implements IExtendedDocumentPropertyCollection.IsVisibleInTreeList
        Get
            ' Defaults to True, like IsMarkedForImport. The event name is built with NameOf, so
            ' renaming the property keeps the stored key and the notification in step.
            Return TryGetValueOrDefault(Of Boolean)(NameOf(ExtendedDocumentPropertyCollection.IsVisibleInTreeList), True)
        End Get
        Set(value As Boolean)
            AddOrUpdate(NameOf(ExtendedDocumentPropertyCollection.IsVisibleInTreeList), Function(k) value, Function(k, v) value, Sub(k, v) OnPropertyChanged(New PropertyChangedEventArgs(NameOf(ExtendedDocumentPropertyCollection.IsVisibleInTreeList))))
        End Set
    End Property

#End Region

End Class
End Namespace
