' Specializes the generated base types for the root data set of the POEG document: a view, its
' table, the row class and a row view. Constructing the view from a document first creates the
' root POEGTable, and that table builds five child tables. Rows flow from the table's NewRow into
' the view, where NewRow(innerRow) wraps each one in a POEGRowView. That row view also offers a
' lazily built list of data-segment choices, each a key and a label.
Imports ObroFen.Data

Namespace P6.POEG
    Public Class POEGView
        Inherits BaseTypes.P6.POEG.POEGView

        ''' <summary>
        ''' Creates a new POEGTable for the document and then runs the table constructor below, so
        ''' each call gives the view a table of its own.
        ''' </summary>
        Public Sub New(ByVal document As POEGDocument)
            Me.New(New POEGTable(document))
        End Sub

        ''' <summary>
        ''' Starts from an existing table without a parent row; the table's CreateView uses this.
        ''' </summary>
        Public Sub New(ByVal mt As POEGTable)
            MyBase.new(mt)
        End Sub

        ''' <summary>
        ''' Overloads for a parent given either as a row view or as a table row.
        ''' </summary>
        Public Sub New(ByVal parentRow As POEGView.POEGRowView,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As POEGView.POEGTable.POEGRow,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


#Region "Row-Creation"
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Only POEGRow inputs are valid; DirectCast throws InvalidCastException for any other row
        ''' type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New POEGRowView(Me, DirectCast(innerRow, POEGView.POEGTable.POEGRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(POEGView.POEGRowView)
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Returns whatever the base AddRow returns, after the base call has finished.
        ''' </summary>
        Public Overrides Function AddRow(ByVal row As Data.ModelRowBase) As Integer
            Dim iRet = MyBase.AddRow(row)
            Dim grow = CType(row, POEGView.POEGRowView)

            Return iRet
        End Function

        Public Class POEGTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.POEG.POEGView.POEGTable

            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Root table, created with the document rather than with a parent table.
            ''' </summary>
            Public Sub New(ByVal document As POEGDocument)
                MyBase.New(document)
            End Sub


            ''' <summary>
            ''' A new, parentless POEGTable is handed to InitClone so that the copy keeps this
            ''' derived type.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return MyBase.InitClone(New POEGView.POEGTable())
            End Function

            ''' <summary>
            ''' Builds five child tables, each with this table as parent; the locals are never read,
            ''' so only the constructor calls matter.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim vERBDOKBERTable As New VERBDOKBERView.VERBDOKBERTable(Me)
                Dim cONTEXTTable As New CONTEXTView.CONTEXTTable(Me)
                Dim uSERDATAENIDBERTable As New POEGView.USERDATAENIDBERTable(Me)
                Dim uSERDATZUIDBERTable As New POEGView.USERDATZUIDBERTable(Me)

                Dim uZTable As New UZView.UZTable(Me)
            End Sub

            ''' <summary>
            ''' Ignores both arguments and always returns a new parentless view over this table,
            ''' unlike the child tables, which check the parent's type.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                                 ByVal parentRow As ModelRowBase) As ModelView
                Return New POEGView(Me)

            End Function

            ''' <summary>
            ''' Rows are created as POEGRow and passed through InitRow before they are returned.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return MyBase.InitRow(New POEGTable.POEGRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(POEGView.POEGTable.POEGRow)
                End Get
            End Property

            Public Class POEGRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.POEG.POEGView.POEGTable.POEGRow

                Public Sub New(ByVal table As POEGTable)
                    MyBase.new(table)
                End Sub

            End Class
        End Class

        ''' <summary>
        ''' Row view for one POEGRow, created by the view's NewRow(innerRow).
        ''' </summary>
        Public Class POEGRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.POEG.POEGView.POEGRowView

            Public Sub New(ByVal container As POEGView,
                           ByVal innerRow As POEGTable.POEGRow)
                MyBase.new(container, innerRow)
            End Sub

            ''' <summary>
            ''' Created on the first read of DataSegements and kept for the life of this row view.
            ''' </summary>
            Private _DataSegements As System.Collections.ObjectModel.ObservableCollection(Of BezDatSeg)
            Public ReadOnly Property DataSegements As System.Collections.ObjectModel.ObservableCollection(Of BezDatSeg)
                Get
                    ' Every later read returns the same collection instance, so anything bound to
                    ' it keeps seeing one list.
                    If (_DataSegements Is Nothing) Then
                        _DataSegements = New System.Collections.ObjectModel.ObservableCollection(Of BezDatSeg)
                        ' Five fixed entries in this order, the first with an empty key and an
                        ' empty label; nothing here changes the list after it is built.
                        _DataSegements.Add(New BezDatSeg("", ""))
                        _DataSegements.Add(New BezDatSeg("C", "Aktendaten"))
                        _DataSegements.Add(New BezDatSeg("P", "Personendaten"))
                        _DataSegements.Add(New BezDatSeg("W", "U.-Akten"))
                        _DataSegements.Add(New BezDatSeg("-", "kein Datensegment"))
                    End If
                    Return _DataSegements
                End Get
            End Property

            ''' <summary>
            ''' Holds one key and one label, set in the constructor; both are read-only afterwards.
            ''' </summary>
            Public Class BezDatSeg
                Public Sub New(ByVal pkey As String, ByVal bezeichnung As String)
                    _pkey = pkey
                    _bezeichnung = bezeichnung
                End Sub
                Private _pkey As String = String.Empty
                Public ReadOnly Property PKEY As String
                    Get
                        Return _pkey
                    End Get
                End Property
                Private _bezeichnung As String = String.Empty
                Public ReadOnly Property BEZEICHNUNG As String
                    Get
                        Return _bezeichnung
                    End Get
                End Property
            End Class
        End Class


    End Class


End Namespace
