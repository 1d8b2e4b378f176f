#Region "Imports"

Option Strict On
Option Explicit On
Option Infer Off

Imports ObroFen
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

#End Region

Namespace BaseTypes.PS.CMIS


Partial Public Class CMISST01View

#Region "Base Classes"

    Partial Public Class LFLDKEYTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Child table LFLDKEY under CMISST01Table. REFPKEY holds the PKEY of the owning CMISST01
        ''' row. CMISST01Row.LFLDKEY_Row reads only the first row per parent and creates one when
        ''' none exists.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' REFPKEY is a plain string column with no constraint set in this table. Nothing shown
        ''' here checks that it names an existing parent row.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only Int32 column. The table gives it no default and no ordering rule.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Int32)
        ''' <summary>
        ''' Each field name is its column name plus Column. For example, VALUEFICColumn is created
        ''' with the name VALUEFIC.
        ''' </summary>
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' VALUE1 to VALUE8 are the only columns that receive a ColFunction tag in AddColumns.
        ''' </summary>
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)
        Public ReadOnly VALUE3Column As ModelColumn(Of String)
        Public ReadOnly VALUE4Column As ModelColumn(Of String)
        Public ReadOnly VALUE5Column As ModelColumn(Of String)
        Public ReadOnly VALUE6Column As ModelColumn(Of String)
        Public ReadOnly VALUE7Column As ModelColumn(Of String)
        Public ReadOnly VALUE8Column As ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless form used by Clone. It has no parent table.
        ''' </summary>
        Protected Sub New()
            ' The column fields are assigned only after MyBase.New returns, so they are still
            ' Nothing while the base constructor runs.
            MyBase.New("LFLDKEY")
            ' ReadOnly fields can be assigned only in a constructor, which is why both
            ' constructors repeat the same sixteen assignments. Adding a column means editing both
            ' constructors as well as AddColumns.
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New ModelColumn(Of Int32)("IDX")
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            Me.VALUE1Column = New ModelColumn(Of String)("VALUE1")
            Me.VALUE2Column = New ModelColumn(Of String)("VALUE2")
            Me.VALUE3Column = New ModelColumn(Of String)("VALUE3")
            Me.VALUE4Column = New ModelColumn(Of String)("VALUE4")
            Me.VALUE5Column = New ModelColumn(Of String)("VALUE5")
            Me.VALUE6Column = New ModelColumn(Of String)("VALUE6")
            Me.VALUE7Column = New ModelColumn(Of String)("VALUE7")
            Me.VALUE8Column = New ModelColumn(Of String)("VALUE8")
            ' AddColumns passes the fields to Columns.Add, so it must run after every field is
            ' assigned. Called earlier, it would hand Nothing to Columns.Add. InitClass runs only
            ' after all sixteen columns are in the collection.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Unlike CMISST01Table, this table creates no child tables and no relations. The relation
        ''' to its parent is created by CMISST01Table after this constructor has run.
        ''' </summary>
        Public Sub New(ByVal parentTable As CMISST01View.CMISST01Table)
            ' Passing parentTable to the base ties the new table to its parent at construction.
            ' The parameterless path used by Clone passes no parent.
            MyBase.New("LFLDKEY", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New ModelColumn(Of Int32)("IDX")
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            Me.VALUE1Column = New ModelColumn(Of String)("VALUE1")
            Me.VALUE2Column = New ModelColumn(Of String)("VALUE2")
            Me.VALUE3Column = New ModelColumn(Of String)("VALUE3")
            Me.VALUE4Column = New ModelColumn(Of String)("VALUE4")
            Me.VALUE5Column = New ModelColumn(Of String)("VALUE5")
            Me.VALUE6Column = New ModelColumn(Of String)("VALUE6")
            Me.VALUE7Column = New ModelColumn(Of String)("VALUE7")
            Me.VALUE8Column = New ModelColumn(Of String)("VALUE8")
            AddColumns()
            ' The constructors differ only in the base call. Columns, their order and the
            ' ColFunction tags are identical in both paths, so a cloned table has the same layout.
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Clone builds a fresh LFLDKEYTable through the protected constructor, with newly
            ' created column objects, and hands it to InitClone. The new table does not receive
            ' this table's column field instances.
            Return MyBase.InitClone(New LFLDKEYTable)
        End Function

        ''' <summary>
        ''' The Add order fixes the column positions: keys and index first, then VALUE through
        ''' VALUEDB, then VALUE1 to VALUE8. Only VALUE1 to VALUE8 get a ColFunction tag, each set
        ''' right after its Add. The tags are plain strings, so the compiler does not catch a
        ''' misspelt tag.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(Me.PKEYColumn)
            MyBase.Columns.Add(Me.REFPKEYColumn)
            MyBase.Columns.Add(Me.IDXColumn)
            MyBase.Columns.Add(Me.VALUEColumn)
            MyBase.Columns.Add(Me.VALUEFICColumn)
            MyBase.Columns.Add(Me.VALUEQMODEColumn)
            MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(Me.VALUEDBColumn)
            MyBase.Columns.Add(Me.VALUE1Column)
            ' The tag is stored under the literal key ColFunction in ExtendedProperties, so
            ' readers must use exactly that spelling. The eight tag values all differ, so each
            ' value identifies one column.
            Me.VALUE1Column.ExtendedProperties("ColFunction") = "PARAM"
            MyBase.Columns.Add(Me.VALUE2Column)
            Me.VALUE2Column.ExtendedProperties("ColFunction") = "COL"
            MyBase.Columns.Add(Me.VALUE3Column)
            Me.VALUE3Column.ExtendedProperties("ColFunction") = "TABSEL"
            MyBase.Columns.Add(Me.VALUE4Column)
            Me.VALUE4Column.ExtendedProperties("ColFunction") = "WIDTH"
            MyBase.Columns.Add(Me.VALUE5Column)
            Me.VALUE5Column.ExtendedProperties("ColFunction") = "CAPT"
            MyBase.Columns.Add(Me.VALUE6Column)
            Me.VALUE6Column.ExtendedProperties("ColFunction") = "DESCLFLDPKEY"
            MyBase.Columns.Add(Me.VALUE7Column)
            Me.VALUE7Column.ExtendedProperties("ColFunction") = "DESCLFLDTABSEL"
            MyBase.Columns.Add(Me.VALUE8Column)
            Me.VALUE8Column.ExtendedProperties("ColFunction") = "DBTYPE"
        End Sub

        ''' <summary>
        ''' Sets the primary key to the row's RowIdentifier, so a new row has a PKEY before it is
        ''' added. CMISST01Row.LFLDKEY_Row then overwrites it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' RowIdentifier is read through a cast to ModelRowBase, so a row that is not a
            ' ModelRowBase throws InvalidCastException here. The key is written through
            ' MyBase.PrimaryKeyColumn. PKEY is the only column this table creates with IsPKey set.
            result.Item(MyBase.PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The row is built with this table passed in and then goes through InitRow, so every
            ' row made by NewRow already has its key set when it is returned.
            Return Me.InitRow(New LFLDKEYRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' RowType and NewRow both name LFLDKEYRow. Changing the row class means changing
                ' both.
                Return GetType(LFLDKEYRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports LockedForDescription, while CMISST01Table reports GxClasses.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.LockedForDescription
            End Get
        End Property

        ''' <summary>
        ''' Typed row of LFLDKEYTable. Each accessor casts _container to LFLDKEYTable, so the row
        ''' must belong to a table of that type.
        ''' </summary>
        Public Class LFLDKEYRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As LFLDKEYTable)
                ' The constructor only forwards table to ModelRow. The row declares no fields of
                ' its own, and every property below reaches its value through a column field of
                ' the table.
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' Unlike CMISST01RowView, these accessors pass the typed field directly to
                    ' Me.Get and Me.Set with no column cast. Each field is already declared as
                    ' ModelColumn(Of String) or ModelColumn(Of Int32).
                    Return Me.Get(CType(_container, LFLDKEYTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    ' Setting PKEY on a row replaces the value InitRow assigned from
                    ' RowIdentifier. Nothing in this class keeps the two in step.
                    Me.Set(CType(_container, LFLDKEYTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    ' The getter returns whatever string was stored in REFPKEY. The row does not
                    ' check it against any parent row.
                    Return Me.Get(CType(_container, LFLDKEYTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, LFLDKEYTable).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property IDX() As Int32
                Get
                    ' IDX is typed Int32 through IDXColumn, so under Option Strict On a caller
                    ' must convert text or Long values before assigning.
                    Return Me.Get(CType(_container, LFLDKEYTable).IDXColumn)
                End Get
                Set(ByVal Value As Int32)
                    Me.Set(CType(_container, LFLDKEYTable).IDXColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE is what CMISST01Row.LFLDKEY_DESC returns. CMISST01Row.LFLDKEY overwrites it
            ''' with the key whenever the key changes.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(_container, LFLDKEYTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    ' The parameter Value and the property VALUE differ only in case. Visual Basic
                    ' resolves Value to the parameter, so this line stores the argument and does
                    ' not call the property again.
                    Me.Set(CType(_container, LFLDKEYTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, LFLDKEYTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, LFLDKEYTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    ' Like every accessor in this row, VALUEQMODE reads and writes one column
                    ' only. No setter here changes any other column.
                    Return Me.Get(CType(_container, LFLDKEYTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, LFLDKEYTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    ' The cast of _container to LFLDKEYTable runs on each access. A row whose
                    ' container is another table type throws InvalidCastException here instead of
                    ' returning a value.
                    Return Me.Get(CType(_container, LFLDKEYTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, LFLDKEYTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' A direct write here changes VALUEDB alone. CMISST01Row.LFLDKEY is the setter that
            ''' also copies the key into VALUE and clears VALUE1 to VALUE8.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, LFLDKEYTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, LFLDKEYTable).VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 to VALUE8 are set to Nothing whenever CMISST01Row.LFLDKEY changes the key, so
            ''' anything stored in them must be written again after such a change.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    ' VALUE1 carries the ColFunction tag PARAM from AddColumns. The accessor
                    ' ignores the tag and treats the column as a plain string.
                    Return Me.Get(CType(_container, LFLDKEYTable).VALUE1Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, LFLDKEYTable).VALUE1Column, Value)
                End Set
            End Property

            Public Property VALUE2() As String
                Get
                    Return Me.Get(CType(_container, LFLDKEYTable).VALUE2Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, LFLDKEYTable).VALUE2Column, Value)
                End Set
            End Property

            Public Property VALUE3() As String
                Get
                    Return Me.Get(CType(_container, LFLDKEYTable).VALUE3Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, LFLDKEYTable).VALUE3Column, Value)
                End Set
            End Property

            Public Property VALUE4() As String
                Get
                    ' VALUE4's tag is WIDTH, but the column is still a ModelColumn(Of String). Any
                    ' numeric reading of it needs an explicit conversion by the caller.
                    Return Me.Get(CType(_container, LFLDKEYTable).VALUE4Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, LFLDKEYTable).VALUE4Column, Value)
                End Set
            End Property

            Public Property VALUE5() As String
                Get
                    Return Me.Get(CType(_container, LFLDKEYTable).VALUE5Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, LFLDKEYTable).VALUE5Column, Value)
                End Set
            End Property

            Public Property VALUE6() As String
                Get
                    Return Me.Get(CType(_container, LFLDKEYTable).VALUE6Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, LFLDKEYTable).VALUE6Column, Value)
                End Set
            End Property

            Public Property VALUE7() As String
                Get
                    Return Me.Get(CType(_container, LFLDKEYTable).VALUE7Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, LFLDKEYTable).VALUE7Column, Value)
                End Set
            End Property

            Public Property VALUE8() As String
                Get
                    ' VALUE8 is the last column added in AddColumns and holds the last position
                    ' among the sixteen.
                    Return Me.Get(CType(_container, LFLDKEYTable).VALUE8Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, LFLDKEYTable).VALUE8Column, Value)
                End Set
            End Property
        End Class
    End Class

#End Region

End Class
End Namespace
