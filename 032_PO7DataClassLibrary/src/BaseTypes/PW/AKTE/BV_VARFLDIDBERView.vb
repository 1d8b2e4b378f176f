' Models a detail value attached to P5AKTE records as two linked in-memory tables and a flattened
' view over them. BV_VARFLDIDBERTable sits under a P5AKTE table, keys its rows by PKEY and owns a
' nested VARFLDIDBERTable whose rows point back through REFPKEY. Each outer row reaches its detail
' row through VARFLDIDBER_Row, which creates and adds the detail row the first time it is read;
' VARFLD and VARFLD_DESC read and write the detail's VALUEDB and VALUE through it.
' BV_VARFLDIDBERView wraps ten detail columns under a "VARFLDIDBER_" prefix so
' BV_VARFLDIDBERRowView can expose them as typed properties. The outer table's constructor must
' build the nested table before it creates the relation, and the view's CreateColumns expects that
' nested table to be present.
Imports PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_VARFLDIDBERView.VARFLDIDBERTable
Imports PO7DataClassLibrary.BaseTypes.PW.AKTE.P5AKTEView
Imports PO7DataClassLibrary.BaseTypes.PW.AKTE.P5AKTEView.P5AKTETable
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Collections

Namespace BaseTypes.PW.AKTE

    Partial Public Class BV_VARFLDIDBERView
        Inherits ObroFen.Data.Specialized.ModelView


        ' BV_VARFLDIDBER: Constructors
        ' BV_VARFLDIDBER: Constructors: Default, ParentRow, and ParentTable

        Public Sub New( _
                       ByVal mt As BV_VARFLDIDBERView.BV_VARFLDIDBERTable)

            ' Builds a view bound straight to the table with no parent row; CreateView uses this
            ' overload when it receives no parent row. Every constructor passes the same view name
            ' "P5AKTE_BV_VARFLDIDBER" to the base.
            MyBase.New("P5AKTE_BV_VARFLDIDBER", mt)
        End Sub

        ''' <summary>
        ''' Builds the view under a P5AKTE row view through the given relation; the four parent-row
        ''' overloads differ only in the parent's type, so CreateView can pick one by the row's
        ''' runtime type.
        ''' </summary>
        Public Sub New( _
                       ByVal parentRow As P5AKTEView.P5AKTERowView, _
                       ByVal relation As ObroFen.Data.ModelRelation _
                       )

            MyBase.New("P5AKTE_BV_VARFLDIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Plain-row counterpart of the overload above, for a P5AKTE table row that is not wrapped
        ''' in a row view.
        ''' </summary>
        Public Sub New( _
                       ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, _
                       ByVal relation As ObroFen.Data.ModelRelation _
                       )

            MyBase.New("P5AKTE_BV_VARFLDIDBER", parentRow, relation)

        End Sub
        ''' <summary>
        ''' Lets a BV_VARFLDIDBER row view act as the parent, so views of this kind can hang below
        ''' one another through a relation.
        ''' </summary>
        Public Sub New( _
                       ByVal parentRow As BV_VARFLDIDBERView.BV_VARFLDIDBERRowView, _
                       ByVal relation As ObroFen.Data.ModelRelation _
                       )

            MyBase.New("P5AKTE_BV_VARFLDIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Plain-row counterpart of the overload above, taking the table's own BV_VARFLDIDBERRow.
        ''' </summary>
        Public Sub New( _
                       ByVal parentRow As BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow, _
                       ByVal relation As ObroFen.Data.ModelRelation _
                       )

            MyBase.New("P5AKTE_BV_VARFLDIDBER", parentRow, relation)

        End Sub

        ' BV_VARFLDIDBER: Columns
        ' BV_VARFLDIDBER: Columns: Columns and Properties from BaseTable "VARFLDIDBER" (BaseView: "P5AKTE_VARFLDIDBER")

        Protected _VARFLDIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        ''' <summary>
        ''' Each of these fields is assigned once in CreateColumns and read back through the
        ''' matching read-only property; until CreateColumns has run they hold Nothing, and the row
        ''' view's properties would pass Nothing on.
        ''' </summary>
        Protected _VARFLDIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _VARFLDIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _VARFLDIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _VARFLDIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _VARFLDIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _VARFLDIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _VARFLDIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _VARFLDIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _VARFLDIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)

        ''' <summary>
        ''' Base hook that builds the view's columns from the nested detail table, one view column
        ''' per detail column except PKEY, REFPKEY and IDX.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' The double cast needs _tables to be the peer-to-peer dictionary and its
            ' "VARFLDIDBER" entry to be a VARFLDIDBERTable; any other type throws
            ' InvalidCastException here.
            Dim t As BV_VARFLDIDBERView.VARFLDIDBERTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of System.String, ObroFen.Data.ModelTable)).Value("VARFLDIDBER"), BV_VARFLDIDBERView.VARFLDIDBERTable)

            ' BV_VARFLDIDBER: Columns: CreateColumns properties from BaseTable VARFLDIDBER (BaseView  'P5AKTE_VARFLDIDBER').

            Me._VARFLDIDBER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("VARFLDIDBER_ID", t.IDColumn,  , Nothing)
            ' Each view column is named "VARFLDIDBER_" plus the detail column's name and is built
            ' over that column of t. The same create-then-add pair repeats for the nine other
            ' columns, so a new detail column shows up in the view only if it gets a field, a pair
            ' here and a property below.
            MyBase.Columns.Add(Me._VARFLDIDBER_IDColumn)

            Me._VARFLDIDBER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("VARFLDIDBER_IDFIC", t.IDFICColumn,  , Nothing)
            MyBase.Columns.Add(Me._VARFLDIDBER_IDFICColumn)

            Me._VARFLDIDBER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("VARFLDIDBER_IDQMODE", t.IDQMODEColumn,  , Nothing)
            MyBase.Columns.Add(Me._VARFLDIDBER_IDQMODEColumn)

            Me._VARFLDIDBER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("VARFLDIDBER_IDINFOCONDPARAM", t.IDINFOCONDPARAMColumn,  , Nothing)
            MyBase.Columns.Add(Me._VARFLDIDBER_IDINFOCONDPARAMColumn)

            Me._VARFLDIDBER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("VARFLDIDBER_IDDB", t.IDDBColumn,  , Nothing)
            MyBase.Columns.Add(Me._VARFLDIDBER_IDDBColumn)

            ' VALUE and VALUEDB are separate columns: the table row's VARFLD reads VALUEDB,
            ' VARFLD_DESC reads VALUE, and the VARFLD setter writes both.
            Me._VARFLDIDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("VARFLDIDBER_VALUE", t.VALUEColumn,  , Nothing)
            MyBase.Columns.Add(Me._VARFLDIDBER_VALUEColumn)

            Me._VARFLDIDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("VARFLDIDBER_VALUEFIC", t.VALUEFICColumn,  , Nothing)
            MyBase.Columns.Add(Me._VARFLDIDBER_VALUEFICColumn)

            Me._VARFLDIDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("VARFLDIDBER_VALUEQMODE", t.VALUEQMODEColumn,  , Nothing)
            MyBase.Columns.Add(Me._VARFLDIDBER_VALUEQMODEColumn)

            Me._VARFLDIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("VARFLDIDBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn,  , Nothing)
            MyBase.Columns.Add(Me._VARFLDIDBER_VALUEINFOCONDPARAMColumn)

            Me._VARFLDIDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("VARFLDIDBER_VALUEDB", t.VALUEDBColumn,  , Nothing)
            MyBase.Columns.Add(Me._VARFLDIDBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' These accessors hand out the column objects made in CreateColumns; the row view's
        ''' properties pass them to [Get] and [Set] to read and write values.
        ''' </summary>
        Public ReadOnly Property VARFLDIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _VARFLDIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _VARFLDIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _VARFLDIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _VARFLDIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _VARFLDIDBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _VARFLDIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _VARFLDIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _VARFLDIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _VARFLDIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _VARFLDIDBER_VALUEDBColumn
            End Get
        End Property

        ' BV_VARFLDIDBER: Rows

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Wraps each inner row in the typed row view; the cast expects a BV_VARFLDIDBERRow,
            ' which the table's NewRow produces, and throws InvalidCastException for any other row
            ' type.
            Return New BV_VARFLDIDBERView.BV_VARFLDIDBERRowView(Me, DirectCast(innerRow, BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow))
        End Function

        ' BV_VARFLDIDBER: Extras, Finishes:

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Matches the wrapper type that NewRow above returns.
                Return GetType(BV_VARFLDIDBERView.BV_VARFLDIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Outer table of the pair: three columns of its own plus the nested VARFLDIDBERTable,
        ''' whose rows refer back to it through REFPKEY.
        ''' </summary>
        Public Class BV_VARFLDIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ' BV_VARFLDIDBER: Table: Columns

            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32) = _
                            New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", Nothing)

            ''' <summary>
            ''' PKEY is this table's only key column; InitRow fills it from the row identifier, and
            ''' detail rows store it in their REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                            New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With _
                            { _
                             .IsPKey = True _
                            }

            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                            New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)


            ' BV_VARFLDIDBER: Constructors
            ' BV_VARFLDIDBER: Constructors: Default (nothingParent) and ParentTable
            Protected Sub New()

                ' Within this file only Clone calls this constructor. It adds the three columns
                ' and runs InitClass but creates neither the nested table nor the relation, so a
                ' table built this way has no VARFLDIDBER child.
                MyBase.New("BV_VARFLDIDBER")

                AddColumns()
                InitClass()
            End Sub

            Public Sub New( _
                       ByVal parentTable As P5AKTEView.P5AKTETable _
                           )

                MyBase.New("BV_VARFLDIDBER", parentTable)

                ' Columns are added first because the relation below looks up PKEY by name.
                AddColumns()
                ' The nested table has to exist before CreateRelation, since Column("VARFLDIDBER",
                ' "REFPKEY") finds it by name.
                CreateChildTables()
                ' Ties this table's PKEY to the detail's REFPKEY, the same pairing VARFLDIDBER_Row
                ' follows by hand through an index on REFPKEY.
                CreateRelation("BV_VARFLDIDBER_VARFLDIDBER", Columns.Column("PKEY"), Column("VARFLDIDBER", "REFPKEY"), True)
                ' InitClass runs last in both constructors, after the columns and, here, the
                ' nested table and relation are in place.
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns a new, empty table of this type: no rows are copied, only Expressions and
            ''' ExtendedProperties, and because the parameterless constructor is used the copy has
            ''' no parent, nested table or relation.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Dim dataTable As BV_VARFLDIDBERView.BV_VARFLDIDBERTable = _
                        New BV_VARFLDIDBERView.BV_VARFLDIDBERTable()


                Expressions.CopyTo(dataTable.Expressions)
                ExtendedProperties.CopyTo(dataTable.ExtendedProperties)
                Return dataTable
            End Function

            ''' <summary>
            ''' The column objects are instance field initialisers, so each table instance adds its
            ''' own three column objects, not shared ones.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
            End Sub

            ' BV_VARFLDIDBER: Table: Extras: Create Child Tables

            Protected Overridable Sub CreateChildTables()
                ' BV_VARFLDIDBER: Table: BaseTable "VARFLDIDBER" (BaseView "P5AKTE_VARFLDIDBER")
                Dim dummy_VARFLDIDBER As New BV_VARFLDIDBERView.VARFLDIDBERTable(Me)

            End Sub

            ' BV_VARFLDIDBER: Table: CreateView

            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, _
                                                 ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

                ' Dispatches on the parent row's runtime type: no parent gives a table-bound view,
                ' each of the four known row types gets its matching constructor, and any other
                ' type falls through to the base implementation. When parentRow is Nothing the
                ' relation is not used.
                If parentRow Is Nothing Then
                    Return New BV_VARFLDIDBERView(Me)
                ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then
                    ' A P5AKTE parent is the normal owner, as the public table constructor places
                    ' this table under a P5AKTETable.
                    Return New BV_VARFLDIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New BV_VARFLDIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_VARFLDIDBERView.BV_VARFLDIDBERRowView Then
                    ' The last two branches let a BV_VARFLDIDBER row itself be the parent of
                    ' another view of this kind.
                    Return New BV_VARFLDIDBERView(CType(parentRow, BV_VARFLDIDBERView.BV_VARFLDIDBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow Then
                    Return New BV_VARFLDIDBERView(CType(parentRow, BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function

            ' BV_VARFLDIDBER: Table: New Row etc (template section)

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Seeds the primary key with the row's RowIdentifier so a fresh row has a key
                ' before anything else is set; outer rows made by NewRow keep this value unless
                ' PKEY is assigned later.
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Rows made here always pass through InitRow and so carry a key; a row built with
                ' the BV_VARFLDIDBERRow constructor alone does not get one.
                Return InitRow(New BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' The outer table reports the View kind, while the nested VARFLDIDBERTable
                    ' reports Table.
                    Return PatConstants.enumTableKind.View
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the outer table; every property casts _container to BV_VARFLDIDBERTable
            ''' to find its column, so the row only works inside such a table.
            ''' </summary>
            Public Class BV_VARFLDIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New( _
                               ByVal table As BV_VARFLDIDBERView.BV_VARFLDIDBERTable _
                               )

                    MyBase.New(table)
                End Sub

                ' BV_VARFLDIDBER: Rows: Columns and Properties

                Public Property IDX() As System.Int32
                    Get
                        Return [Get](DirectCast(_container, BV_VARFLDIDBERView.BV_VARFLDIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        [Set](DirectCast(_container, BV_VARFLDIDBERView.BV_VARFLDIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property PKEY() As System.String
                    Get
                        ' PKEY is what detail rows store in REFPKEY; if it changes after
                        ' VARFLDIDBER_Row has created a detail, the old detail no longer matches
                        ' and the next read creates a second one under the new key.
                        Return [Get](DirectCast(_container, BV_VARFLDIDBERView.BV_VARFLDIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](DirectCast(_container, BV_VARFLDIDBERView.BV_VARFLDIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As System.String
                    Get
                        Return [Get](DirectCast(_container, BV_VARFLDIDBERView.BV_VARFLDIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](DirectCast(_container, BV_VARFLDIDBERView.BV_VARFLDIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns this row's detail row, creating and adding one if none exists yet. Even
                ''' reading this property, or VARFLD and VARFLD_DESC that use it, can therefore add
                ''' a row to the nested table.
                ''' </summary>
                Public ReadOnly Property VARFLDIDBER_Row As BV_VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
                    Get
                        ' GetSafeChildTableProperties returns the nested table named
                        ' "VARFLDIDBER"; the cast requires it to be a VARFLDIDBERTable.
                        Dim val As BV_VARFLDIDBERView.VARFLDIDBERTable = _
                                   DirectCast(GetSafeChildTableProperties("VARFLDIDBER"), BV_VARFLDIDBERView.VARFLDIDBERTable)

                        ' The lookup goes through the nested table's index on REFPKEY, the column
                        ' that CreateRelation ties to PKEY.
                        Dim rowIndex As ObroFen.Data.Indices.Index = val.IndexContainer.GetIndex((New ObroFen.Data.ModelColumn() _
                                   {val.REFPKEYColumn}))
                        ' Collects every detail row whose REFPKEY equals this row's PKEY; for
                        ' example a row with PKEY "A1" matches each detail whose REFPKEY is "A1".
                        Dim filteredTargetRows As ObroFen.Data.Collections.ModelRowCollection = rowIndex.Rows(PKEY)
                        Dim row As BV_VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow

                        ' When several details match, only the first in the collection is
                        ' returned; the others are never read through this property.
                        If filteredTargetRows.Count <> 0 Then
                            row = DirectCast(filteredTargetRows(0), BV_VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                        Else
                            ' No detail exists yet: the new row goes through the nested table's
                            ' InitRow, which seeds PKEY from the row identifier before that value
                            ' is replaced just below.
                            row = DirectCast(val.NewRow, BV_VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)

                            ' The detail key becomes a fresh GUID in "N" format, 32 hexadecimal
                            ' digits with no hyphens.
                            row.PKEY = System.Guid.NewGuid().ToString("N")
                            ' Links the detail back to this row, so the next read finds it through
                            ' the REFPKEY index instead of creating another one.
                            row.REFPKEY = Me.PKEY
                            ' The row is added only after both keys are set, so it enters the
                            ' table already linked to this row.
                            val.AddRow(row)

                        End If

                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' The detail's VALUEDB exposed as this row's field; reading it can create the
                ''' detail row as described for VARFLDIDBER_Row.
                ''' </summary>
                Public Property VARFLD() As String
                    Get
                        Return VARFLDIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The detail row is fetched once and reused for the comparison and both
                        ' writes; this call may itself create it.
                        Dim row As BV_VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow = _
                                VARFLDIDBER_Row
                        ' Writes only when the new value differs by ObroFen's string comparison,
                        ' so assigning the current value again leaves both columns untouched.
                        If ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) = False Then
                            row.VALUEDB = value
                            ' VALUE receives the same text as VALUEDB, so after this setter VARFLD
                            ' and VARFLD_DESC read equal until one column is changed elsewhere,
                            ' for example through the row view's VARFLDIDBER_VALUE.
                            row.VALUE = value
                        End If
                        row = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE, the column the row view labels "VARFLDIDBER_DESC"; like VARFLD it
                ''' creates the detail row when none exists.
                ''' </summary>
                Public ReadOnly Property VARFLD_DESC() As String
                    Get
                        Return VARFLDIDBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Nested detail table: each row carries PKEY, a REFPKEY holding an outer row's PKEY, IDX,
        ''' and two parallel groups of five string columns, one starting with ID and one with VALUE.
        ''' </summary>
        Public Class VARFLDIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ' BV_VARFLDIDBER: Columns: Columns and Properties
            ' BV_VARFLDIDBER: Columns: Columns and Properties from BaseTable "VARFLDIDBER" (BaseView: "P5AKTE_VARFLDIDBER")

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                                                        New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With _
                                                                                                        { _
                                                                                                         .IsPKey = True _
                                                                                                        }
            ''' <summary>
            ''' VARFLDIDBER_Row finds details through an index on this column, matching it against
            ''' the outer row's PKEY.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                                                        New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32) = _
                                                                                        New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", Nothing)
            ''' <summary>
            ''' ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB form one group, mirrored by the VALUE
            ''' group below; the view wraps all ten under the "VARFLDIDBER_" prefix.
            ''' </summary>
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                                                       New ObroFen.Data.Generic.ModelColumn(Of System.String)("ID", Nothing)
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                                                       New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                                                       New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                                                       New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                                                       New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                                                       New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                                                       New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                                                       New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                        New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB backs the outer row's VARFLD and is the column its setter compares before
            ''' writing.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                        New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)


            ' BV_VARFLDIDBER: Constructors
            ' BV_VARFLDIDBER: Constructors: Default (nothingParent) and ParentTable
            Protected Sub New()

                ' Within this file only Clone calls this constructor, which gives a table with its
                ' columns but no parent table.
                MyBase.New("VARFLDIDBER")

                AddColumns()
                InitClass()
            End Sub

            Public Sub New( _
                               ByVal parentTable As BV_VARFLDIDBERView.BV_VARFLDIDBERTable _
                               )

                ' "VARFLDIDBER" is the name CreateRelation, GetSafeChildTableProperties and the
                ' view's CreateColumns use to find this table, so those lookups depend on it
                ' staying the same.
                MyBase.New("VARFLDIDBER", parentTable)

                AddColumns()
                InitClass()

            End Sub


            ''' <summary>
            ''' Same pattern as the outer Clone: an empty table of this type with Expressions and
            ''' ExtendedProperties copied and, built by the parameterless constructor, no parent
            ''' table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Dim dataTable As BV_VARFLDIDBERView.VARFLDIDBERTable = _
                        New BV_VARFLDIDBERView.VARFLDIDBERTable()


                Expressions.CopyTo(dataTable.Expressions)
                ExtendedProperties.CopyTo(dataTable.ExtendedProperties)
                Return dataTable
            End Function

            ''' <summary>
            ''' Adds all thirteen columns in a fixed order: the two keys, IDX, then the ID group and
            ''' the VALUE group.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.IDColumn)
                Columns.Add(Me.IDFICColumn)
                Columns.Add(Me.IDQMODEColumn)
                Columns.Add(Me.IDINFOCONDPARAMColumn)
                Columns.Add(Me.IDDBColumn)
                Columns.Add(Me.VALUEColumn)
                Columns.Add(Me.VALUEFICColumn)
                Columns.Add(Me.VALUEQMODEColumn)
                Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Columns.Add(Me.VALUEDBColumn)
            End Sub


            ' BV_VARFLDIDBER: Table: New Row etc (template section)

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Seeds PKEY with the row identifier; for the details it creates, VARFLDIDBER_Row
                ' replaces this with a GUID right after.
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' VARFLDIDBER_Row relies on this override to get a VARFLDIDBERRow it can cast, and
                ' on InitRow having run.
                Return InitRow(New BV_VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Reports Table, unlike the outer BV_VARFLDIDBERTable which reports View.
                    Return PatConstants.enumTableKind.Table
                End Get
            End Property

            ''' <summary>
            ''' Typed detail row; every accessor casts _container to VARFLDIDBERTable, so the row
            ''' only works inside such a table.
            ''' </summary>
            Public Class VARFLDIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New( _
                                       ByVal table As BV_VARFLDIDBERView.VARFLDIDBERTable _
                                       )

                    MyBase.New(table)
                End Sub

                ' BV_VARFLDIDBER: Columns: Columns and Properties from BaseTable "VARFLDIDBER" (BaseView: "P5AKTE_VARFLDIDBER")

                Public Property PKEY() As System.String
                    Get
                        Return [Get](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As System.String
                    Get
                        Return [Get](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As System.Int32
                    Get
                        Return [Get](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        [Set](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID() As System.String
                    Get
                        Return [Get](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC() As System.String
                    Get
                        Return [Get](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE() As System.String
                    Get
                        Return [Get](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As System.String
                    Get
                        Return [Get](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB() As System.String
                    Get
                        Return [Get](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                Public Property VALUE() As System.String
                    Get
                        ' The outer VARFLD setter writes this column together with VALUEDB, but a
                        ' direct set here changes VALUE alone.
                        Return [Get](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As System.String)
                        [Set](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property
                Public Property VALUEFIC() As System.String
                    Get
                        Return [Get](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As System.String
                    Get
                        Return [Get](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As System.String
                    Get
                        Return [Get](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As System.String
                    Get
                        ' The outer VARFLD getter returns this value, so reading VARFLD gives
                        ' whatever was last stored in VALUEDB.
                        Return [Get](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](DirectCast(_container, BV_VARFLDIDBERView.VARFLDIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class BV_VARFLDIDBERRowView
            Inherits ObroFen.Data.ModelRowView

            ' BV_VARFLDIDBER: Columns: Columns and Properties from BaseTable "VARFLDIDBER" (BaseView: "P5AKTE_VARFLDIDBER")

            <System.ComponentModel.DisplayName("VARFLDIDBER_ID")> _
            Public Property VARFLDIDBER_ID() As System.String
                Get
                    ' Each row-view property casts _container to BV_VARFLDIDBERView and hands the
                    ' column object built in CreateColumns to the generic [Get] or [Set], so the
                    ' row view must belong to such a view whose columns have been created.
                    Return [Get](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VARFLDIDBER_IDFIC")> _
            Public Property VARFLDIDBER_IDFIC() As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDFICColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VARFLDIDBER_IDQMODE")> _
            Public Property VARFLDIDBER_IDQMODE() As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VARFLDIDBER_IDINFOCONDPARAM")> _
            Public Property VARFLDIDBER_IDINFOCONDPARAM() As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VARFLDIDBER_IDDB")> _
            Public Property VARFLDIDBER_IDDB() As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDDBColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name "VARFLDIDBER_DESC" differs from the property name and matches
            ''' VARFLD_DESC on the table row, which reads the same VALUE column. Setting it changes
            ''' VALUE only; VALUEDB keeps its value.
            ''' </summary>
            <System.ComponentModel.DisplayName("VARFLDIDBER_DESC")> _
            Public Property VARFLDIDBER_VALUE() As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VARFLDIDBER_VALUEFIC")> _
            Public Property VARFLDIDBER_VALUEFIC() As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VARFLDIDBER_VALUEQMODE")> _
            Public Property VARFLDIDBER_VALUEQMODE() As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VARFLDIDBER_VALUEINFOCONDPARAM")> _
            Public Property VARFLDIDBER_VALUEINFOCONDPARAM() As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as plain "VARFLDIDBER": this is the VALUEDB column that VARFLD reads. A set
            ''' through here changes VALUEDB alone and, unlike the VARFLD setter, leaves VALUE as it
            ''' was.
            ''' </summary>
            <System.ComponentModel.DisplayName("VARFLDIDBER")> _
            Public Property VARFLDIDBER_VALUEDB() As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class

End Namespace
