' A WPF dialog for reordering a list of strings. The constructor makes the window its own data
' context, so XAML bindings reach the Items and SelectedIndex dependency properties directly. The
' caller fills Items, shows the dialog, and reads the same collection afterwards. Up and Down
' reorder that collection in place, and Ok or Cancel set DialogResult to report the user's choice.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Windows

Namespace Common
    Public Class ArrangeListDialog
        Inherits Window

        Public Shared ReadOnly ItemsProperty As DependencyProperty = DependencyProperty.Register(
                "Items",
                GetType(ObservableCollection(Of String)),
                GetType(ArrangeListDialog), New PropertyMetadata(Nothing))

        Public Shared ReadOnly SelectedIndexProperty As DependencyProperty = DependencyProperty.Register(
                "SelectedIndex",
                GetType(Integer),
                GetType(ArrangeListDialog), New PropertyMetadata(Nothing))

        Public Sub New()

            ' Dieser Aufruf ist für den Designer erforderlich.
            Me.InitializeComponent()
            ' Without this, bindings in the XAML to Items and SelectedIndex would have no source.
            Me.DataContext = Me

            ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        End Sub

        Public Property Items() As ObservableCollection(Of String)
            Get
                Return Me.GetValue(ItemsProperty)
            End Get
            Set(ByVal value As ObservableCollection(Of String))
                Me.SetValue(ItemsProperty, value)
            End Set
        End Property

        Public Property SelectedIndex() As Integer
            Get
                Return Me.GetValue(SelectedIndexProperty)
            End Get
            Set(ByVal value As Integer)
                Me.SetValue(SelectedIndexProperty, value)
            End Set
        End Property

        ''' <summary>
        ''' With SelectedIndex 2, Move(2, 1) swaps the item with the one above it. Index 0, or -1
        ''' when nothing is selected, is ignored.
        ''' </summary>
        Private Sub ButtonClick_Up(sender As Object, e As RoutedEventArgs)

            If (Me.SelectedIndex > 0) Then
                ' ObservableCollection.Move raises a Move change notification, so a list bound to
                ' Items redraws in the new order.
                Me.Items.Move(Me.SelectedIndex, Me.SelectedIndex - 1)
            End If

        End Sub

        Private Sub ButtonClick_Down(sender As Object, e As RoutedEventArgs)

            ' With four items, index 3 is the last one and 3 < 3 fails, so it stays put. A
            ' negative index is also rejected.
            If (Me.SelectedIndex >= 0 AndAlso Me.SelectedIndex < Me.Items.Count - 1) Then
                Me.Items.Move(Me.SelectedIndex, Me.SelectedIndex + 1)
            End If

        End Sub

        Private Sub ButtonClick_Ok(sender As Object, e As RoutedEventArgs)

            Me.DialogResult = True

        End Sub

        Private Sub ButtonClick_Cancel(sender As Object, e As RoutedEventArgs)

            Me.DialogResult = False

        End Sub

    End Class

End Namespace
