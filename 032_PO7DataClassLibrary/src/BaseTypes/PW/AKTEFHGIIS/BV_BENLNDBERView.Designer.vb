Imports System.Runtime.InteropServices
Imports System.Collections.Generic

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Constants
Imports ObroFen.Interfaces


Namespace BaseTypes.PW.AKTEFHGIIS

    Partial Public Class BV_BENLNDBERView
        Inherits ObroFen.Data.Specialized.ModelView


        Protected _BENLNDBER_VALUEColumn As ModelColumn(Of [String], [String])
        Protected _BENLNDBER_VALUEFICColumn As ModelColumn(Of [String], [String])
        Protected _BENLNDBER_VALUEQMODEColumn As ModelColumn(Of [String], [String])
        Protected _BENLNDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of [String], [String])
        Protected _BENLNDBER_VALUEDBColumn As ModelColumn(Of [String], [String])
        Protected _BENABKOMMBER_VALUEColumn As ModelColumn(Of [String], [String])
        Protected _BENABKOMMBER_VALUEFICColumn As ModelColumn(Of [String], [String])
        Protected _BENABKOMMBER_VALUEQMODEColumn As ModelColumn(Of [String], [String])
        Protected _BENABKOMMBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of [String], [String])
        Protected _BENABKOMMBER_VALUEDBColumn As ModelColumn(Of [String], [String])
        Protected _BENSTATBER_VALUEColumn As ModelColumn(Of [String], [String])
        Protected _BENSTATBER_VALUEFICColumn As ModelColumn(Of [String], [String])
        Protected _BENSTATBER_VALUEQMODEColumn As ModelColumn(Of [String], [String])
        Protected _BENSTATBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of [String], [String])
        Protected _BENSTATBER_VALUEDBColumn As ModelColumn(Of [String], [String])
        Protected _BEMBER_VALUEColumn As ModelColumn(Of [String], [String])
        Protected _BEMBER_VALUEFICColumn As ModelColumn(Of [String], [String])
        Protected _BEMBER_VALUEQMODEColumn As ModelColumn(Of [String], [String])
        Protected _BEMBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of [String], [String])
        Protected _BEMBER_VALUEDBColumn As ModelColumn(Of [String], [String])

        '   used for deserialization and when a clone of the table is given
        Public Sub New(mt As BV_BENLNDBERTable)
            MyBase.New("P5AKTE_BV_BENLNDBER", mt)
        End Sub

        '   Cardinality_Relation: _1_x; _1_1; _x_x
        Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ModelRelation)
            MyBase.New("P5AKTE_BV_BENLNDBER", parentRow, relation)
        End Sub

        '   Cardinality_Relation: _1_x; _1_1; _x_x
        Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ModelRelation)
            MyBase.New("P5AKTE_BV_BENLNDBER", parentRow, relation)
        End Sub

        '   Cardinality_Relation: _1_x; _1_1; _x_x
        Public Sub New(parentRow As BV_BENLNDBERRowView, relation As ModelRelation)
            MyBase.New("P5AKTE_BV_BENLNDBER", parentRow, relation)
        End Sub

        '   Cardinality_Relation: _1_x; _1_1; _x_x
        Public Sub New(parentRow As BV_BENLNDBERTable.BV_BENLNDBERRow, relation As ModelRelation)
            MyBase.New("P5AKTE_BV_BENLNDBER", parentRow, relation)
        End Sub

        '   _1_1 only columns which are copied from a Table or View must be handled
        Protected Overrides Sub CreateColumns()
            Dim oBENLNDBER_Table As BENLNDBERTable = DirectCast(Me._tables.Value("BENLNDBER"), BENLNDBERTable)
            Dim oBENABKOMMBER_Table As BENABKOMMBERTable = DirectCast(Me._tables.Value("BENABKOMMBER"), BENABKOMMBERTable)
            Dim oBENSTATBER_Table As BENSTATBERTable = DirectCast(Me._tables.Value("BENSTATBER"), BENSTATBERTable)
            Dim oBEMBER_Table As BEMBERTable = DirectCast(Me._tables.Value("BEMBER"), BEMBERTable)

            Me._BENLNDBER_VALUEColumn = New ModelColumn(Of [String], [String])("BENLNDBER_VALUE", oBENLNDBER_Table.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BENLNDBER_VALUEColumn)
            Me._BENLNDBER_VALUEFICColumn = New ModelColumn(Of [String], [String])("BENLNDBER_VALUEFIC", oBENLNDBER_Table.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BENLNDBER_VALUEFICColumn)
            Me._BENLNDBER_VALUEQMODEColumn = New ModelColumn(Of [String], [String])("BENLNDBER_VALUEQMODE", oBENLNDBER_Table.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BENLNDBER_VALUEQMODEColumn)
            Me._BENLNDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String], [String])("BENLNDBER_VALUEINFOCONDPARAM", oBENLNDBER_Table.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BENLNDBER_VALUEINFOCONDPARAMColumn)
            Me._BENLNDBER_VALUEDBColumn = New ModelColumn(Of [String], [String])("BENLNDBER_VALUEDB", oBENLNDBER_Table.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BENLNDBER_VALUEDBColumn)
            Me._BENABKOMMBER_VALUEColumn = New ModelColumn(Of [String], [String])("BENABKOMMBER_VALUE", oBENABKOMMBER_Table.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BENABKOMMBER_VALUEColumn)
            Me._BENABKOMMBER_VALUEFICColumn = New ModelColumn(Of [String], [String])("BENABKOMMBER_VALUEFIC", oBENABKOMMBER_Table.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BENABKOMMBER_VALUEFICColumn)
            Me._BENABKOMMBER_VALUEQMODEColumn = New ModelColumn(Of [String], [String])("BENABKOMMBER_VALUEQMODE", oBENABKOMMBER_Table.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BENABKOMMBER_VALUEQMODEColumn)
            Me._BENABKOMMBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String], [String])("BENABKOMMBER_VALUEINFOCONDPARAM", oBENABKOMMBER_Table.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BENABKOMMBER_VALUEINFOCONDPARAMColumn)
            Me._BENABKOMMBER_VALUEDBColumn = New ModelColumn(Of [String], [String])("BENABKOMMBER_VALUEDB", oBENABKOMMBER_Table.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BENABKOMMBER_VALUEDBColumn)
            Me._BENSTATBER_VALUEColumn = New ModelColumn(Of [String], [String])("BENSTATBER_VALUE", oBENSTATBER_Table.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BENSTATBER_VALUEColumn)
            Me._BENSTATBER_VALUEFICColumn = New ModelColumn(Of [String], [String])("BENSTATBER_VALUEFIC", oBENSTATBER_Table.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BENSTATBER_VALUEFICColumn)
            Me._BENSTATBER_VALUEQMODEColumn = New ModelColumn(Of [String], [String])("BENSTATBER_VALUEQMODE", oBENSTATBER_Table.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BENSTATBER_VALUEQMODEColumn)
            Me._BENSTATBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String], [String])("BENSTATBER_VALUEINFOCONDPARAM", oBENSTATBER_Table.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BENSTATBER_VALUEINFOCONDPARAMColumn)
            Me._BENSTATBER_VALUEDBColumn = New ModelColumn(Of [String], [String])("BENSTATBER_VALUEDB", oBENSTATBER_Table.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BENSTATBER_VALUEDBColumn)
            Me._BEMBER_VALUEColumn = New ModelColumn(Of [String], [String])("BEMBER_VALUE", oBEMBER_Table.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BEMBER_VALUEColumn)
            Me._BEMBER_VALUEFICColumn = New ModelColumn(Of [String], [String])("BEMBER_VALUEFIC", oBEMBER_Table.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BEMBER_VALUEFICColumn)
            Me._BEMBER_VALUEQMODEColumn = New ModelColumn(Of [String], [String])("BEMBER_VALUEQMODE", oBEMBER_Table.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BEMBER_VALUEQMODEColumn)
            Me._BEMBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String], [String])("BEMBER_VALUEINFOCONDPARAM", oBEMBER_Table.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BEMBER_VALUEINFOCONDPARAMColumn)
            Me._BEMBER_VALUEDBColumn = New ModelColumn(Of [String], [String])("BEMBER_VALUEDB", oBEMBER_Table.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._BEMBER_VALUEDBColumn)
        End Sub

        Public ReadOnly Property BENLNDBER_VALUEColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BENLNDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BENLNDBER_VALUEFICColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BENLNDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BENLNDBER_VALUEQMODEColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BENLNDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BENLNDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BENLNDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BENLNDBER_VALUEDBColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BENLNDBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property BENABKOMMBER_VALUEColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BENABKOMMBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BENABKOMMBER_VALUEFICColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BENABKOMMBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BENABKOMMBER_VALUEQMODEColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BENABKOMMBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BENABKOMMBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BENABKOMMBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BENABKOMMBER_VALUEDBColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BENABKOMMBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property BENSTATBER_VALUEColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BENSTATBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BENSTATBER_VALUEFICColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BENSTATBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BENSTATBER_VALUEQMODEColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BENSTATBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BENSTATBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BENSTATBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BENSTATBER_VALUEDBColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BENSTATBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property BEMBER_VALUEColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BEMBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BEMBER_VALUEFICColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BEMBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BEMBER_VALUEQMODEColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BEMBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BEMBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BEMBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BEMBER_VALUEDBColumn() As ModelColumn(Of [String], [String])
            Get
                Return _BEMBER_VALUEDBColumn
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_BENLNDBERRowView(Me, DirectCast(innerRow, BV_BENLNDBERTable.BV_BENLNDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_BENLNDBERRowView)
            End Get
        End Property

        Public Class BV_BENLNDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


            Public ReadOnly IDXColumn As ModelColumn(Of [Int32])
            Public ReadOnly PKEYColumn As ModelColumn(Of [String])
            Public ReadOnly REFPKEYColumn As ModelColumn(Of [String])
            '   used for deserialization and when a clone of the table is given
            Protected Sub New()
                MyBase.New("BV_BENLNDBER")
                IDXColumn = New ModelColumn(Of [Int32])("IDX", 0, New ModelColumnFilter() {})
                PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing, New ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing, New ModelColumnFilter() {})

                AddColumns()
                InitClass()
            End Sub

            '   Cardinality_Relation: _1_x; _1_1; _x_x
            Public Sub New(parentTable As P5AKTEView.P5AKTETable)
                MyBase.New("BV_BENLNDBER", parentTable)
                IDXColumn = New ModelColumn(Of [Int32])("IDX", 0, New ModelColumnFilter() {})
                PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing, New ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing, New ModelColumnFilter() {})

                AddColumns()
                CreateChildTables()
                CreateRelation("BV_BENLNDBER_BENLNDBER", Me.Columns.Column("PKEY"), Me.Column("BENLNDBER", "REFPKEY"), True)
                CreateRelation("BV_BENLNDBER_BENABKOMMBER", Me.Columns.Column("PKEY"), Me.Column("BENABKOMMBER", "REFPKEY"), True)
                CreateRelation("BV_BENLNDBER_BENSTATBER", Me.Columns.Column("PKEY"), Me.Column("BENSTATBER", "REFPKEY"), True)
                CreateRelation("BV_BENLNDBER_BEMBER", Me.Columns.Column("PKEY"), Me.Column("BEMBER", "REFPKEY"), True)
                InitClass()
            End Sub

            '   used for deserialization and when a clone of the table is given
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New BV_BENLNDBERTable()
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            '   used while creating tables for filling a view
            Protected Sub AddColumns()
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
            End Sub

            '   used for setting up the table and all child tables
            Protected Overridable Sub CreateChildTables()
                Dim benlndberTable As New BENLNDBERTable(Me)
                Dim benabkommberTable As New BENABKOMMBERTable(Me)
                Dim benstatberTable As New BENSTATBERTable(Me)
                Dim bemberTable As New BEMBERTable(Me)
            End Sub

            '   CreateView
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New BV_BENLNDBERView(Me)
                ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then
                    Return New BV_BENLNDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New BV_BENLNDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_BENLNDBERRowView Then
                    Return New BV_BENLNDBERView(DirectCast(parentRow, BV_BENLNDBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_BENLNDBERTable.BV_BENLNDBERRow Then
                    Return New BV_BENLNDBERView(DirectCast(parentRow, BV_BENLNDBERTable.BV_BENLNDBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            '   NewRow
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_BENLNDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_BENLNDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Subtable
                End Get
            End Property

            Public Class BV_BENLNDBERRow
                Inherits ObroFen.Data.ModelRow

                '   used for creating a new row
                Public Sub New(table As BV_BENLNDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property IDX() As [Int32]
                    Get
                        Return Me.Get(DirectCast(_container, BV_BENLNDBERTable).IDXColumn)
                    End Get
                    Set(value As [Int32])
                        Me.Set(DirectCast(_container, BV_BENLNDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property PKEY() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BV_BENLNDBERTable).PKEYColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BV_BENLNDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BV_BENLNDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BV_BENLNDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ' return 1..1 related row, if none exists create one
                Public ReadOnly Property BENLNDBER_Row() As BENLNDBERTable.BENLNDBERRow
                    Get
                        Dim table As BENLNDBERTable = DirectCast(GetSafeChildTableProperties("BENLNDBER"), BENLNDBERTable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), BENLNDBERTable.BENLNDBERRow)
                        Else
                            Dim NewRow As BENLNDBERTable.BENLNDBERRow = DirectCast(table.NewRow(), BENLNDBERTable.BENLNDBERRow)
                            NewRow.PKEY = Guid.NewGuid().ToString("N")
                            NewRow.REFPKEY = PKEY
                            table.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property

                Public Property BENLND() As [String]
                    Get
                        Return BENLNDBER_Row.VALUEDB
                    End Get
                    Set(value As [String])
                        With BENLNDBER_Row
                            If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property BENLND_DESC() As [String]
                    Get
                        Return BENLNDBER_Row.VALUE
                    End Get
                End Property

                ' return 1..1 related row, if none exists create one
                Public ReadOnly Property BENABKOMMBER_Row() As BENABKOMMBERTable.BENABKOMMBERRow
                    Get
                        Dim table As BENABKOMMBERTable = DirectCast(GetSafeChildTableProperties("BENABKOMMBER"), BENABKOMMBERTable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), BENABKOMMBERTable.BENABKOMMBERRow)
                        Else
                            Dim NewRow As BENABKOMMBERTable.BENABKOMMBERRow = DirectCast(table.NewRow(), BENABKOMMBERTable.BENABKOMMBERRow)
                            NewRow.PKEY = Guid.NewGuid().ToString("N")
                            NewRow.REFPKEY = PKEY
                            table.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property

                Public Property BENABKOMM() As [String]
                    Get
                        Return BENABKOMMBER_Row.VALUEDB
                    End Get
                    Set(value As [String])
                        With BENABKOMMBER_Row
                            If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property BENABKOMM_DESC() As [String]
                    Get
                        Return BENABKOMMBER_Row.VALUE
                    End Get
                End Property

                ' return 1..1 related row, if none exists create one
                Public ReadOnly Property BENSTATBER_Row() As BENSTATBERTable.BENSTATBERRow
                    Get
                        Dim table As BENSTATBERTable = DirectCast(GetSafeChildTableProperties("BENSTATBER"), BENSTATBERTable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), BENSTATBERTable.BENSTATBERRow)
                        Else
                            Dim NewRow As BENSTATBERTable.BENSTATBERRow = DirectCast(table.NewRow(), BENSTATBERTable.BENSTATBERRow)
                            NewRow.PKEY = Guid.NewGuid().ToString("N")
                            NewRow.REFPKEY = PKEY
                            table.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property

                Public Property BENSTAT() As [String]
                    Get
                        Return BENSTATBER_Row.VALUEDB
                    End Get
                    Set(value As [String])
                        With BENSTATBER_Row
                            If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property BENSTAT_DESC() As [String]
                    Get
                        Return BENSTATBER_Row.VALUE
                    End Get
                End Property

                ' return 1..1 related row, if none exists create one
                Public ReadOnly Property BEMBER_Row() As BEMBERTable.BEMBERRow
                    Get
                        Dim table As BEMBERTable = DirectCast(GetSafeChildTableProperties("BEMBER"), BEMBERTable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), BEMBERTable.BEMBERRow)
                        Else
                            Dim NewRow As BEMBERTable.BEMBERRow = DirectCast(table.NewRow(), BEMBERTable.BEMBERRow)
                            NewRow.PKEY = Guid.NewGuid().ToString("N")
                            NewRow.REFPKEY = PKEY
                            table.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property

                Public Property BEM() As [String]
                    Get
                        Return BEMBER_Row.VALUEDB
                    End Get
                    Set(value As [String])
                        With BEMBER_Row
                            If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property BEM_DESC() As [String]
                    Get
                        Return BEMBER_Row.VALUE
                    End Get
                End Property
            End Class
        End Class

        Public Class BENLNDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of [String])
            Public ReadOnly REFPKEYColumn As ModelColumn(Of [String])
            Public ReadOnly IDXColumn As ModelColumn(Of [Int32])
            Public ReadOnly VALUEColumn As ModelColumn(Of [String])
            Public ReadOnly VALUEFICColumn As ModelColumn(Of [String])
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of [String])
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of [String])
            Public ReadOnly VALUEDBColumn As ModelColumn(Of [String])

            '   used for deserialization and when a clone of the table is given
            Protected Sub New()
                MyBase.New("BENLNDBER")
                PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing, New ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of [Int32])("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing, New ModelColumnFilter() {})

                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As BV_BENLNDBERTable)
                MyBase.New("BENLNDBER", parentTable)
                PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing, New ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of [Int32])("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing, New ModelColumnFilter() {})

                AddColumns()
                InitClass()
            End Sub

            '   used for deserialization and when a clone of the table is given
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New BENLNDBERTable()
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            '   used while creating tables for filling a view
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            '   NewRow
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BENLNDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BENLNDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ValueTable
                End Get
            End Property

            Public Class BENLNDBERRow
                Inherits ObroFen.Data.ModelRow

                '   used for creating a new row
                Public Sub New(table As BENLNDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENLNDBERTable).PKEYColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENLNDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENLNDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENLNDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As [Int32]
                    Get
                        Return Me.Get(DirectCast(_container, BENLNDBERTable).IDXColumn)
                    End Get
                    Set(value As [Int32])
                        Me.Set(DirectCast(_container, BENLNDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENLNDBERTable).VALUEColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENLNDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENLNDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENLNDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENLNDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENLNDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENLNDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENLNDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENLNDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENLNDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Public Class BENABKOMMBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of [String])
            Public ReadOnly REFPKEYColumn As ModelColumn(Of [String])
            Public ReadOnly IDXColumn As ModelColumn(Of [Int32])
            Public ReadOnly VALUEColumn As ModelColumn(Of [String])
            Public ReadOnly VALUEFICColumn As ModelColumn(Of [String])
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of [String])
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of [String])
            Public ReadOnly VALUEDBColumn As ModelColumn(Of [String])

            '   used for deserialization and when a clone of the table is given
            Protected Sub New()
                MyBase.New("BENABKOMMBER")
                PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing, New ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of [Int32])("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing, New ModelColumnFilter() {})

                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As BV_BENLNDBERTable)
                MyBase.New("BENABKOMMBER", parentTable)
                PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing, New ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of [Int32])("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing, New ModelColumnFilter() {})

                AddColumns()
                InitClass()
            End Sub

            '   used for deserialization and when a clone of the table is given
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New BENABKOMMBERTable()
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            '   used while creating tables for filling a view
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            '   NewRow
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BENABKOMMBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BENABKOMMBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ValueTable
                End Get
            End Property

            Public Class BENABKOMMBERRow
                Inherits ObroFen.Data.ModelRow

                '   used for creating a new row
                Public Sub New(table As BENABKOMMBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENABKOMMBERTable).PKEYColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENABKOMMBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENABKOMMBERTable).REFPKEYColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENABKOMMBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As [Int32]
                    Get
                        Return Me.Get(DirectCast(_container, BENABKOMMBERTable).IDXColumn)
                    End Get
                    Set(value As [Int32])
                        Me.Set(DirectCast(_container, BENABKOMMBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENABKOMMBERTable).VALUEColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENABKOMMBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENABKOMMBERTable).VALUEFICColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENABKOMMBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENABKOMMBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENABKOMMBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENABKOMMBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENABKOMMBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENABKOMMBERTable).VALUEDBColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENABKOMMBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Public Class BENSTATBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of [String])
            Public ReadOnly REFPKEYColumn As ModelColumn(Of [String])
            Public ReadOnly IDXColumn As ModelColumn(Of [Int32])
            Public ReadOnly VALUEColumn As ModelColumn(Of [String])
            Public ReadOnly VALUEFICColumn As ModelColumn(Of [String])
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of [String])
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of [String])
            Public ReadOnly VALUEDBColumn As ModelColumn(Of [String])

            '   used for deserialization and when a clone of the table is given
            Protected Sub New()
                MyBase.New("BENSTATBER")
                PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing, New ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of [Int32])("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing, New ModelColumnFilter() {})

                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As BV_BENLNDBERTable)
                MyBase.New("BENSTATBER", parentTable)
                PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing, New ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of [Int32])("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing, New ModelColumnFilter() {})

                AddColumns()
                InitClass()
            End Sub

            '   used for deserialization and when a clone of the table is given
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New BENSTATBERTable()
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            '   used while creating tables for filling a view
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            '   NewRow
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BENSTATBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BENSTATBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ValueTable
                End Get
            End Property

            Public Class BENSTATBERRow
                Inherits ObroFen.Data.ModelRow

                '   used for creating a new row
                Public Sub New(table As BENSTATBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENSTATBERTable).PKEYColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENSTATBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENSTATBERTable).REFPKEYColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENSTATBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As [Int32]
                    Get
                        Return Me.Get(DirectCast(_container, BENSTATBERTable).IDXColumn)
                    End Get
                    Set(value As [Int32])
                        Me.Set(DirectCast(_container, BENSTATBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENSTATBERTable).VALUEColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENSTATBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENSTATBERTable).VALUEFICColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENSTATBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENSTATBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENSTATBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENSTATBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENSTATBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BENSTATBERTable).VALUEDBColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BENSTATBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Public Class BEMBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of [String])
            Public ReadOnly REFPKEYColumn As ModelColumn(Of [String])
            Public ReadOnly IDXColumn As ModelColumn(Of [Int32])
            Public ReadOnly VALUEColumn As ModelColumn(Of [String])
            Public ReadOnly VALUEFICColumn As ModelColumn(Of [String])
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of [String])
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of [String])
            Public ReadOnly VALUEDBColumn As ModelColumn(Of [String])

            '   used for deserialization and when a clone of the table is given
            Protected Sub New()
                MyBase.New("BEMBER")
                PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing, New ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of [Int32])("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing, New ModelColumnFilter() {})

                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As BV_BENLNDBERTable)
                MyBase.New("BEMBER", parentTable)
                PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing, New ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of [Int32])("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing, New ModelColumnFilter() {})

                AddColumns()
                InitClass()
            End Sub

            '   used for deserialization and when a clone of the table is given
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New BEMBERTable()
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            '   used while creating tables for filling a view
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            '   NewRow
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BEMBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BEMBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ValueTable
                End Get
            End Property

            Public Class BEMBERRow
                Inherits ObroFen.Data.ModelRow

                '   used for creating a new row
                Public Sub New(table As BEMBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BEMBERTable).PKEYColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BEMBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BEMBERTable).REFPKEYColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BEMBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As [Int32]
                    Get
                        Return Me.Get(DirectCast(_container, BEMBERTable).IDXColumn)
                    End Get
                    Set(value As [Int32])
                        Me.Set(DirectCast(_container, BEMBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BEMBERTable).VALUEColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BEMBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BEMBERTable).VALUEFICColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BEMBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BEMBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BEMBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BEMBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BEMBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, BEMBERTable).VALUEDBColumn)
                    End Get
                    Set(value As [String])
                        Me.Set(DirectCast(_container, BEMBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class BV_BENLNDBERRowView
            Inherits ModelRowView


            <System.ComponentModel.DisplayName("BENLNDBER_DESC")> _
            Public Property BENLNDBER_VALUE() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BENLNDBER_VALUEColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BENLNDBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BENLNDBER_VALUEFIC")> _
            Public Property BENLNDBER_VALUEFIC() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BENLNDBER_VALUEFICColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BENLNDBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BENLNDBER_VALUEQMODE")> _
            Public Property BENLNDBER_VALUEQMODE() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BENLNDBER_VALUEQMODEColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BENLNDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BENLNDBER_VALUEINFOCONDPARAM")> _
            Public Property BENLNDBER_VALUEINFOCONDPARAM() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BENLNDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BENLNDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BENLNDBER")> _
            Public Property BENLNDBER_VALUEDB() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BENLNDBER_VALUEDBColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BENLNDBER_VALUEDBColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BENABKOMMBER_DESC")> _
            Public Property BENABKOMMBER_VALUE() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BENABKOMMBER_VALUEFIC")> _
            Public Property BENABKOMMBER_VALUEFIC() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEFICColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BENABKOMMBER_VALUEQMODE")> _
            Public Property BENABKOMMBER_VALUEQMODE() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEQMODEColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BENABKOMMBER_VALUEINFOCONDPARAM")> _
            Public Property BENABKOMMBER_VALUEINFOCONDPARAM() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BENABKOMMBER")> _
            Public Property BENABKOMMBER_VALUEDB() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEDBColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEDBColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BENSTATBER_DESC")> _
            Public Property BENSTATBER_VALUE() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BENSTATBER_VALUEColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BENSTATBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BENSTATBER_VALUEFIC")> _
            Public Property BENSTATBER_VALUEFIC() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BENSTATBER_VALUEFICColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BENSTATBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BENSTATBER_VALUEQMODE")> _
            Public Property BENSTATBER_VALUEQMODE() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BENSTATBER_VALUEQMODEColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BENSTATBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BENSTATBER_VALUEINFOCONDPARAM")> _
            Public Property BENSTATBER_VALUEINFOCONDPARAM() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BENSTATBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BENSTATBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BENSTATBER")> _
            Public Property BENSTATBER_VALUEDB() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BENSTATBER_VALUEDBColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BENSTATBER_VALUEDBColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BEMBER_DESC")> _
            Public Property BEMBER_VALUE() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BEMBER_VALUEColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BEMBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BEMBER_VALUEFIC")> _
            Public Property BEMBER_VALUEFIC() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BEMBER_VALUEFICColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BEMBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BEMBER_VALUEQMODE")> _
            Public Property BEMBER_VALUEQMODE() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BEMBER_VALUEQMODEColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BEMBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BEMBER_VALUEINFOCONDPARAM")> _
            Public Property BEMBER_VALUEINFOCONDPARAM() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BEMBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BEMBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BEMBER")> _
            Public Property BEMBER_VALUEDB() As [String]
                Get
                    Return Me.Get(DirectCast(_container, BV_BENLNDBERView).BEMBER_VALUEDBColumn)
                End Get
                Set(value As [String])
                    Me.Set(DirectCast(_container, BV_BENLNDBERView).BEMBER_VALUEDBColumn, value)
                End Set
            End Property


        End Class
    End Class
End Namespace
