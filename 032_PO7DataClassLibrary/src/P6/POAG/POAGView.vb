' Typed view, table and row classes for the main POAG record, plus row-view extras for a GUI.
' POAGTable creates seven child tables and new POAGRow rows, and its CreateView always returns a
' POAGView over it. When a row is added to a POAGView, AddRow splits the row's UZ_VALUEDB into
' MainKey and SubKey, depending on its POAG_BEZDATSEG value. Each POAGRowView also offers lazily
' built code and description lists for the data-segment and status fields.
Imports System
Imports System.Collections.ObjectModel
Imports ObroFen.Data
Imports ObroFen.Data.Filter
Imports ObroFen.Data.Specialized

' ReSharper disable RedundantNameQualifier

Namespace P6.POAG
    ' ReSharper disable RedundantOverridenMember
    ' ReSharper disable RedundantNameQualifier
    ' ReSharper disable RedundantImplementsInterface
    Public Class POAGView
        Inherits BaseTypes.P6.POAG.POAGView
        ' Don't run this on a server !

#Region "Constructors"

        ''' <summary>
        ''' Creates a new POAGTable for the given document and chains to the table constructor.
        ''' </summary>
        Public Sub New(ByVal document As POAGDocument)
            Me.New(New POAGTable(document))
        End Sub

        Public Sub New(ByVal mt As POAGTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As POAGRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As POAGTable.POAGRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#Region "Row property"

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The inner row must be a POAGRow; CType throws otherwise.
            Return New POAGRowView(Me, CType(innerRow, POAGTable.POAGRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(POAGRowView)
            End Get
        End Property

        ''' <summary>
        ''' Adds the row through the base first, then fills the key fields and returns the base
        ''' index. The cast to POAGRowView comes after the add, so a row of another type is added
        ''' before CType throws.
        ''' </summary>
        Public Overrides Function AddRow(ByVal row As ModelRowBase) As Integer
            Dim index As Integer = MyBase.AddRow(row)
            Dim rowView As POAGRowView = CType(row, POAGRowView)
            ' The value is split only for segment "W" with a value longer than 20 characters, and
            ' AndAlso means Length is not read for other segments. Example: a 26-character value
            ' whose first 20 characters are "AB" padded with spaces, and whose rest is " X1234",
            ' gives MainKey "AB" and SubKey "X1234".
            If rowView.POAG_BEZDATSEG = "W" AndAlso rowView.UZ_VALUEDB.Length > 20 Then
                ' The keys are written to the public fields, not the properties, so no MainKey or
                ' SubKey change notification is raised here.
                rowView._MainKey = rowView.UZ_VALUEDB.Substring(0, 20).Trim()
                rowView._SubKey = rowView.UZ_VALUEDB.Substring(20).Trim()
            Else
                ' Every other case copies the whole value untrimmed into MainKey and leaves SubKey
                ' as it was, which is String.Empty for a new row view. A "W" value of exactly 20
                ' characters also lands here.
                rowView._MainKey = rowView.UZ_VALUEDB
            End If
            Return index
        End Function

#End Region

#Region "Table"

        Public Class POAGTable
            Inherits BaseTypes.P6.POAG.POAGView.POAGTable

#Region "Constructors"

            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As POAGDocument)
                MyBase.New(document)
            End Sub

#End Region

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New POAGTable())
            End Function

