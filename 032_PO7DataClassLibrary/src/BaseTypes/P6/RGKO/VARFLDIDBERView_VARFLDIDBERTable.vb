' Defines the typed table behind VARFLDIDBERView, its row class, and the row view used by that
' view. The table holds thirteen columns: primary key PKEY, REFPKEY, an integer IDX and ten string
' columns. Each column is built in a constructor and registered by AddColumns before InitClass
' runs. NewRow creates a VARFLDIDBERRow and InitRow copies its row identifier into the primary key
' column, while CreateView picks a VARFLDIDBERView constructor from the parent row's type.
' VARFLDIDBERRow reads table columns directly, whereas VARFLDIDBERRowView goes through the view's
' VARFLDIDBER_ columns, which cover all but PKEY, REFPKEY and IDX.
Imports PatConstants
Imports System.ComponentModel
Imports OP7 = ObroFen

Namespace BaseTypes.P6.RGKO
    Partial Public Class VARFLDIDBERView

        Partial Public Class VARFLDIDBERTable
            Inherits OP7.Data.Specialized.ModelTable

#Region " Columns "

            ''' <summary>
            ''' Columns are public ReadOnly fields, so the language lets them be assigned only in a
            ''' constructor; that is why both constructors repeat the same creation code. A new
            ''' column must be created in both constructors and added in AddColumns.
            ''' </summary>
            Public ReadOnly PKEYColumn As OP7.Data.Generic.ModelColumn(Of [String])
            Public ReadOnly REFPKEYColumn As OP7.Data.Generic.ModelColumn(Of [String])
            ''' <summary>
            ''' IDX is the only non-string column, and it is built with 0 as its second constructor
            ''' argument where every string column gets Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As OP7.Data.Generic.ModelColumn(Of [Int32])
            Public ReadOnly IDColumn As OP7.Data.Generic.ModelColumn(Of [String])
            Public ReadOnly IDFICColumn As OP7.Data.Generic.ModelColumn(Of [String])
            Public ReadOnly IDQMODEColumn As OP7.Data.Generic.ModelColumn(Of [String])
            Public ReadOnly IDINFOCONDPARAMColumn As OP7.Data.Generic.ModelColumn(Of [String])
            Public ReadOnly IDDBColumn As OP7.Data.Generic.ModelColumn(Of [String])
            Public ReadOnly VALUEColumn As OP7.Data.Generic.ModelColumn(Of [String])
            Public ReadOnly VALUEFICColumn As OP7.Data.Generic.ModelColumn(Of [String])
            Public ReadOnly VALUEQMODEColumn As OP7.Data.Generic.ModelColumn(Of [String])
            Public ReadOnly VALUEINFOCONDPARAMColumn As OP7.Data.Generic.ModelColumn(Of [String])
            Public ReadOnly VALUEDBColumn As OP7.Data.Generic.ModelColumn(Of [String])


#End Region
#Region " Constructors "

            ''' <summary>
            ''' Protected parameterless constructor builds a table with no parent table; Clone
            ''' relies on it.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VARFLDIDBER")

                ' PKEYColumn is the only column in this table flagged IsPKey.
                PKEYColumn = New OP7.Data.Generic.ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New OP7.Data.Generic.ModelColumn(Of [String])("REFPKEY", Nothing)
                IDXColumn = New OP7.Data.Generic.ModelColumn(Of [Int32])("IDX", 0)
                IDColumn = New OP7.Data.Generic.ModelColumn(Of [String])("ID", Nothing)
                IDFICColumn = New OP7.Data.Generic.ModelColumn(Of [String])("IDFIC", Nothing)
                IDQMODEColumn = New OP7.Data.Generic.ModelColumn(Of [String])("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New OP7.Data.Generic.ModelColumn(Of [String])("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New OP7.Data.Generic.ModelColumn(Of [String])("IDDB", Nothing)
                VALUEColumn = New OP7.Data.Generic.ModelColumn(Of [String])("VALUE", Nothing)
                VALUEFICColumn = New OP7.Data.Generic.ModelColumn(Of [String])("VALUEFIC", Nothing)
                VALUEQMODEColumn = New OP7.Data.Generic.ModelColumn(Of [String])("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New OP7.Data.Generic.ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New OP7.Data.Generic.ModelColumn(Of [String])("VALUEDB", Nothing)

                ' Order matters here. The fields must exist before AddColumns registers them, or
                ' Nothing would be added, and InitClass runs only after all thirteen columns are
                ' in Columns.
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Builds the table as a child of an RGKO table. Apart from the base call it matches
            ''' the protected constructor, so any change to the column list has to be made in both.
            ''' </summary>
            Public Sub New(ByVal parentTable As RGKOView.RGKOTable)
                MyBase.New("VARFLDIDBER", parentTable)

                PKEYColumn = New OP7.Data.Generic.ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New OP7.Data.Generic.ModelColumn(Of [String])("REFPKEY", Nothing)
                IDXColumn = New OP7.Data.Generic.ModelColumn(Of [Int32])("IDX", 0)
                IDColumn = New OP7.Data.Generic.ModelColumn(Of [String])("ID", Nothing)
                IDFICColumn = New OP7.Data.Generic.ModelColumn(Of [String])("IDFIC", Nothing)
                IDQMODEColumn = New OP7.Data.Generic.ModelColumn(Of [String])("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New OP7.Data.Generic.ModelColumn(Of [String])("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New OP7.Data.Generic.ModelColumn(Of [String])("IDDB", Nothing)
                VALUEColumn = New OP7.Data.Generic.ModelColumn(Of [String])("VALUE", Nothing)
                VALUEFICColumn = New OP7.Data.Generic.ModelColumn(Of [String])("VALUEFIC", Nothing)
                VALUEQMODEColumn = New OP7.Data.Generic.ModelColumn(Of [String])("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New OP7.Data.Generic.ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New OP7.Data.Generic.ModelColumn(Of [String])("VALUEDB", Nothing)

                AddColumns()
                InitClass()

            End Sub


#End Region
#Region " Clone "

            ''' <summary>
            ''' The clone is built with the parentless constructor, so it starts with its own fresh
            ''' column objects before InitClone from the base receives it and returns the result.
            ''' </summary>
            Public Overrides Function Clone() As OP7.Data.ModelTable
                Return InitClone(New VARFLDIDBERTable())
            End Function

#End Region
#Region " AddColumns() "

            ''' <summary>
            ''' Registers all thirteen columns with PKEY first; both constructors call it after
            ''' creating the column fields and before InitClass.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

