' Adapts the P6.ADRS model document for a WPF user interface: it supplies the dispatcher, a GUI
' metadata environment and an ADRSView as the main row container. When the document loads, it adds
' or removes the "00" FEGRU detail row depending on Context and fills several detail views up to
' fixed minimum row counts before base loading continues. A separate handler, meant to be attached
' to MdK096Akte.Loaded, refreshes combo values on BV_CMERKIDBER rows once and then detaches
' itself.
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports PO7DataClassLibrary.BaseTypes.P6.ADRS
Imports System.Windows.Media
Imports System.Windows.Threading
Namespace P6.ADRS
<ModelDocument("P6.ADRS")> _
Public Class ADRSDocument
    Inherits Global.PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSDocument
    Implements IGUIDataEnvironment
#Region "Dispatcher"
    ''' <summary>
    ''' Captured once when the instance is created; the Dispatcher property returns this same object
    ''' every time.
    ''' </summary>
    Private _Dispatcher As Dispatcher = ModelDocument.GetDispatcher()
    Public ReadOnly Property Dispatcher() As Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment.Dispatcher
        Get
            Return _Dispatcher
        End Get
    End Property
#End Region
    Public MdK096Akte As ModelDocument
    ' Held as Object, so that the document's type loads where there is no WPF (Mono).
    Private _defaultHeaderBrush As Object
    ''' <summary>
    ''' The getter casts the stored Object back to Brush, so a value set through this property comes
    ''' back unchanged and an unset field returns Nothing.
    ''' </summary>
    Public Property DefaultHeaderBrush As Brush
        Get
            Return CType(_defaultHeaderBrush, Brush)
        End Get
        Set(value As Brush)
            _defaultHeaderBrush = value
        End Set
    End Property
    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New ADRSView(Me)
    End Function
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Does nothing to rows when there is no main row, yet still unsubscribes, so the refresh runs
    ''' at most once per subscription.
    ''' </summary>
    Public Sub MdK096Akte_Loaded(sender As Object, e As ObroFen.Data.Specialized.ModelDocument.LoadEventArgs(Of ObroFen.Data.Specialized.ModelDocument))
        Dim bvCMerkIDBERRow As ADRSView.ADRSRowView = CType(Me.MainView.MainRow, ADRSView.ADRSRowView)
        If Not bvCMerkIDBERRow Is Nothing Then
            Dim detailName As String = "ADRS_BV_CMERKIDBER"
            For Each bvCMerkIDBER As BV_CMERKIDBERView.BV_CMERKIDBERRowView In bvCMerkIDBERRow.DetailView(detailName).Rows
                bvCMerkIDBER.UpdateComboValues()
            Next
        End If
        RemoveHandler MdK096Akte.Loaded, AddressOf MdK096Akte_Loaded
    End Sub
    Protected Overrides Sub OnLoaded(sender As Object, e As ModelDocument.LoadEventArgs(Of ModelDocument))
        If Not MainView.MainRow Is Nothing Then
            Dim detailName As String
            detailName = "ADRS_FEGRU"
            ' Finds the first FEGRU detail row whose FEGRU_VALUEDB is "00", or Nothing if there is
            ' none.
            Dim fegru As FEGRUView.FEGRURowView = CType(MainView.MainRow.DetailView(detailName).Rows.FirstOrDefault(Function(r As FEGRUView.FEGRURowView) r.FEGRU_VALUEDB.Equals("00")), FEGRUView.FEGRURowView)
            ' In context "P6.PSTY" a missing "00" row is created and inserted at index 0. In
            ' "P6.ADRS" an existing one is removed. Any other context leaves FEGRU unchanged.
            If fegru Is Nothing AndAlso Context = "P6.PSTY" Then
                fegru = CType(MainView.MainRow.DetailView(detailName).NewRow, FEGRUView.FEGRURowView)
                fegru.FEGRU_VALUEDB = "00"
                MainView.MainRow.DetailView(detailName).InsertRow(fegru, 0)
            ElseIf Not fegru Is Nothing AndAlso Context = "P6.ADRS" Then
                MainView.MainRow.DetailView(detailName).RemoveRow(fegru)
            End If

            detailName = "ADRS_SEKTIONBER"
            ' Each padding loop only adds rows until the minimum is reached and never removes rows
            ' from a longer view.
            Do While MainView.MainRow.DetailView(detailName).Rows.Count < 2
                MainView.MainRow.DetailView(detailName).AddNew()
            Loop
            detailName = "ADRS_KRESEKTIONBER"
            Do While MainView.MainRow.DetailView(detailName).Rows.Count < 2
                MainView.MainRow.DetailView(detailName).AddNew()
            Loop
            For idx As Integer = 1 To 5
                ' idx 1 yields "ADRS_HOCDGRBER", and idx 2 to 5 yield "ADRS_HOCDGR2BER" through
                ' "ADRS_HOCDGR5BER". Each of these is padded to 3 rows.
                detailName = String.Format("ADRS_HOCDGR{0}BER", If(idx > 1, idx.ToString, String.Empty))
                Do While MainView.MainRow.DetailView(detailName).Rows.Count < 3
                    MainView.MainRow.DetailView(detailName).AddNew()
                Loop
                detailName = "ADRS_HOCDBEZVGRBER"
                ' Adds at most one row per pass, which over the five passes brings the view to 5
                ' rows. For example, starting with 3 rows, passes 1 to 3 add nothing, pass 4 adds
                ' the 4th row and pass 5 adds the 5th.
                If MainView.MainRow.DetailView(detailName).Rows.Count < idx Then
                    MainView.MainRow.DetailView(detailName).AddNew()
                End If
            Next
            detailName = "ADRS_BETRGRBER"
            Do While MainView.MainRow.DetailView(detailName).Rows.Count < 5
                MainView.MainRow.DetailView(detailName).AddNew()
            Loop
            detailName = "ADRS_ANZGRBER"
            Do While MainView.MainRow.DetailView(detailName).Rows.Count < 5
                MainView.MainRow.DetailView(detailName).AddNew()
            Loop
            detailName = "ADRS_MANSTBER"
            Do While MainView.MainRow.DetailView(detailName).Rows.Count < 5
                MainView.MainRow.DetailView(detailName).AddNew()
            Loop
            detailName = "ADRS_MANDATBER"
            Do While MainView.MainRow.DetailView(detailName).Rows.Count < 5
                MainView.MainRow.DetailView(detailName).AddNew()
            Loop
            detailName = "ADRS_VIELZWMULTIIDBER"
            Do While MainView.MainRow.DetailView(detailName).Rows.Count < 5
                MainView.MainRow.DetailView(detailName).AddNew()
            Loop
        End If
        ' Runs after the FEGRU adjustment and padding, so base load processing sees the normalized
        ' detail views.
        MyBase.OnLoaded(sender, e)
    End Sub
End Class
End Namespace
