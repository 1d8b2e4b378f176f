' Defines a typed in-memory AMTBETRAGBER table and a view that exposes part of it for binding
' beneath a MAGE parent. AMTBETRAGBERTable registers eight typed columns and creates
' AMTBETRAGBERRow instances whose primary key is filled from the row identifier. It also builds an
' AMTBETRAGBERView for whatever parent row it is given. The view's CreateColumns links five of the
' table columns to prefixed view columns. NewRow wraps each table row in an AMTBETRAGBERRowView
' whose properties read and write through those view columns, and typed accessors at both levels
' find their columns by casting the shared _container back to the owning table or view.
Imports System.ComponentModel
Imports ObroFen.Data

Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.P6.MAGE


    Partial Public Class AMTBETRAGBERView
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' Table named AMTBETRAGBER whose columns are instance fields, so every instance, clones
        ''' included, owns its own ModelColumn objects.
        ''' </summary>
        Public Class AMTBETRAGBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column created with IsPKey set; the other seven are plain typed
            ''' columns.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }

            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only non-string column, and its row property is typed Integer to match.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)


            ''' <summary>
            ''' Protected, so only this class and derived ones can make a parentless table; Clone
            ''' relies on it to get an empty instance of the same type.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AMTBETRAGBER")


                ' Field initializers have already run after MyBase.New, so the column objects
                ' exist here, and they are registered before InitClass runs so that call sees the
                ' full column set.
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Used when the table sits under a MAGE table; it passes the same table name plus the
            ''' parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As MAGEView.MAGETable)
                MyBase.New("AMTBETRAGBER", parentTable)


                AddColumns()

                InitClass()
            End Sub


            ''' <summary>
            '''  Creates new instance of a table with the same structure (table name, columns, relations, constraints and extended properties and culture).
            ''' </summary>
            ''' <returns> A AMTBETRAGBERTable object that contains the same schema as the current ModelTable.</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The new instance comes from the protected constructor, so it already has its own
                ' eight columns and no parent table when InitClone receives it.
                Return Me.InitClone(New AMTBETRAGBERTable())
            End Function

            ''' <summary>
            ''' The order of the Add calls fixes the order of Columns, with PKEY first and VALUEDB
            ''' last.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub


            ''' <summary>
            ''' Picks a view constructor by the runtime type of parentRow, and the first matching
            ''' TypeOf wins. Unmatched types fall through to the base implementation. With no parent
            ''' row, a standalone view over this table is returned and parentRelation is ignored;
            ''' otherwise the relation is passed on unchanged.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then Return New AMTBETRAGBERView(Me)
                If TypeOf parentRow Is MAGEView.MAGERowView Then Return New AMTBETRAGBERView(DirectCast(parentRow, MAGEView.MAGERowView), parentRelation)
                If TypeOf parentRow Is MAGEView.MAGETable.MAGERow Then Return New AMTBETRAGBERView(DirectCast(parentRow, MAGEView.MAGETable.MAGERow), parentRelation)
                ' Rows of this same table can also act as parent, giving a view nested under an
                ' AMTBETRAGBER row or row view.
                If TypeOf parentRow Is AMTBETRAGBERRowView Then Return New AMTBETRAGBERView(DirectCast(parentRow, AMTBETRAGBERRowView), parentRelation)
                If TypeOf parentRow Is AMTBETRAGBERTable.AMTBETRAGBERRow Then Return New AMTBETRAGBERView(DirectCast(parentRow, AMTBETRAGBERTable.AMTBETRAGBERRow), parentRelation)

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Seeds the primary-key column with the row's RowIdentifier, so a row from NewRow
                ' already has a key before any field is set.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' New rows get their key only by passing through InitRow; constructing
                ' AMTBETRAGBERRow directly skips that seeding.
                Return Me.InitRow(New AMTBETRAGBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AMTBETRAGBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Reports the IsMempTable kind to any code that branches on TableKind.
                    Return PatConstants.enumTableKind.IsMempTable
                End Get
            End Property


            ''' <summary>
            ''' Typed row whose properties locate their column by casting _container to
            ''' AMTBETRAGBERTable and then call Get or Set. The cast throws InvalidCastException if
            ''' the container is any other type.
            ''' </summary>
            Public Class AMTBETRAGBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As AMTBETRAGBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, AMTBETRAGBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(_container, AMTBETRAGBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, AMTBETRAGBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(_container, AMTBETRAGBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed as Integer, matching the ModelColumn(Of Integer) behind IDXColumn.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(_container, AMTBETRAGBERTable).IDXColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(_container, AMTBETRAGBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, AMTBETRAGBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(_container, AMTBETRAGBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, AMTBETRAGBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(_container, AMTBETRAGBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, AMTBETRAGBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(_container, AMTBETRAGBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, AMTBETRAGBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(_container, AMTBETRAGBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, AMTBETRAGBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(_container, AMTBETRAGBERTable).VALUEDBColumn, Value)
                    End Set
                End Property


            End Class


        End Class



        ''' <summary>
        ''' All five constructors pass the same view name, MAGE_AMTBETRAGBER. They differ only in
        ''' what the view is rooted on: the table itself, or a MAGE or AMTBETRAGBER row or row view
        ''' together with a relation.
        ''' </summary>
        Public Sub New(mt As AMTBETRAGBERTable)
            MyBase.New("MAGE_AMTBETRAGBER", mt)
        End Sub

        Public Sub New(parentRow As MAGEView.MAGERowView, relation As ModelRelation)
            MyBase.New("MAGE_AMTBETRAGBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As MAGEView.MAGETable.MAGERow, relation As ModelRelation)
            MyBase.New("MAGE_AMTBETRAGBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As AMTBETRAGBERRowView, relation As ModelRelation)
            MyBase.New("MAGE_AMTBETRAGBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AMTBETRAGBERTable.AMTBETRAGBERRow, relation As ModelRelation)
            MyBase.New("MAGE_AMTBETRAGBER", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' Looks up the backing table under the key AMTBETRAGBER in _tables. If that entry
            ' holds another type, DirectCast throws; if it is Nothing, the first access to mty
            ' throws NullReferenceException.
            Dim mty As AMTBETRAGBERTable = DirectCast(Me._tables("AMTBETRAGBER"), AMTBETRAGBERTable)

            ' Each view column gets the AMTBETRAGBER_ prefix and is linked to the matching table
            ' column. PKEY, REFPKEY and IDX get no view column, so row views expose only these
            ' five values.
            _AMTBETRAGBER_VALUEColumn = New ModelColumn(Of String, String)("AMTBETRAGBER_VALUE", mty.VALUEColumn, Nothing, Nothing)
            Columns.Add(_AMTBETRAGBER_VALUEColumn)

            _AMTBETRAGBER_VALUEFICColumn = New ModelColumn(Of String, String)("AMTBETRAGBER_VALUEFIC", mty.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_AMTBETRAGBER_VALUEFICColumn)

            _AMTBETRAGBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTBETRAGBER_VALUEQMODE", mty.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_AMTBETRAGBER_VALUEQMODEColumn)

            _AMTBETRAGBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTBETRAGBER_VALUEINFOCONDPARAM", mty.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_AMTBETRAGBER_VALUEINFOCONDPARAMColumn)

            _AMTBETRAGBER_VALUEDBColumn = New ModelColumn(Of String, String)("AMTBETRAGBER_VALUEDB", mty.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_AMTBETRAGBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' The backing fields stay Nothing until CreateColumns has run, and until then the
        ''' read-only properties below return Nothing.
        ''' </summary>
        Protected _AMTBETRAGBER_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property AMTBETRAGBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _AMTBETRAGBER_VALUEColumn
            End Get
        End Property

        Protected _AMTBETRAGBER_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property AMTBETRAGBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _AMTBETRAGBER_VALUEFICColumn
            End Get
        End Property

        Protected _AMTBETRAGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property AMTBETRAGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _AMTBETRAGBER_VALUEQMODEColumn
            End Get
        End Property

        Protected _AMTBETRAGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property AMTBETRAGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _AMTBETRAGBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Protected _AMTBETRAGBER_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property AMTBETRAGBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _AMTBETRAGBER_VALUEDBColumn
            End Get
        End Property


        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Wraps a table row in a typed row view bound to this view; innerRow must be an
            ' AMTBETRAGBERRow, or the cast throws.
            Return New AMTBETRAGBERRowView(Me, DirectCast(innerRow, AMTBETRAGBERTable.AMTBETRAGBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Reports the row view type, not the table's AMTBETRAGBERRow, as this view's row
                ' type.
                Return GetType(AMTBETRAGBERRowView)
            End Get
        End Property


        Partial Public Class AMTBETRAGBERRowView
            Inherits ModelRowView


            ''' <summary>
            ''' DisplayNameAttribute supplies the label that System.ComponentModel-based binding and
            ''' property grids show for this property, here AMTBETRAGBER_DESC rather than the
            ''' property name.
            ''' </summary>
            <DisplayName("AMTBETRAGBER_DESC")>
            Public Property AMTBETRAGBER_VALUE As String
                Get
                    ' Finds the view column by casting _container to AMTBETRAGBERView, so this row
                    ' view works only inside that view type.
                    Return Me.Get(DirectCast(_container, AMTBETRAGBERView).AMTBETRAGBER_VALUEColumn)
                End Get
                Set
                    Me.[Set](DirectCast(_container, AMTBETRAGBERView).AMTBETRAGBER_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("VALUEFIC")>
            Public Property AMTBETRAGBER_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(_container, AMTBETRAGBERView).AMTBETRAGBER_VALUEFICColumn)
                End Get
                Set
                    Me.[Set](DirectCast(_container, AMTBETRAGBERView).AMTBETRAGBER_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property AMTBETRAGBER_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, AMTBETRAGBERView).AMTBETRAGBER_VALUEQMODEColumn)
                End Get
                Set
                    Me.[Set](DirectCast(_container, AMTBETRAGBERView).AMTBETRAGBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property AMTBETRAGBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, AMTBETRAGBERView).AMTBETRAGBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.[Set](DirectCast(_container, AMTBETRAGBERView).AMTBETRAGBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB carries the plain AMTBETRAGBER label, while AMTBETRAGBER_VALUE above uses
            ''' AMTBETRAGBER_DESC.
            ''' </summary>
            <DisplayName("AMTBETRAGBER")>
            Public Property AMTBETRAGBER_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(_container, AMTBETRAGBERView).AMTBETRAGBER_VALUEDBColumn)
                End Get
                Set
                    Me.[Set](DirectCast(_container, AMTBETRAGBERView).AMTBETRAGBER_VALUEDBColumn, Value)
                End Set
            End Property

        End Class

    End Class



End Namespace
