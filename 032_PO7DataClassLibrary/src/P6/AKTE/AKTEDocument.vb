' Backs the "P6.AKTE" model document and marks it as GUI-capable. It supplies a GUI metadata
' environment and an AKTEView as the main row container, and it takes a dispatcher once at
' construction. When loading, it adjusts the main row's detail rows and only then hands over to
' the base class. It keeps a "00" FEGRU row first only in the "P6.AKTEAKTY" context, makes sure at
' least one C01TEXTEIDBER row exists, refreshes the AKTEST20 combo values and pads each AKTE row's
' header brush list with the default brush. Through GetFremdTab and the FremdTabNeeded event, a
' listener can hand a document back by calling the given setter.
Option Strict On

Imports System.ComponentModel
Imports ObroFen.Globale_Konstanten
Imports ObroFen.Util
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports System.Windows.Threading
Imports ObroFen.ComponentModel

Namespace P6.AKTE
    <ModelDocumentAttribute("P6.AKTE")>
    Public Class AKTEDocument
        Inherits BaseTypes.P6.AKTE.AKTEDocument
        Implements IGUIDataEnvironment

        ''' <summary>
        ''' Fetched once in the constructor and returned unchanged by the IGUIDataEnvironment
        ''' Dispatcher property.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher

        Public MdK270Akte As ModelDocument
        ' Held as Object, so that the document's type loads where there is no WPF (Mono).
        Private _defaultHeaderBrush As Object
        Public Property DefaultHeaderBrush As System.Windows.Media.Brush
            Get
                ' Casts the stored Object back to a Brush; if nothing was ever set, this returns
                ' Nothing, and the padding then adds Nothing entries.
                Return CType(_defaultHeaderBrush, System.Windows.Media.Brush)
            End Get
            Set(value As System.Windows.Media.Brush)
                _defaultHeaderBrush = value
            End Set
        End Property

        ''' <summary>
        ''' Raised only from GetFremdTab; if no handler is attached, nothing happens and the setter
        ''' is never called.
        ''' </summary>
        Public Event FremdTabNeeded(ByVal DataContext As String, ByVal setter As Action(Of ModelDocument))

        Public Sub New()
            _Dispatcher = ModelDocument.GetDispatcher()
        End Sub

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New AKTEView(Me)
        End Function

        Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Public Sub GetFremdTab(ByVal dataContext As String, ByVal setter As Action(Of ModelDocument))
            RaiseEvent FremdTabNeeded(dataContext, setter)
        End Sub

        ''' <summary>
        ''' Refreshes the main row's FeGru header from its VGART_VALUE1; when there is no main row
        ''' it does nothing.
        ''' </summary>
        Public Sub MdK270Akte_Loaded()
            Dim mainRowView As AKTEView.AKTERowView = CType(MainView.MainRow, AKTEView.AKTERowView)
            If mainRowView IsNot Nothing Then
                mainRowView.UpdateFeGruHeader(mainRowView.VGART_VALUE1)
            End If
        End Sub

        Protected Overrides Sub OnLoaded(ByVal sender As Object, ByVal e As ModelDocument.LoadEventArgs(Of ModelDocument))
            Dim detailName As String
            Dim fegruRow As FEGRUView.FEGRURowView
            Dim aktest20Details As AKTEST20View
            Dim akteMainView As AKTEView

            ' All row adjustment runs only when a main row exists; the base OnLoaded below runs in
            ' either case.
            If MainView.MainRow IsNot Nothing Then
                detailName = "AKTE_FEGRU"
                fegruRow = CType(MainView.MainRow.DetailView(detailName).Rows.FirstOrDefault(Function(r As ModelRowBase) CType(r, FEGRUView.FEGRURowView).FEGRU_VALUEDB.Equals("00")), FEGRUView.FEGRURowView)
                ' Example: in context "P6.AKTEAKTY" with three FEGRU rows and none holding "00", a
                ' new "00" row is inserted at position 0. With zero rows, nothing is inserted. In
                ' any other context, an existing "00" row is removed.
                If MainView.MainRow.DetailView(detailName).Rows.Count > 0 AndAlso fegruRow Is Nothing AndAlso "P6.AKTEAKTY".Equals(Context) Then
                    fegruRow = CType(MainView.MainRow.DetailView(detailName).NewRow(), FEGRUView.FEGRURowView)
                    fegruRow.FEGRU_VALUEDB = "00"
                    MainView.MainRow.DetailView(detailName).InsertRow(fegruRow, 0)
                ElseIf fegruRow IsNot Nothing AndAlso Not "P6.AKTEAKTY".Equals(Context) Then
                    MainView.MainRow.DetailView(detailName).RemoveRow(fegruRow)
                End If

                detailName = "AKTE_C01TEXTEIDBER"
                ' Adds new rows until the detail holds at least one, so an empty detail gets
                ' exactly one AddNew call.
                While MainView.MainRow.DetailView(detailName).Rows.Count < 1
                    MainView.MainRow.DetailView(detailName).AddNew()
                End While

                aktest20Details = CType(MainView.MainRow.DetailView("AKTE_AKTEST20"), AKTEST20View)
                If aktest20Details IsNot Nothing Then
                    For Each aktest20Row As AKTEST20View.AKTEST20RowView In aktest20Details.Rows
                        aktest20Row.UpdateComboValues()
                    Next
                End If

                akteMainView = CType(MainView, AKTEView)
                If akteMainView IsNot Nothing Then
                    ' The filter swallows only missing-file and type-load errors; any other
                    ' exception propagates, and the base OnLoaded is then not reached.
                    Try
                        PadFeGruHeaderBrushes(akteMainView)
                    Catch ex As Exception When TypeOf ex Is IO.FileNotFoundException OrElse TypeOf ex Is TypeLoadException
                        ' WPF (PresentationCore) is absent (Mono): the rows get no header brushes.
                    End Try
                End If
            End If

            ' Runs last, so the base class sees the detail rows as they were adjusted above.
            MyBase.OnLoaded(sender, e)
        End Sub

        ''' <summary>Kept apart so that only this method needs WPF's Brush when compiled.</summary>
        <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>
        Private Sub PadFeGruHeaderBrushes(akteMainView As AKTEView)
            For Each akteRow As AKTEView.AKTERowView In akteMainView.Rows
                ' Pads each list up to 26 entries (indices 0 to 25). A row holding 20 brushes gets
                ' 6 default ones; a row with 26 or more gets none.
                For index As Integer = akteRow.FeGruHeaderBrush.Count To 25
                    ' The brush is read from the owning document's DefaultHeaderBrush, cast to
                    ' AKTEDocument.
                    akteRow.FeGruHeaderBrush.Add(CType(Document, AKTEDocument).DefaultHeaderBrush)
                Next
            Next
        End Sub

    End Class

End Namespace
