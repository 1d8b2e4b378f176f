' Provides a flat, bindable view over a parameter table named WRAPWOFLST01 and its child table
' FICONTEXT, along with the typed tables and rows behind it. WRAPWOFLST01Table builds its columns,
' creates the FICONTEXT child table and links its PKEY to FICONTEXT.REFPKEY, while FICONTEXTTable
' holds the value columns for each parameter. WRAPWOFLST01View.CreateColumns takes both tables
' from _tables and publishes each data column under a prefixed name. NewRow wraps each table row
' in a WRAPWOFLST01RowView, whose properties read and write through those prefixed columns.
' WRAPWOFLST01Row.FICONTEXT_Row finds or creates the child row on demand, so merely reading a
' value can add a FICONTEXT row, and CreateView picks the view constructor from the runtime type
' of the parent row.
Option Explicit On
Option Infer On

Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants
Imports ObroFen.Data.Specialized
Imports ObroFen.Common
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Interfaces
Imports PO7DataClassLibrary.BaseTypes.PO.WRAPWOFL

Namespace BaseTypes.PO.WRAPWOFL

    Partial Public Class WRAPWOFLST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Projected columns of the view, one for each WRAPWOFLST01 data column that is exposed to
        ''' binding; PKEY, REFPKEY, REFPKEYMAIN, IDX and the two USERDAT columns of the table are
        ''' not projected. These fields are assigned only in CreateColumns and stay Nothing until it
        ''' has run.
        ''' </summary>
        Protected _WRAPWOFLST01_PARAMNAMEColumn As ModelColumn(Of String, String)
        Protected _WRAPWOFLST01_PARAMTYPEColumn As ModelColumn(Of String, String)
        Protected _WRAPWOFLST01_FIQMODEColumn As ModelColumn(Of String, String)
        Protected _WRAPWOFLST01_FIINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _WRAPWOFLST01_VALUEColumn As ModelColumn(Of String, String)
        Protected _WRAPWOFLST01_REQUIREDColumn As ModelColumn(Of Short, Short)
        ''' <summary>
        ''' Projected columns drawn from the FICONTEXT child table; that table's PKEY, REFPKEY and
        ''' IDX are left out, so a bound row sees only the value columns.
        ''' </summary>
        Protected _FICONTEXT_VALUEColumn As ModelColumn(Of String, String)
        Protected _FICONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FICONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FICONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FICONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _FICONTEXT_VALUE1Column As ModelColumn(Of String, String)
        Protected _FICONTEXT_VALUE2Column As ModelColumn(Of String, String)


        ' Konstruktoren
        Public Sub New(mt As WRAPWOFLST01Table)
            ' Builds a view over the given table with no parent row, which is the path CreateView
            ' takes when parentRow is Nothing. Every overload passes the same view name, whatever
            ' the parent.
            MyBase.New("WRAPWOFL_WRAPWOFLST01", mt)
        End Sub
        ''' <summary>
        ''' The four parent-row overloads differ only in the static type of parentRow, so CreateView
        ''' can forward an already type-checked parent together with its relation. Accepted parents
        ''' are a WRAPWOFL row or row view, or a row or row view of this view's own type.
        ''' </summary>
        Public Sub New(parentRow As WRAPWOFLView.WRAPWOFLRowView, relation As ModelRelation)
            MyBase.New("WRAPWOFL_WRAPWOFLST01", parentRow, relation)
        End Sub
        Public Sub New(parentRow As WRAPWOFLView.WRAPWOFLTable.WRAPWOFLRow, relation As ModelRelation)
            MyBase.New("WRAPWOFL_WRAPWOFLST01", parentRow, relation)
        End Sub
        Public Sub New(parentRow As WRAPWOFLST01RowView, relation As ModelRelation)
            MyBase.New("WRAPWOFL_WRAPWOFLST01", parentRow, relation)
        End Sub
        Public Sub New(parentRow As WRAPWOFLST01Table.WRAPWOFLST01Row, relation As ModelRelation)
            MyBase.New("WRAPWOFL_WRAPWOFLST01", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Builds the projected columns from the two tables registered in _tables under the keys
        ''' "WRAPWOFLST01" and "FICONTEXT". Both entries must be present and of the expected types,
        ''' otherwise the lookup or the CType fails before any column is added. The order of the
        ''' Columns.Add calls fixes the column order the view exposes.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim _WRAPWOFLST01 = CType(_tables.Value("WRAPWOFLST01"), WRAPWOFLST01Table)
            Dim _FICONTEXT = CType(_tables.Value("FICONTEXT"), FICONTEXTTable)


            ' Each column is first stored in its field and then added to Columns, so the public
            ' accessor returns the very instance that Columns holds.
            _WRAPWOFLST01_PARAMNAMEColumn = New ModelColumn(Of String, String)( _
                "WRAPWOFLST01_PARAMNAME", _
                _WRAPWOFLST01.PARAMNAMEColumn, _
                Nothing, _
                Nothing
            )
            Columns.Add(_WRAPWOFLST01_PARAMNAMEColumn)
            _WRAPWOFLST01_PARAMTYPEColumn = New ModelColumn(Of String, String)( _
                "WRAPWOFLST01_PARAMTYPE", _
                _WRAPWOFLST01.PARAMTYPEColumn, _
                Nothing, _
                Nothing
            )
            Columns.Add(_WRAPWOFLST01_PARAMTYPEColumn)
            _WRAPWOFLST01_FIQMODEColumn = New ModelColumn(Of String, String)( _
                "WRAPWOFLST01_FIQMODE", _
                _WRAPWOFLST01.FIQMODEColumn, _
                Nothing, _
                Nothing
            )
            Columns.Add(_WRAPWOFLST01_FIQMODEColumn)
            _WRAPWOFLST01_FIINFOCONDPARAMColumn = New ModelColumn(Of String, String)( _
                "WRAPWOFLST01_FIINFOCONDPARAM", _
                _WRAPWOFLST01.FIINFOCONDPARAMColumn, _
                Nothing, _
                Nothing
            )
            Columns.Add(_WRAPWOFLST01_FIINFOCONDPARAMColumn)
            ' The prefix keeps same-named source columns apart in one flat view: this is
            ' WRAPWOFLST01.VALUE as WRAPWOFLST01_VALUE, while FICONTEXT's own VALUE column appears
            ' further down as FICONTEXT_VALUE.
            _WRAPWOFLST01_VALUEColumn = New ModelColumn(Of String, String)( _
                "WRAPWOFLST01_VALUE", _
                _WRAPWOFLST01.VALUEColumn, _
                Nothing, _
                Nothing
            )
            Columns.Add(_WRAPWOFLST01_VALUEColumn)
            ' REQUIRED is the only numeric column; its last argument is 0 where the string columns
            ' pass Nothing, matching the 0 given to REQUIREDColumn in both table constructors.
            _WRAPWOFLST01_REQUIREDColumn = New ModelColumn(Of Short, Short)( _
                "WRAPWOFLST01_REQUIRED", _
                _WRAPWOFLST01.REQUIREDColumn, _
                Nothing, _
                0
            )
            Columns.Add(_WRAPWOFLST01_REQUIREDColumn)
            ' From here on, the source columns come from the FICONTEXT table rather than from
            ' WRAPWOFLST01.
            _FICONTEXT_VALUEColumn = New ModelColumn(Of String, String)( _
                "FICONTEXT_VALUE", _
                _FICONTEXT.VALUEColumn, _
                Nothing, _
                Nothing
            )
            Columns.Add(_FICONTEXT_VALUEColumn)
            _FICONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)( _
                "FICONTEXT_VALUEFIC", _
                _FICONTEXT.VALUEFICColumn, _
                Nothing, _
                Nothing
            )
            Columns.Add(_FICONTEXT_VALUEFICColumn)
            _FICONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)( _
                "FICONTEXT_VALUEQMODE", _
                _FICONTEXT.VALUEQMODEColumn, _
                Nothing, _
                Nothing
            )
            Columns.Add(_FICONTEXT_VALUEQMODEColumn)
            _FICONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)( _
                "FICONTEXT_VALUEINFOCONDPARAM", _
                _FICONTEXT.VALUEINFOCONDPARAMColumn, _
                Nothing, _
                Nothing
            )
            Columns.Add(_FICONTEXT_VALUEINFOCONDPARAMColumn)
            ' VALUEDB is the column that the row property WRAPWOFLST01Row.FICONTEXT reads and
            ' writes, while VALUE (projected above) holds the copy that FICONTEXT_DESC returns.
            _FICONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)( _
                "FICONTEXT_VALUEDB", _
                _FICONTEXT.VALUEDBColumn, _
                Nothing, _
                Nothing
            )
            Columns.Add(_FICONTEXT_VALUEDBColumn)
            ' VALUE1 and VALUE2 are the source columns that FICONTEXTTable.AddColumns tags with a
            ' "ColFunction" entry in ExtendedProperties.
            _FICONTEXT_VALUE1Column = New ModelColumn(Of String, String)( _
                "FICONTEXT_VALUE1", _
                _FICONTEXT.VALUE1Column, _
                Nothing, _
                Nothing
            )
            Columns.Add(_FICONTEXT_VALUE1Column)
            _FICONTEXT_VALUE2Column = New ModelColumn(Of String, String)( _
                "FICONTEXT_VALUE2", _
                _FICONTEXT.VALUE2Column, _
                Nothing, _
                Nothing
            )
            Columns.Add(_FICONTEXT_VALUE2Column)

        End Sub

        ''' <summary>
        ''' Read-only accessors for the projected columns; every property of WRAPWOFLST01RowView
        ''' goes through one of them, so each returns Nothing if it is read before CreateColumns has
        ''' run.
        ''' </summary>
        Public ReadOnly Property WRAPWOFLST01_PARAMNAMEColumn As ModelColumn(Of String, String)
            Get
                Return _WRAPWOFLST01_PARAMNAMEColumn
            End Get
        End Property
        Public ReadOnly Property WRAPWOFLST01_PARAMTYPEColumn As ModelColumn(Of String, String)
            Get
                Return _WRAPWOFLST01_PARAMTYPEColumn
            End Get
        End Property
        Public ReadOnly Property WRAPWOFLST01_FIQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _WRAPWOFLST01_FIQMODEColumn
            End Get
        End Property
        Public ReadOnly Property WRAPWOFLST01_FIINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _WRAPWOFLST01_FIINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property WRAPWOFLST01_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _WRAPWOFLST01_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property WRAPWOFLST01_REQUIREDColumn As ModelColumn(Of Short, Short)
            Get
                Return _WRAPWOFLST01_REQUIREDColumn
            End Get
        End Property
        Public ReadOnly Property FICONTEXT_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _FICONTEXT_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FICONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _FICONTEXT_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FICONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _FICONTEXT_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property FICONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _FICONTEXT_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FICONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _FICONTEXT_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property FICONTEXT_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _FICONTEXT_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property FICONTEXT_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _FICONTEXT_VALUE2Column
            End Get
        End Property
        ''' <summary>
        ''' Wraps a table row in a WRAPWOFLST01RowView owned by this view. The CType throws
        ''' InvalidCastException if the base passes in a row that is not a WRAPWOFLST01Row, so this
        ''' view only works over a WRAPWOFLST01Table.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New WRAPWOFLST01RowView(Me, CType(innerRow, WRAPWOFLST01Table.WRAPWOFLST01Row))
        End Function

        ''' <summary>
        ''' Must agree with the type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(WRAPWOFLST01RowView)
            End Get
        End Property


        Partial Public Class WRAPWOFLST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Columns of the table, in the order AddColumns registers them; PKEY is the only one
            ''' marked IsPKey. Because they are ReadOnly they can be assigned only in a constructor,
            ''' which is why both constructors repeat the same creation code.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly PARAMNAMEColumn As ModelColumn(Of String)
            Public ReadOnly PARAMTYPEColumn As ModelColumn(Of String)
            Public ReadOnly FIQMODEColumn As ModelColumn(Of String)
            Public ReadOnly FIINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly REQUIREDColumn As ModelColumn(Of Short)

            ' Konstruktor
            Protected Sub New()
                ' The parameterless constructor is used by Clone. Unlike the public constructor,
                ' it creates no FICONTEXT child table and no relation.
                MyBase.New("WRAPWOFLST01")
                ' The columns must exist before AddColumns, which adds these fields to Columns.
                ' IDX and REQUIRED are created with 0, the string columns without a second
                ' argument.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With { .IsPKey = True }
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                PARAMNAMEColumn = New ModelColumn(Of String)("PARAMNAME")
                PARAMTYPEColumn = New ModelColumn(Of String)("PARAMTYPE")
                FIQMODEColumn = New ModelColumn(Of String)("FIQMODE")
                FIINFOCONDPARAMColumn = New ModelColumn(Of String)("FIINFOCONDPARAM")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                REQUIREDColumn = New ModelColumn(Of Short)("REQUIRED", 0)

                ' AddColumns must follow the creation of the columns above, and InitClass runs
                ' last, after every column is registered.
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As WRAPWOFLView.WRAPWOFLTable)
                ' Table bound to its WRAPWOFL parent table; only this constructor also builds the
                ' FICONTEXT child table and the relation to it.
                MyBase.New("WRAPWOFLST01", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With { .IsPKey = True }
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                PARAMNAMEColumn = New ModelColumn(Of String)("PARAMNAME")
                PARAMTYPEColumn = New ModelColumn(Of String)("PARAMTYPE")
                FIQMODEColumn = New ModelColumn(Of String)("FIQMODE")
                FIINFOCONDPARAMColumn = New ModelColumn(Of String)("FIINFOCONDPARAM")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                REQUIREDColumn = New ModelColumn(Of Short)("REQUIRED", 0)

                AddColumns()
                ' CreateChildTables has to run before CreateRelation, because the relation looks
                ' up FICONTEXT.REFPKEY by table name, and that name can only resolve once the
                ' child table has been created.
                CreateChildTables()
                ' Links this table's PKEY to FICONTEXT.REFPKEY under the name
                ' "WRAPWOFLST01_FICONTEXT". WRAPWOFLST01Row.FICONTEXT_Row uses the same key pair
                ' when it sets REFPKEY = PKEY on a new child row.
                CreateRelation("WRAPWOFLST01_FICONTEXT", Columns.Column("PKEY"), Column("FICONTEXT", "REFPKEY"), True)
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clones through the protected constructor, so the new instance starts with the
                ' twelve columns but without the child table and relation that the parent-bound
                ' constructor adds.
                Return InitClone(New WRAPWOFLST01Table)
            End Function

            ''' <summary>
            ''' Registers the twelve columns in a fixed order, which defines their positions in
            ''' Columns; both constructors call it exactly once, right after creating the fields.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(PARAMNAMEColumn)
                Columns.Add(PARAMTYPEColumn)
                Columns.Add(FIQMODEColumn)
                Columns.Add(FIINFOCONDPARAMColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(REQUIREDColumn)

            End Sub

            ''' <summary>
            ''' Overridable hook that creates the child tables. The FICONTEXTTable is built with
            ''' this table as its parent, and the local variable is not used afterwards, so the
            ''' constructor's CreateRelation reaches the child only through the name "FICONTEXT".
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                ' Kindtabellen anlegen
                Dim _FICONTEXT = New FICONTEXTTable(Me)
            End Sub
            ''' <summary>
            ''' Chooses a view constructor from the runtime type of parentRow: Nothing gives a view
            ''' over this table alone, the four known row and row-view types are forwarded with
            ''' parentRelation, and any other type goes to the base implementation. For example, a
            ''' WRAPWOFLView.WRAPWOFLRowView parent matches the second branch and yields a
            ''' WRAPWOFLST01View bound to that row view and parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New WRAPWOFLST01View(Me)
                ElseIf TypeOf parentRow Is WRAPWOFLView.WRAPWOFLRowView Then
                    Return New WRAPWOFLST01View(CType(parentRow, WRAPWOFLView.WRAPWOFLRowView), parentRelation)
                ElseIf TypeOf parentRow Is WRAPWOFLView.WRAPWOFLTable.WRAPWOFLRow Then
                    Return New WRAPWOFLST01View(CType(parentRow, WRAPWOFLView.WRAPWOFLTable.WRAPWOFLRow), parentRelation)
                ElseIf TypeOf parentRow Is WRAPWOFLST01View.WRAPWOFLST01RowView Then
                    Return New WRAPWOFLST01View(CType(parentRow, WRAPWOFLST01View.WRAPWOFLST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is WRAPWOFLST01View.WRAPWOFLST01Table.WRAPWOFLST01Row Then
                    Return New WRAPWOFLST01View(CType(parentRow, WRAPWOFLST01View.WRAPWOFLST01Table.WRAPWOFLST01Row), parentRelation)
                Else

                    ' Parent types not listed above are handed to the base CreateView instead of
                    ' raising an error here.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function
            ''' <summary>
            ''' Every row created through NewRow gets its primary key from its RowIdentifier, so
            ''' PKEY is already filled before any caller sets it.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Rows should be created through this method rather than with New WRAPWOFLST01Row,
            ''' because only this path runs InitRow and fills PKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New WRAPWOFLST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(WRAPWOFLST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as Dependent, whereas FICONTEXTTable reports Lookup.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Dependent
                End Get
            End Property


            ''' <summary>
            ''' Typed row whose properties each cast _container to WRAPWOFLST01Table on every access
            ''' and then read or write the matching column; the cast fails if the row belongs to a
            ''' table of another type.
            ''' </summary>
            Public Class WRAPWOFLST01Row
                Inherits ObroFen.Data.ModelRow

                ' Konstruktor 
                Public Sub New(table As WRAPWOFLST01Table)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        ' PKEY is the key that FICONTEXT child rows point to through their
                        ' REFPKEY.
                        Return [Get](CType(_container, WRAPWOFLST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WRAPWOFLST01Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](CType(_container, WRAPWOFLST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WRAPWOFLST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](CType(_container, WRAPWOFLST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WRAPWOFLST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, WRAPWOFLST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WRAPWOFLST01Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](CType(_container, WRAPWOFLST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WRAPWOFLST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, WRAPWOFLST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, WRAPWOFLST01Table).IDXColumn, value)
                    End Set
                End Property
                Public Property PARAMNAME As String
                    Get
                        Return [Get](CType(_container, WRAPWOFLST01Table).PARAMNAMEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WRAPWOFLST01Table).PARAMNAMEColumn, value)
                    End Set
                End Property
                Public Property PARAMTYPE As String
                    Get
                        Return [Get](CType(_container, WRAPWOFLST01Table).PARAMTYPEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WRAPWOFLST01Table).PARAMTYPEColumn, value)
                    End Set
                End Property
                Public Property FIQMODE As String
                    Get
                        Return [Get](CType(_container, WRAPWOFLST01Table).FIQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WRAPWOFLST01Table).FIQMODEColumn, value)
                    End Set
                End Property
                Public Property FIINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, WRAPWOFLST01Table).FIINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WRAPWOFLST01Table).FIINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, WRAPWOFLST01Table).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WRAPWOFLST01Table).VALUEColumn, value)
                    End Set
                End Property
                Public Property REQUIRED As Short
                    Get
                        Return [Get](CType(_container, WRAPWOFLST01Table).REQUIREDColumn)
                    End Get
                    Set(value As Short)
                        [Set](CType(_container, WRAPWOFLST01Table).REQUIREDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get-or-create accessor for this row's FICONTEXT child row. It looks up this
                ''' row's PKEY in the index on FICONTEXT.REFPKEY; if there are matches it returns
                ''' the first and ignores any others, and if there are none it creates, links and
                ''' adds a new child row. Reading this property can therefore add a row to the child
                ''' table.
                ''' </summary>
                Public ReadOnly Property FICONTEXT_Row As FICONTEXTTable.FICONTEXTRow
                    Get
                        ' GetSafeChildTableProperties resolves the child table by its name, and
                        ' the CType requires the result to be a FICONTEXTTable.
                        Dim _tabFICONTEXT = CType(GetSafeChildTableProperties("FICONTEXT"), FICONTEXTTable), _FICONTEXT As FICONTEXTTable.FICONTEXTRow
                        Dim rows = _tabFICONTEXT.IndexContainer.GetIndex(_tabFICONTEXT.REFPKEYColumn).Rows(PKEY)
                        If rows.Count <> 0 Then
                            _FICONTEXT = rows(0)
                        Else
                            _FICONTEXT = _tabFICONTEXT.NewRow
                            ' NewRow has already set PKEY from the RowIdentifier through InitRow;
                            ' this line overwrites it with a fresh GUID in the "N" format, 32 hex
                            ' digits without hyphens.
                            _FICONTEXT.PKEY = Guid.NewGuid.ToString("N") ' PK zuweisen
                            ' This is the key the index lookup above searches for: for a parent
                            ' PKEY of "A1", the new child gets REFPKEY "A1", and a later lookup
                            ' for "A1" searches for exactly that value.
                            _FICONTEXT.REFPKEY = PKEY
                            ' The child row is added only after both its PKEY and its REFPKEY are
                            ' set.
                            _tabFICONTEXT.AddRow(_FICONTEXT)

                        End If
                        Return _FICONTEXT
                    End Get
                End Property

                ''' <summary>
                ''' The parameter's stored value, held in the child row's VALUEDB. Both the getter
                ''' and the setter go through FICONTEXT_Row, so either one may first create the
                ''' child row.
                ''' </summary>
                Public Property FICONTEXT As String
                    Get
                        Return FICONTEXT_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With FICONTEXT_Row
                            ' Writes only when the new value differs from VALUEDB according to
                            ' CommonFunctions.Compare.String. For example, with VALUEDB "X",
                            ' setting "X" leaves VALUE, VALUE1 and VALUE2 untouched, while setting
                            ' "Y" writes "Y" into both VALUEDB and VALUE.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                ' Daten wurden geändert
                                .VALUEDB = value ' In DB-Wert zurückschreiben
                                .VALUE = value ' Anzeige aktualisieren
                                ' VALUE1 (tagged "GALBETO") and VALUE2 (tagged "QMODE") are reset on
                                ' every real change. A new stored value therefore never keeps the
                                ' VALUE1 and VALUE2 from the value before.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If

                        End With
                    End Set
                End Property

                ' Kinddaten-Verweise auf Ausgangssystem (R/O)
                Public ReadOnly Property FICONTEXT_DESC As String
                    Get
                        ' Returns VALUE rather than VALUEDB; after a change through the FICONTEXT
                        ' setter both hold the same string, but code that writes VALUE directly
                        ' can make them differ.
                        Return FICONTEXT_Row.VALUE
                    End Get
                End Property

            End Class

        End Class


        Partial Public Class FICONTEXTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' FICONTEXT column fields, ReadOnly and therefore assigned only in the constructors.
            ''' PKEY is the primary key, and REFPKEY holds the PKEY of the owning WRAPWOFLST01 row,
            ''' as set by FICONTEXT_Row.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of String)

            ' Konstruktor
            Protected Sub New()
                ' Parameterless constructor used by Clone; apart from the missing parent it does
                ' the same work as the public constructor, since FICONTEXT creates no child tables
                ' or relations of its own.
                MyBase.New("FICONTEXT")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With { .IsPKey = True }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ModelColumn(Of String)("VALUE1")
                VALUE2Column = New ModelColumn(Of String)("VALUE2")

                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As WRAPWOFLST01Table)
                ' Called by WRAPWOFLST01Table.CreateChildTables, with that table as the parent.
                MyBase.New("FICONTEXT", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With { .IsPKey = True }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ModelColumn(Of String)("VALUE1")
                VALUE2Column = New ModelColumn(Of String)("VALUE2")

                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clones through the protected constructor; because both constructors call
                ' AddColumns, the clone gets the same ten columns and the same ColFunction tags.
                Return InitClone(New FICONTEXTTable)
            End Function

            ''' <summary>
            ''' Registers the ten columns in a fixed order. The ColFunction tags on VALUE1 and
            ''' VALUE2 are set here, each right after its column is added, so every FICONTEXTTable
            ''' instance carries them, clones included.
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
                Columns.Add(VALUE1Column) : VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column) : VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"

            End Sub

            ''' <summary>
            ''' Same rule as in WRAPWOFLST01Table.InitRow: PKEY starts as the RowIdentifier, and
            ''' FICONTEXT_Row replaces it with a GUID for the child rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FICONTEXTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FICONTEXTRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks FICONTEXT as a Lookup table, in contrast to the Dependent WRAPWOFLST01 table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Lookup
                End Get
            End Property


            ''' <summary>
            ''' Typed row over FICONTEXTTable; each property casts _container and reads or writes
            ''' one column, with no logic of its own. Keeping VALUE in step with VALUEDB and
            ''' resetting VALUE1 and VALUE2 happen only in WRAPWOFLST01Row.FICONTEXT, not in these
            ''' setters.
            ''' </summary>
            Public Class FICONTEXTRow
                Inherits ObroFen.Data.ModelRow

                ' Konstruktor 
                Public Sub New(table As FICONTEXTTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, FICONTEXTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FICONTEXTTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, FICONTEXTTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FICONTEXTTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, FICONTEXTTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, FICONTEXTTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, FICONTEXTTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FICONTEXTTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, FICONTEXTTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FICONTEXTTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, FICONTEXTTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FICONTEXTTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, FICONTEXTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FICONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, FICONTEXTTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FICONTEXTTable).VALUEDBColumn, value)
                    End Set
                End Property
                Public Property VALUE1 As String
                    Get
                        Return [Get](CType(_container, FICONTEXTTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FICONTEXTTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2 As String
                    Get
                        Return [Get](CType(_container, FICONTEXTTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FICONTEXTTable).VALUE2Column, value)
                    End Set
                End Property
            End Class

        End Class


        Partial Public Class WRAPWOFLST01RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Bindable properties of one view row, each reading or writing its projected column
            ''' through the owning WRAPWOFLST01View held in _container. DisplayName supplies the
            ''' label, which for most properties is the plain source column name.
            ''' </summary>
            <DisplayName("PARAMNAME")>
            Public Property WRAPWOFLST01_PARAMNAME As String
                Get
                    Return [Get](CType(_container, WRAPWOFLST01View).WRAPWOFLST01_PARAMNAMEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WRAPWOFLST01View).WRAPWOFLST01_PARAMNAMEColumn, value)
                End Set
            End Property
            <DisplayName("PARAMTYPE")>
            Public Property WRAPWOFLST01_PARAMTYPE As String
                Get
                    Return [Get](CType(_container, WRAPWOFLST01View).WRAPWOFLST01_PARAMTYPEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WRAPWOFLST01View).WRAPWOFLST01_PARAMTYPEColumn, value)
                End Set
            End Property
            <DisplayName("FIQMODE")>
            Public Property WRAPWOFLST01_FIQMODE As String
                Get
                    Return [Get](CType(_container, WRAPWOFLST01View).WRAPWOFLST01_FIQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WRAPWOFLST01View).WRAPWOFLST01_FIQMODEColumn, value)
                End Set
            End Property
            <DisplayName("FIINFOCONDPARAM")>
            Public Property WRAPWOFLST01_FIINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, WRAPWOFLST01View).WRAPWOFLST01_FIINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WRAPWOFLST01View).WRAPWOFLST01_FIINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled WRAPWOFLST01_DESC even though it carries the table's VALUE column.
            ''' </summary>
            <DisplayName("WRAPWOFLST01_DESC")>
            Public Property WRAPWOFLST01_VALUE As String
                Get
                    Return [Get](CType(_container, WRAPWOFLST01View).WRAPWOFLST01_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WRAPWOFLST01View).WRAPWOFLST01_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The only Short property; its projected column was created with 0 where the string
            ''' columns were given Nothing.
            ''' </summary>
            <DisplayName("REQUIRED")>
            Public Property WRAPWOFLST01_REQUIRED As Short
                Get
                    Return [Get](CType(_container, WRAPWOFLST01View).WRAPWOFLST01_REQUIREDColumn)
                End Get
                Set(value As Short)
                    [Set](CType(_container, WRAPWOFLST01View).WRAPWOFLST01_REQUIREDColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' FICONTEXT's VALUE column is labelled FICONTEXT_DESC, matching the row property
            ''' FICONTEXT_DESC, which returns the same VALUE.
            ''' </summary>
            <DisplayName("FICONTEXT_DESC")>
            Public Property FICONTEXT_VALUE As String
                Get
                    Return [Get](CType(_container, WRAPWOFLST01View).FICONTEXT_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WRAPWOFLST01View).FICONTEXT_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("FICONTEXT_VALUEFIC")>
            Public Property FICONTEXT_VALUEFIC As String
                Get
                    Return [Get](CType(_container, WRAPWOFLST01View).FICONTEXT_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WRAPWOFLST01View).FICONTEXT_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("FICONTEXT_VALUEQMODE")>
            Public Property FICONTEXT_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, WRAPWOFLST01View).FICONTEXT_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WRAPWOFLST01View).FICONTEXT_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("FICONTEXT_VALUEINFOCONDPARAM")>
            Public Property FICONTEXT_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, WRAPWOFLST01View).FICONTEXT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WRAPWOFLST01View).FICONTEXT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is labelled FICONTEXT, like the row property FICONTEXT that stores into it.
            ''' This setter writes only the projected column, so it neither copies the value into
            ''' VALUE nor clears VALUE1 and VALUE2, as WRAPWOFLST01Row.FICONTEXT does.
            ''' </summary>
            <DisplayName("FICONTEXT")>
            Public Property FICONTEXT_VALUEDB As String
                Get
                    Return [Get](CType(_container, WRAPWOFLST01View).FICONTEXT_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WRAPWOFLST01View).FICONTEXT_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE1 and VALUE2 can be edited directly here, but any later real change made
            ''' through WRAPWOFLST01Row.FICONTEXT sets both back to Nothing.
            ''' </summary>
            <DisplayName("FICONTEXT_VALUE1")>
            Public Property FICONTEXT_VALUE1 As String
                Get
                    Return [Get](CType(_container, WRAPWOFLST01View).FICONTEXT_VALUE1Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, WRAPWOFLST01View).FICONTEXT_VALUE1Column, value)
                End Set
            End Property
            <DisplayName("FICONTEXT_VALUE2")>
            Public Property FICONTEXT_VALUE2 As String
                Get
                    Return [Get](CType(_container, WRAPWOFLST01View).FICONTEXT_VALUE2Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, WRAPWOFLST01View).FICONTEXT_VALUE2Column, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
