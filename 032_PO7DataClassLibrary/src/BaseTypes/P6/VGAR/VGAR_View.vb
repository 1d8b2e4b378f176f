Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.VGAR

    Partial Public Class VGARView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class VGARRowView
            Inherits ModelRowView

            ''' <summary>Zugriff auf die (TAXERM_VALUEQMODE) Spalte aus <see cref="VGARView"/>,
            '''                         die aus Spalte (TAXERM_VALUEQMODE) u.a. erzeugt wird</summary>
            <System.ComponentModel.DisplayName("TAXERM_VALUEQMODE")>
            Public Property TAXERM_VALUEQMODE() As String
                Get
                    ' CType assumes this row view belongs to a VGARView. In any other container
                    ' the cast throws InvalidCastException. The same holds for every accessor in
                    ' this class.
                    Return Me.Get(Of String)(CType(_container, VGARView).TAXERM_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VGARView).TAXERM_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>Zugriff auf die (UAKTGRU_DESC) Spalte aus <see cref="VGARView"/>,
            '''                         die aus Spalte (UAKTGRU_VALUE) u.a. erzeugt wird</summary>
            <System.ComponentModel.DisplayName("UAKTGRU_DESC")>
            Public Property UAKTGRU_VALUE() As String
                Get
                    ' Note the mismatch: this property is named UAKTGRU_VALUE but is shown as
                    ' "UAKTGRU_DESC". The column shown as plain "UAKTGRU" is UAKTGRU_VALUEDB. Code
                    ' that looks columns up by display name must use the shown strings.
                    Return Me.Get(Of String)(CType(_container, VGARView).UAKTGRU_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VGARView).UAKTGRU_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>Zugriff auf die (UAKTGRU) Spalte aus <see cref="VGARView"/>,
            '''                         die aus Spalte (UAKTGRU_VALUEDB) u.a. erzeugt wird</summary>
            <System.ComponentModel.DisplayName("UAKTGRU")>
            Public Property UAKTGRU_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, VGARView).UAKTGRU_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VGARView).UAKTGRU_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>Zugriff auf die (UAKTGRU_VALUEFIC) Spalte aus <see cref="VGARView"/>,
            '''                         die aus Spalte (UAKTGRU_VALUEFIC) u.a. erzeugt wird</summary>
            <System.ComponentModel.DisplayName("UAKTGRU_VALUEFIC")>
            Public Property UAKTGRU_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, VGARView).UAKTGRU_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VGARView).UAKTGRU_VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>Zugriff auf die (UAKTGRU_VALUEINFOCONDPARAM) Spalte aus <see cref="VGARView"/>,
            '''                         die aus Spalte (UAKTGRU_VALUEINFOCONDPARAM) u.a. erzeugt wird</summary>
            <System.ComponentModel.DisplayName("UAKTGRU_VALUEINFOCONDPARAM")>
            Public Property UAKTGRU_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, VGARView).UAKTGRU_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VGARView).UAKTGRU_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>Zugriff auf die (UAKTGRU_VALUEQMODE) Spalte aus <see cref="VGARView"/>,
            '''                         die aus Spalte (UAKTGRU_VALUEQMODE) u.a. erzeugt wird</summary>
            <System.ComponentModel.DisplayName("UAKTGRU_VALUEQMODE")>
            Public Property UAKTGRU_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, VGARView).UAKTGRU_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VGARView).UAKTGRU_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>Zugriff auf die (ÜBERGKLA_DESC) Spalte aus <see cref="VGARView"/>,
            '''                         die aus Spalte (ÜBERGKLA_VALUE) u.a. erzeugt wird</summary>
            <System.ComponentModel.DisplayName("ÜBERGKLA_DESC")>
            Public Property ÜBERGKLA_VALUE() As String
                Get
                    ' Same naming pattern as UAKTGRU: ÜBERGKLA_VALUE is shown as "ÜBERGKLA_DESC",
                    ' and ÜBERGKLA_VALUEDB is shown as "ÜBERGKLA".
                    Return Me.Get(Of String)(CType(_container, VGARView).ÜBERGKLA_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VGARView).ÜBERGKLA_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>Zugriff auf die (ÜBERGKLA) Spalte aus <see cref="VGARView"/>,
            '''                         die aus Spalte (ÜBERGKLA_VALUEDB) u.a. erzeugt wird</summary>
            <System.ComponentModel.DisplayName("ÜBERGKLA")>
            Public Property ÜBERGKLA_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, VGARView).ÜBERGKLA_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VGARView).ÜBERGKLA_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>Zugriff auf die (ÜBERGKLA_VALUEFIC) Spalte aus <see cref="VGARView"/>,
            '''                         die aus Spalte (ÜBERGKLA_VALUEFIC) u.a. erzeugt wird</summary>
            <System.ComponentModel.DisplayName("ÜBERGKLA_VALUEFIC")>
            Public Property ÜBERGKLA_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, VGARView).ÜBERGKLA_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VGARView).ÜBERGKLA_VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>Zugriff auf die (ÜBERGKLA_VALUEINFOCONDPARAM) Spalte aus <see cref="VGARView"/>,
            '''                         die aus Spalte (ÜBERGKLA_VALUEINFOCONDPARAM) u.a. erzeugt wird</summary>
            <System.ComponentModel.DisplayName("ÜBERGKLA_VALUEINFOCONDPARAM")>
            Public Property ÜBERGKLA_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, VGARView).ÜBERGKLA_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VGARView).ÜBERGKLA_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>Zugriff auf die (ÜBERGKLA_VALUEQMODE) Spalte aus <see cref="VGARView"/>,
            '''                         die aus Spalte (ÜBERGKLA_VALUEQMODE) u.a. erzeugt wird</summary>
            <System.ComponentModel.DisplayName("ÜBERGKLA_VALUEQMODE")>
            Public Property ÜBERGKLA_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, VGARView).ÜBERGKLA_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VGARView).ÜBERGKLA_VALUEQMODEColumn, value)
                End Set
            End Property
        End Class
    End Class

