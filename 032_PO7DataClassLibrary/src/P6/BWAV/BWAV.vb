' Defines the P6.BWAV document and its main view, table, row and row-view classes, all marked as
' GUI-compatible. The document stores a dispatcher when constructed, and when asked for its main
' row container it builds a BWAVView over a new BWAVTable tied to itself. The table creates five
' child tables and always hands out a root BWAVView. The row view splits the BWAV_PKEY string into
' a one-character main key and the remaining sub key, lets each part be written depending on the
' document's Context, and raises change notifications for both parts when BWAV_PKEY changes by
' other means.
Imports ObroFen
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Imports System.Windows.Threading
Imports ObroFen.ComponentModel.GUIEnvironments

Namespace P6.BWAV

<ModelDocument("P6.BWAV")> _
Public Class BWAVDocument
    Inherits BaseTypes.P6.BWAV.BWAVDocument
    Implements IGUIDataEnvironment

    Public Sub New()
        MyBase.New()
        ' Fetched once at construction and stored; the Dispatcher property returns this stored
        ' value and never fetches it again.
        _Dispatcher = ModelDocument.GetDispatcher()
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    ''' <summary>
    ''' BWAVView(document) creates a new BWAVTable for this document and builds the view on it.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New BWAVView(Me)
    End Function

    Private _Dispatcher As Dispatcher
    <DebuggerHidden()> _
    Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
        Get
            Return _Dispatcher
        End Get
    End Property

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
End Class

Public Class BWAVView
    Inherits BaseTypes.P6.BWAV.BWAVView

    Public Sub New(ByVal document As BWAVDocument)
        ' Chains to the table-based constructor, so each call makes a new BWAVTable.
        Me.New(New BWAVTable(document))
    End Sub
    Public Sub New(ByVal mt As BWAVTable)
        MyBase.New(mt)

    End Sub

    Public Sub New(ByVal parentRow As BWAVRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BWAVView.BWAVTable.BWAVRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New BWAVView.BWAVRowView(Me, CType(innerRow, BWAVView.BWAVTable.BWAVRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BWAVView.BWAVRowView)
        End Get
    End Property

    Public Class BWAVTable
        Inherits BaseTypes.P6.BWAV.BWAVView.BWAVTable

        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal document As BWAVDocument)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BWAVTable())
        End Function

        ''' <summary>
        ''' Constructs five child tables in this order with this table as their parent; the locals
        ''' hold them only for the duration of the call.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim rtSktlimitzuoktonrberTable As RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERTable
            rtSktlimitzuoktonrberTable = New RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERTable(Me)

            Dim rtSktliohnezuoktonrberTable As RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERTable
            rtSktliohnezuoktonrberTable = New RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERTable(Me)

            Dim formbriefTable As FORMBRIEFTable
            formbriefTable = New FORMBRIEFTable(Me)

            Dim userdataenidberTable As BWAVView.USERDATAENIDBERTable
            userdataenidberTable = New BWAVView.USERDATAENIDBERTable(Me)

            Dim userdatzuidberTable As BWAVView.USERDATZUIDBERTable
            userdatzuidberTable = New BWAVView.USERDATZUIDBERTable(Me)
        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Both arguments are ignored: every call returns a new root view on this table, even
            ' when a parent row is given.
            Return New BWAVView(Me)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BWAVTable.BWAVRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BWAVTable.BWAVRow)
            End Get
        End Property

        Public Class BWAVRow
            Inherits BaseTypes.P6.BWAV.BWAVView.BWAVTable.BWAVRow

            Public Sub New(ByVal table As BWAVTable)
                MyBase.New(table)

            End Sub

        End Class
    End Class

    Public Class BWAVRowView
        Inherits BaseTypes.P6.BWAV.BWAVView.BWAVRowView

        Public Sub New(ByVal container As BWAVView, ByVal innerRow As BWAVView.BWAVTable.BWAVRow)
            MyBase.New(container, innerRow)
        End Sub

        Public Property BWAV_MAINKEY() As String
            Get
                Return GetMainKey(BWAV_PKEY)
            End Get
            Set(ByVal value As String)
                _PKeyChanging = True
                ' In P6.BWAVPOS only the first character of value replaces the main key and the
                ' sub key is kept, so PKEY "A123" set to "BX" becomes "B123". In P6.BWAV the whole
                ' value becomes the key, and in any other context nothing is written.
                If CType(Me.View, BWAVView).Document.Context = "P6.BWAVPOS" Then
                    BWAV_PKEY = Left(value, 1) & GetSubKey(BWAV_PKEY)
                ElseIf CType(Me.View, BWAVView).Document.Context = "P6.BWAV" Then
                    BWAV_PKEY = value
                End If
                _PKeyChanging = False
            End Set
        End Property

        Public Property BWAV_SUBKEY() As String
            Get
                Return GetSubKey(BWAV_PKEY)
            End Get
            Set(ByVal value As String)
                _PKeyChanging = True
                ' Only P6.BWAVPOS lets the sub key change, so PKEY "A123" set to "9" becomes "A9";
                ' in any other context the key is left as it is.
                If CType(Me.View, BWAVView).Document.Context = "P6.BWAVPOS" Then
                    BWAV_PKEY = GetMainKey(BWAV_PKEY) & value
                End If
                _PKeyChanging = False
            End Set
        End Property

        Private Function GetMainKey(ByVal PKey As String) As String
            Return Left(PKey, 1)
        End Function

        ''' <summary>
        ''' Returns everything after the first character; Nothing, an empty key or a one-character
        ''' key gives an empty string, so "A" gives "".
        ''' </summary>
        Private Function GetSubKey(ByVal PKey As String) As String
            Dim Result As String = String.Empty
            If Not String.IsNullOrEmpty(PKey) AndAlso PKey.Length > 1 Then
                Result = PKey.Substring(1)
            End If
            Return Result
        End Function

        ''' <summary>
        ''' While True, OnPropertyChanged raises no BWAV_MAINKEY or BWAV_SUBKEY notifications, so
        ''' writes made by the two setters produce only the base notification for BWAV_PKEY.
        ''' </summary>
        Private _PKeyChanging As Boolean = False
        Protected Overrides Sub OnPropertyChanged(ByVal e As ObroFen.Data.ComponentModel.PropertyChangedEventArgs)
            MyBase.OnPropertyChanged(e)
            ' The column is matched by reference against the view's BWAV_PKEY column. Old and new
            ' values are split exactly as the getters split them, so "A1" becoming "B1" raises
            ' main "A" to "B" and sub "1" to "1".
            If Not _PKeyChanging AndAlso e.Column Is CType(Me.View, BWAVView)._BWAV_PKEYColumn Then
                MyBase.OnPropertyChanged("BWAV_MAINKEY", GetMainKey(CStr(e.OldValue)), GetMainKey(CStr(e.NewValue)))
                MyBase.OnPropertyChanged("BWAV_SUBKEY", GetSubKey(CStr(e.OldValue)), GetSubKey(CStr(e.NewValue)))
            End If
        End Sub

    End Class

End Class

End Namespace