#End Region
#Region " CreateView() "

            ''' <summary>
            ''' Chooses a view by the runtime type of parentRow, tested from top to bottom. No
            ''' parent gives a view over this whole table, and an RGKO row view or row gives a child
            ''' view under that RGKO record. A VARFLDIDBER row view or row gives a view nested under
            ''' another VARFLDIDBER record. The relation is passed on unchanged in every parented
            ''' case.
            ''' </summary>
            Public Overloads Overrides Function CreateView(ByVal parentRelation As OP7.Data.ModelRelation, ByVal parentRow As OP7.Data.ModelRowBase) As OP7.Data.ModelView
                If parentRow Is Nothing Then
                    Return New VARFLDIDBERView(Me)
                ElseIf TypeOf parentRow Is RGKOView.RGKORowView Then
                    Return New VARFLDIDBERView(DirectCast(parentRow, RGKOView.RGKORowView), parentRelation)
                ElseIf TypeOf parentRow Is RGKOView.RGKOTable.RGKORow Then
                    Return New VARFLDIDBERView(DirectCast(parentRow, RGKOView.RGKOTable.RGKORow), parentRelation)
                ElseIf TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERRowView Then
                    Return New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERView.VARFLDIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow Then
                    Return New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow), parentRelation)
                End If
                ' Reached only when parentRow is not Nothing and matches none of the four types
                ' above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

#End Region
#Region " InitRow() "

            Protected Overrides Function InitRow(ByVal result As OP7.Data.ModelRow) As OP7.Data.ModelRow
                ' A fresh row gets its key from its RowIdentifier before any caller touches it.
                ' PrimaryKeyColumn comes from the base, and PKEYColumn is the only column this
                ' table flags IsPKey.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


#End Region
#Region " NewRow() "

            ''' <summary>
            ''' Binds the new row to this table and passes it through InitRow, so the key is filled
            ''' before the row is returned.
            ''' </summary>
            Public Overrides Function NewRow() As OP7.Data.ModelRowBase
                Return InitRow(New VARFLDIDBERRow(Me))
            End Function

#End Region
#Region " Row type "

            ''' <summary>
            ''' Must name the same class that NewRow instantiates, VARFLDIDBERRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(VARFLDIDBERRow)
                End Get
            End Property


#End Region
#Region " TableKind "

            ''' <summary>
            ''' Returns a fixed value from enumTableKind, the same for every instance.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.eMtDbObjectTable
                End Get
            End Property

#End Region
#Region " VARFLDIDBERRow class "

            ''' <summary>
            ''' Typed row over VARFLDIDBERTable. Each property finds its column on the owning table
            ''' and reads or writes it through the base Get and Set.
            ''' </summary>
            Public Class VARFLDIDBERRow
                Inherits OP7.Data.ModelRow

#Region " Constructor "

                Public Sub New(ByVal table As VARFLDIDBERTable)
                    MyBase.New(table)
                End Sub

#End Region
#Region " Accessors "

                ''' <summary>
                ''' A row made by NewRow already holds its row identifier here through InitRow, and
                ''' setting PKEY afterwards overwrites that value.
                ''' </summary>
                Public Property [PKEY]() As [String]
                    Get
                        ' _container is cast to VARFLDIDBERTable on every access, so a row whose
                        ' container is another table type throws InvalidCastException.
                        Return Me.Get(DirectCast(_container, VARFLDIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As [String])
                        Me.Set(DirectCast(_container, VARFLDIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY, like PKEY and IDX, has no counterpart in VARFLDIDBERRowView, so this
                ''' row class is the only typed way to reach it.
                ''' </summary>
                Public Property [REFPKEY]() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, VARFLDIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As [String])
                        Me.Set(DirectCast(_container, VARFLDIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Int32 property; every other accessor here is typed String.
                ''' </summary>
                Public Property [IDX]() As [Int32]
                    Get
                        Return Me.Get(DirectCast(_container, VARFLDIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As [Int32])
                        Me.Set(DirectCast(_container, VARFLDIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property [ID]() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, VARFLDIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As [String])
                        Me.Set(DirectCast(_container, VARFLDIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property [IDFIC]() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, VARFLDIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As [String])
                        Me.Set(DirectCast(_container, VARFLDIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property [IDQMODE]() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, VARFLDIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As [String])
                        Me.Set(DirectCast(_container, VARFLDIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property [IDINFOCONDPARAM]() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, VARFLDIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As [String])
                        Me.Set(DirectCast(_container, VARFLDIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property [IDDB]() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, VARFLDIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As [String])
                        Me.Set(DirectCast(_container, VARFLDIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property [VALUE]() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, VARFLDIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As [String])
                        Me.Set(DirectCast(_container, VARFLDIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property [VALUEFIC]() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, VARFLDIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As [String])
                        Me.Set(DirectCast(_container, VARFLDIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property [VALUEQMODE]() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, VARFLDIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As [String])
                        Me.Set(DirectCast(_container, VARFLDIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property [VALUEINFOCONDPARAM]() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As [String])
                        Me.Set(DirectCast(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property [VALUEDB]() As [String]
                    Get
                        Return Me.Get(DirectCast(_container, VARFLDIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As [String])
                        Me.Set(DirectCast(_container, VARFLDIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property


#End Region
            End Class

#End Region
        End Class

        Partial Public Class VARFLDIDBERRowView
            Inherits OP7.Data.ModelRowView

#Region " Accessors "

            ''' <summary>
            ''' Row view properties go through the view's VARFLDIDBER_ columns rather than the
            ''' table's columns. Each access casts _container to VARFLDIDBERView, so a row view held
            ''' by another container type throws InvalidCastException. DisplayName from
            ''' System.ComponentModel sets the label that attribute-aware UI such as property grids
            ''' shows, independent of the property name.
            ''' </summary>
            <DisplayName("ID")> _
            Public Property VARFLDIDBER_ID() As [String]
                Get
                    Return Me.Get(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDColumn)
                End Get
                Set(ByVal value As [String])
                    Me.Set(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDColumn, value)
                End Set
            End Property

            <DisplayName("IDFIC")> _
            Public Property VARFLDIDBER_IDFIC() As [String]
                Get
                    Return Me.Get(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDFICColumn)
                End Get
                Set(ByVal value As [String])
                    Me.Set(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDFICColumn, value)
                End Set
            End Property

            <DisplayName("IDQMODE")> _
            Public Property VARFLDIDBER_IDQMODE() As [String]
                Get
                    Return Me.Get(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As [String])
                    Me.Set(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <DisplayName("IDINFOCONDPARAM")> _
            Public Property VARFLDIDBER_IDINFOCONDPARAM() As [String]
                Get
                    Return Me.Get(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As [String])
                    Me.Set(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("IDDB")> _
            Public Property VARFLDIDBER_IDDB() As [String]
                Get
                    Return Me.Get(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDDBColumn)
                End Get
                Set(ByVal value As [String])
                    Me.Set(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The label VARFLDIDBER_DESC differs from both the property name and the VALUE column
            ''' name, so renaming either leaves the shown label unchanged.
            ''' </summary>
            <DisplayName("VARFLDIDBER_DESC")> _
            Public Property VARFLDIDBER_VALUE() As [String]
                Get
                    Return Me.Get(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEColumn)
                End Get
                Set(ByVal value As [String])
                    Me.Set(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEFIC")> _
            Public Property VARFLDIDBER_VALUEFIC() As [String]
                Get
                    Return Me.Get(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As [String])
                    Me.Set(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")> _
            Public Property VARFLDIDBER_VALUEQMODE() As [String]
                Get
                    Return Me.Get(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As [String])
                    Me.Set(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")> _
            Public Property VARFLDIDBER_VALUEINFOCONDPARAM() As [String]
                Get
                    Return Me.Get(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As [String])
                    Me.Set(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown under the label VARFLDIDBER, though it reads and writes the VALUEDB column.
            ''' </summary>
            <DisplayName("VARFLDIDBER")> _
            Public Property VARFLDIDBER_VALUEDB() As [String]
                Get
                    Return Me.Get(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As [String])
                    Me.Set(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn, value)
                End Set
            End Property


#End Region

        End Class

    End Class
End Namespace