#Region "FSSPEZIBER"

    Partial Public Class FSSPEZIBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>Model Column (string) 'VALUE' (cached value, mapped to 'VALUE')</summary>
        Protected _FSSPEZIBER_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>Model Column (string) 'VALUEFIC' (cached value, mapped to 'VALUEFIC')</summary>
        Protected _FSSPEZIBER_VALUEFICColumn As ModelColumn(Of String, String)
        ''' <summary>Model Column (string) 'VALUEQMODE' (cached value, mapped to 'VALUEQMODE')</summary>
        Protected _FSSPEZIBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>Model Column (string) 'VALUEINFOCONDPARAM' (cached value, mapped to 'VALUEINFOCONDPARAM')</summary>
        Protected _FSSPEZIBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>Model Column (string) 'VALUEDB' (cached value, mapped to 'VALUEDB')</summary>
        Protected _FSSPEZIBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' View over the whole table, with no parent row.
        ''' </summary>
        Public Sub New(mt As FSSPEZIBERTable)
            ' Every constructor registers the view under the same name "VGAR_FSSPEZIBER", whatever
            ' the parent.
            MyBase.New("VGAR_FSSPEZIBER", mt)
        End Sub
        ''' <summary>
        ''' View limited to the rows related to a VGAR row view through the given relation.
        ''' </summary>
        Public Sub New(parentRow As VGARView.VGARRowView, relation As ModelRelation)
            MyBase.New("VGAR_FSSPEZIBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As VGARView.VGARTable.VGARRow, relation As ModelRelation)
            MyBase.New("VGAR_FSSPEZIBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' The sub-list can also hang under one of its own rows, as CreateView allows.
        ''' </summary>
        Public Sub New(parentRow As FSSPEZIBERView.FSSPEZIBERRowView, relation As ModelRelation)
            MyBase.New("VGAR_FSSPEZIBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow, relation As ModelRelation)
            MyBase.New("VGAR_FSSPEZIBER", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' The key "FSSPEZIBER" must match the name the table passes to its base constructor.
            ' CType throws InvalidCastException if the table stored under that key is not a
            ' FSSPEZIBERTable.
            Dim tb = CType(MyBase._tables.Value("FSSPEZIBER"), FSSPEZIBERView.FSSPEZIBERTable)
            ' Only VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB get a view column;
            ' PKEY, REFPKEY and IDX stay on the table and cannot be reached through
            ' FSSPEZIBERRowView. Each view column takes the table column name with the prefix
            ' "FSSPEZIBER_". The FSSPEZIBERRowView properties read and write the fields assigned
            ' here through the public Column properties.
            _FSSPEZIBER_VALUEColumn = New ModelColumn(Of String, String)("FSSPEZIBER_VALUE", tb.VALUEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_FSSPEZIBER_VALUEColumn)
            _FSSPEZIBER_VALUEFICColumn = New ModelColumn(Of String, String)("FSSPEZIBER_VALUEFIC", tb.VALUEFICColumn, Nothing, Nothing)
            MyBase.Columns.Add(_FSSPEZIBER_VALUEFICColumn)
            _FSSPEZIBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FSSPEZIBER_VALUEQMODE", tb.VALUEQMODEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_FSSPEZIBER_VALUEQMODEColumn)
            _FSSPEZIBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FSSPEZIBER_VALUEINFOCONDPARAM", tb.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            MyBase.Columns.Add(_FSSPEZIBER_VALUEINFOCONDPARAMColumn)
            _FSSPEZIBER_VALUEDBColumn = New ModelColumn(Of String, String)("FSSPEZIBER_VALUEDB", tb.VALUEDBColumn, Nothing, Nothing)
            MyBase.Columns.Add(_FSSPEZIBER_VALUEDBColumn)
        End Sub
        ''' <summary>Model Column (string) 'VALUE' (cached value, mapped to 'VALUE')</summary>
        Public ReadOnly Property FSSPEZIBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _FSSPEZIBER_VALUEColumn
            End Get
        End Property
        ''' <summary>Model Column (string) 'VALUEFIC' (cached value, mapped to 'VALUEFIC')</summary>
        Public ReadOnly Property FSSPEZIBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _FSSPEZIBER_VALUEFICColumn
            End Get
        End Property
        ''' <summary>Model Column (string) 'VALUEQMODE' (cached value, mapped to 'VALUEQMODE')</summary>
        Public ReadOnly Property FSSPEZIBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _FSSPEZIBER_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>Model Column (string) 'VALUEINFOCONDPARAM' (cached value, mapped to 'VALUEINFOCONDPARAM')</summary>
        Public ReadOnly Property FSSPEZIBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _FSSPEZIBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>Model Column (string) 'VALUEDB' (cached value, mapped to 'VALUEDB')</summary>
        Public ReadOnly Property FSSPEZIBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _FSSPEZIBER_VALUEDBColumn
            End Get
        End Property


        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' The inner row must be a FSSPEZIBERRow. Any other ModelRowBase makes CType throw
            ' InvalidCastException.
            Return New FSSPEZIBERView.FSSPEZIBERRowView(Me, CType(innerRow, FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Must stay the class that NewRow wraps inner rows in.
                Return GetType(FSSPEZIBERRowView)
            End Get
        End Property

#Region "FSSPEZIBERTable"
        Public Class FSSPEZIBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>Model Column (string) 'PKEY' (key, mapped to 'PKEY')</summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>Model Column (string) 'REFPKEY' (mapped to 'REFPKEY')</summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>Model Column (int) 'IDX' (mapped to 'IDX')</summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>Model Column (string) 'VALUE' (mapped to 'VALUE')</summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            ''' <summary>Model Column (string) 'VALUEFIC' (mapped to 'VALUEFIC')</summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            ''' <summary>Model Column (string) 'VALUEQMODE' (mapped to 'VALUEQMODE')</summary>
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            ''' <summary>Model Column (string) 'VALUEINFOCONDPARAM' (mapped to 'VALUEINFOCONDPARAM')</summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            ''' <summary>Model Column (string) 'VALUEDB' (mapped to 'VALUEDB')</summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Protected, so a table without a parent table is only built from inside this class or
            ''' a subclass, as Clone does.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FSSPEZIBER")

                ' Both constructors build the same eight columns. VB ReadOnly fields can only be
                ' assigned inside a constructor, so this block cannot be moved into a shared
                ' method. Any column change must be made in both places.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With
                    {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' IDX is the only Integer column and defaults to 0, while every string column,
                ' PKEY included, defaults to Nothing.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns reads the fields assigned just above, so it must run after them.
                ' Called any earlier, it would pass Nothing to Columns.Add.
                Me.AddColumns()
                Me.InitClass()
            End Sub
            Public Sub New(parentTable As VGARView.VGARTable)
                MyBase.New("FSSPEZIBER", parentTable)

                ' Same column list as the parameterless constructor; keep the two in step.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With
                    {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' Same order as in the parameterless constructor: fields first, then AddColumns,
                ' then InitClass.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts from the parameterless constructor, so it is created without
                ' the parent VGAR table that the other constructor receives.
                Return Me.InitClone(New FSSPEZIBERTable)
            End Function
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row the result is a view over this whole table, and
                ' parentRelation is not used. The four typed branches below match the four parent
                ' constructors of FSSPEZIBERView: a VGAR row view, a VGAR row, or a row view or
                ' row of this same sub-list.
                If parentRow Is Nothing Then
                    Return New FSSPEZIBERView(Me)
                ElseIf TypeOf parentRow Is VGARView.VGARRowView Then
                    Return New FSSPEZIBERView(CType(parentRow, VGARView.VGARRowView), parentRelation)
                ElseIf TypeOf parentRow Is VGARView.VGARTable.VGARRow Then
                    Return New FSSPEZIBERView(CType(parentRow, VGARView.VGARTable.VGARRow), parentRelation)
                ElseIf TypeOf parentRow Is FSSPEZIBERView.FSSPEZIBERRowView Then
                    Return New FSSPEZIBERView(CType(parentRow, FSSPEZIBERView.FSSPEZIBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow Then
                    Return New FSSPEZIBERView(CType(parentRow, FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow), parentRelation)
                Else
                    ' Any other parent row type is handed to the base class, which decides what
                    ' view, if any, to build.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every row made by NewRow gets its primary key from its own RowIdentifier, so a
                ' new row is keyed before any caller touches PKEY. Only rows that pass through
                ' InitRow receive this key; otherwise PKEY keeps its column default of Nothing.
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Every row created here goes through InitRow, so the key assignment there applies
                ' to all of them.
                Return Me.InitRow(New FSSPEZIBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Must name the class that NewRow creates.
                    Return GetType(FSSPEZIBERRow)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' The kind is eDerived for every instance, whether or not it was built with a
                    ' parent table.
                    Return PatConstants.enumTableKind.eDerived
                End Get
            End Property
#Region "FSSPEZIBERRow"

            ''' <summary>row view on <see cref="FSSPEZIBERTable"/></summary>
            Public Class FSSPEZIBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As FSSPEZIBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>gets or sets the value of the Model Column (string) 'PKEY' (key, mapped to 'PKEY')</summary>
                Public Property PKEY() As String
                    Get
                        ' InitRow has already set this to the row's RowIdentifier. A value written
                        ' through the setter replaces that key.
                        Return Me.Get(Of String)(CType(_container, FSSPEZIBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, FSSPEZIBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>gets or sets the value of the Model Column (string) 'REFPKEY' (mapped to 'REFPKEY')</summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FSSPEZIBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, FSSPEZIBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>gets or sets the value of the Model Column (int) 'IDX' (mapped to 'IDX')</summary>
                Public Property IDX() As Integer
                    Get
                        ' Read with the Integer type of IDXColumn; a row that never set IDX yields
                        ' the column default of 0.
                        Return Me.Get(Of Integer)(CType(_container, FSSPEZIBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, FSSPEZIBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>gets or sets the value of the Model Column (string) 'VALUE' (mapped to 'VALUE')</summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FSSPEZIBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, FSSPEZIBERTable).VALUEColumn, value)
                    End Set
                End Property
                ''' <summary>gets or sets the value of the Model Column (string) 'VALUEFIC' (mapped to 'VALUEFIC')</summary>
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FSSPEZIBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, FSSPEZIBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                ''' <summary>gets or sets the value of the Model Column (string) 'VALUEQMODE' (mapped to 'VALUEQMODE')</summary>
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FSSPEZIBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, FSSPEZIBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                ''' <summary>gets or sets the value of the Model Column (string) 'VALUEINFOCONDPARAM' (mapped to 'VALUEINFOCONDPARAM')</summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FSSPEZIBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, FSSPEZIBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>gets or sets the value of the Model Column (string) 'VALUEDB' (mapped to 'VALUEDB')</summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FSSPEZIBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, FSSPEZIBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region
        End Class

#End Region

        ''' <summary>view on <see cref="FSSPEZIBERView"/></summary>
        Partial Public Class FSSPEZIBERRowView
            Inherits ModelRowView

            ''' <summary>Get or set related value in Model Column (FSSPEZIBER_VALUE)</summary>
            <System.ComponentModel.DisplayName("FSSPEZIBER_DESC")>
            Public Property FSSPEZIBER_VALUE() As String
                Get
                    ' CType assumes this row view belongs to a FSSPEZIBERView, or it throws
                    ' InvalidCastException. This property is shown as "FSSPEZIBER_DESC",
                    ' FSSPEZIBER_VALUEDB is shown as "FSSPEZIBER", and the other three drop the
                    ' prefix. Code that finds a column by display name must use these strings.
                    Return Me.Get(Of String)(CType(_container, FSSPEZIBERView).FSSPEZIBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, FSSPEZIBERView).FSSPEZIBER_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>Get or set related value in Model Column (FSSPEZIBER_VALUEFIC)</summary>
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property FSSPEZIBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FSSPEZIBERView).FSSPEZIBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, FSSPEZIBERView).FSSPEZIBER_VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>Get or set related value in Model Column (FSSPEZIBER_VALUEQMODE)</summary>
            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property FSSPEZIBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FSSPEZIBERView).FSSPEZIBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, FSSPEZIBERView).FSSPEZIBER_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>Get or set related value in Model Column (FSSPEZIBER_VALUEINFOCONDPARAM)</summary>
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property FSSPEZIBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FSSPEZIBERView).FSSPEZIBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, FSSPEZIBERView).FSSPEZIBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>Get or set related value in Model Column (FSSPEZIBER_VALUEDB)</summary>
            <System.ComponentModel.DisplayName("FSSPEZIBER")>
            Public Property FSSPEZIBER_VALUEDB() As String
                Get
                    ' Shown as "FSSPEZIBER", the same display name pattern that UAKTGRU_VALUEDB
                    ' and ÜBERGKLA_VALUEDB follow in VGARRowView.
                    Return Me.Get(Of String)(CType(_container, FSSPEZIBERView).FSSPEZIBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, FSSPEZIBERView).FSSPEZIBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class

#End Region
End Namespace