#Region "Child tables"

            ''' <summary>
            ''' Builds the seven child tables of a POAG record, each constructed with this table as
            ''' parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' Hint -  build child tables
                Dim bv_datnamberTable As New BV_DATNAMBERView.BV_DATNAMBERTable(Me)
                ' Hint -  build child tables
                Dim bezeichnungberTable As New BEZEICHNUNGBERView.BEZEICHNUNGBERTable(Me)
                ' Hint -  build child tables
                Dim frstanlberTable As New FRSTANLBERView.FRSTANLBERTable(Me)
                ' Hint -  build child tables
                Dim frsttypberTable As New FRSTTYPBERView.FRSTTYPBERTable(Me)
                ' Hint -  build child tables
                Dim userdataenidberTable As New POAGView.USERDATAENIDBERTable(Me)
                ' Hint -  build child tables
                Dim userdatzuidberTable As New POAGView.USERDATZUIDBERTable(Me)
                ' Hint -  build child tables
                Dim uzTable As New UZTable(Me)
            End Sub

#End Region


#Region "Create view"

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Both arguments are ignored, and the result is always a top-level POAGView over
                ' this table.
                Return New POAGView(Me)
            End Function

#End Region

#Region "Rows"

            Public Overrides Function NewRow() As ModelRowBase
                ' Each new row is a POAGRow initialised via InitRow.
                Return InitRow(New POAGRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(POAGRow)
                End Get
            End Property

#End Region ' Rows

#Region "Rows"

            Public Class POAGRow
                Inherits BaseTypes.P6.POAG.POAGView.POAGTable.POAGRow
                Public Sub New(ByVal table As POAGTable)
                    MyBase.New(table)
                End Sub

            End Class

#End Region ' Rows

        End Class

#End Region

#Region "Rowview"

        Public Class POAGRowView
            Inherits BaseTypes.P6.POAG.POAGView.POAGRowView

            Public Sub New(ByVal container As POAGView, ByVal innerRow As POAGTable.POAGRow)
                MyBase.New(container, innerRow)
            End Sub

            ''' <summary>
            ''' Backing list for DataSegements, built on the first read and then reused by the same
            ''' row view.
            ''' </summary>
            Dim _DataSegements As ObservableCollection(Of BezDatSeg)
            ''' <summary>
            ''' Enumwerte für des Datensegement Feld
            ''' 
            ''' ''' Inits the DataSegements if they do not exist
            ''' </summary>
            Public ReadOnly Property DataSegements() As ObservableCollection(Of BezDatSeg)
                Get
                    If _DataSegements Is Nothing Then
                        _DataSegements = New ObservableCollection(Of BezDatSeg)
                        ' The first entry has an empty key and description, followed by C, P, W
                        ' and -. W is the segment value on which AddRow splits.
                        _DataSegements.Add(New BezDatSeg("", ""))
                        _DataSegements.Add(New BezDatSeg("C", "Aktendaten"))
                        _DataSegements.Add(New BezDatSeg("P", "Personendaten"))
                        _DataSegements.Add(New BezDatSeg("W", "U.-Akten"))
                        _DataSegements.Add(New BezDatSeg("-", "kein Datensegment"))
                    End If
                    Return _DataSegements
                End Get
            End Property

            Dim _Status As ObservableCollection(Of BezDatSeg)
            ''' <summary>
            ''' Enumwerte für das Status Feld
            ''' </summary>
            Public ReadOnly Property Status() As ObservableCollection(Of BezDatSeg)
                Get
                    If _Status Is Nothing Then
                        _Status = New ObservableCollection(Of BezDatSeg)
                        ' Same lazy pattern as DataSegements: an empty entry first, then the keys
                        ' ".", O, P and S with their descriptions, held per row view.
                        _Status.Add(New BezDatSeg("", ""))
                        _Status.Add(New BezDatSeg(".", "test"))
                        _Status.Add(New BezDatSeg("O", "geöffnet"))
                        _Status.Add(New BezDatSeg("P", "Postausgang"))
                        _Status.Add(New BezDatSeg("S", "geschlossen"))
                    End If
                    Return _Status
                End Get
            End Property


            ''' <summary>
            ''' Public field that AddRow sets directly; the MainKey property wraps it and raises a
            ''' change notification when set.
            ''' </summary>
            Public _MainKey As String = String.Empty
            Public Property MainKey() As String
                Get
                    Return _MainKey
                End Get
                Set
                    _MainKey = value
                    ' Raises the change notification after the field is stored, passing the
                    ' property name, an empty string and the new value.
                    OnPropertyChanged("MainKey","",value)
                End Set
            End Property

            Public _SubKey As String = String.Empty
            Public Property SubKey() As String
                Get
                    Return _SubKey
                End Get
                Set
                    _SubKey = value
                    OnPropertyChanged("SubKey", "", value)
                End Set
            End Property


            ''' <summary>
            ''' Immutable pair of a code (PKEY) and its description (BEZEICHNUNG), used as entries
            ''' in the DataSegements and Status lists; both values are fixed by the constructor.
            ''' </summary>
            Public Class BezDatSeg
                Private _pkey As String = String.Empty
                Private _bezeichnung As String = String.Empty
                Public Sub New(ByVal pkey As String, ByVal bezeichnung As String)
                    _pkey = pkey
                    _bezeichnung = bezeichnung
                End Sub
                Public ReadOnly Property PKEY() As String
                    Get
                        Return _pkey
                    End Get
                End Property
                Public ReadOnly Property BEZEICHNUNG() As String
                    Get
                        Return _bezeichnung
                    End Get
                End Property

            End Class

        End Class

#End Region ' Rowview
    End Class
End Namespace
