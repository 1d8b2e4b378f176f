' Defines a table of list entries kept under a P5AKTE parent row and a view that exposes their
' five text value columns under KLASSPTBER_-prefixed names. KLASSPTBERTable holds the raw rows
' with key, parent reference, position and values, while KLASSPTBERView is built either over such
' a table or from a parent row plus a relation. The table's CreateView picks the matching view
' constructor from the parent row's runtime type. When the view builds its columns, it looks the
' inner table up under "KLASSPTBER", which must equal the name the table passes to its base
' constructor. The table's NewRow keys each new KLASSPTBERRow by its RowIdentifier, and the view's
' NewRow wraps such an inner row in a KLASSPTBERRowView whose properties go through the view
' columns.
Imports ObroFen

Namespace BaseTypes.PW.AKTEFHGIIS
Partial Public Class KLASSPTBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Each of these protected view columns is assigned in CreateColumns and read back through the
    ''' matching read-only property, which KLASSPTBERRowView uses for every get and set.
    ''' </summary>
    Protected _KLASSPTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _KLASSPTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _KLASSPTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _KLASSPTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _KLASSPTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds the top-level view directly over a table with no parent row; CreateView takes this
    ''' path when it receives no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As KLASSPTBERTable)
        MyBase.New("P5AKTE_KLASSPTBER", mt)
    End Sub


    ''' <summary>
    ''' Builds a view restricted to a P5AKTE row view through the given relation; all parent-row
    ''' constructors pass the same view name "P5AKTE_KLASSPTBER", so only the parent and relation
    ''' differ.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_KLASSPTBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_KLASSPTBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepts a row of this same kind as parent, which lets CreateView build a view under a
    ''' KLASSPTBER row as well as under a P5AKTE row.
    ''' </summary>
    Public Sub New(ByVal parentRow As KLASSPTBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_KLASSPTBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As KLASSPTBERTable.KLASSPTBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_KLASSPTBER", parentRow, relation)
    End Sub

    ''' <summary>Modellspalte anlegen.</summary>
    Protected Overrides Sub CreateColumns()
        ' The key "KLASSPTBER" must match the name given to MyBase.New in the table constructors;
        ' if the cast target differs, CType throws InvalidCastException.
        Dim innerTbl As KLASSPTBERTable = CType(_tables("KLASSPTBER"), KLASSPTBERTable)
        ' Each view column gets a new prefixed name but is bound to the inner table column, so
        ' "KLASSPTBER_VALUE" reads and writes the table's "VALUE". PKEY, REFPKEY and IDX get no
        ' view column and are not reachable through the row view.
        _KLASSPTBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSPTBER_VALUE", innerTbl.VALUEColumn, Nothing, Nothing)
        ' Adding right after creating each column keeps the view's column order equal to the field
        ' order: VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
        Columns.Add(_KLASSPTBER_VALUEColumn)
        _KLASSPTBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSPTBER_VALUEFIC", innerTbl.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_KLASSPTBER_VALUEFICColumn)
        _KLASSPTBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSPTBER_VALUEQMODE", innerTbl.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_KLASSPTBER_VALUEQMODEColumn)
        _KLASSPTBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSPTBER_VALUEINFOCONDPARAM", innerTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_KLASSPTBER_VALUEINFOCONDPARAMColumn)
        _KLASSPTBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSPTBER_VALUEDB", innerTbl.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_KLASSPTBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Returns the field set by CreateColumns, so callers and the row view share the one column
    ''' instance that was added to Columns.
    ''' </summary>
    Public ReadOnly Property KLASSPTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _KLASSPTBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property KLASSPTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _KLASSPTBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property KLASSPTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _KLASSPTBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property KLASSPTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _KLASSPTBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property KLASSPTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _KLASSPTBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps an inner table row in a row view bound to this view; an inner row of any other type
    ''' makes CType throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New KLASSPTBERRowView(Me, CType(innerRow, KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow))
    End Function

    '''<summary>Daten Typus der View-Zeilen.</summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(KLASSPTBERRowView)
        End Get
    End Property

End Class

'''<summary>
'''Tabelle mit einem Sachverhalt zur Auskunft aus einem Personenregister. Hierrüber werden die Ausprägungen für die Auskunftsart Klassifikation von Personen verwaltet. Es wird über PKEY_AKTE verknüpft mit der AKTE-Tabelle.
'''</summary>
Partial Public Class KLASSPTBERView
    ''' <summary>
    ''' Holds eight columns: the key PKEY, the parent reference REFPKEY, the Integer position IDX
    ''' and five String value columns. It is the only type here that declares PKEY, REFPKEY and IDX.
    ''' </summary>
    Public Class KLASSPTBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>Spalten definieren.</summary>
        Protected Sub New()
            MyBase.New("KLASSPTBER")
            ' PKEY is the only column flagged IsPKey, which InitRow relies on when it fills the
            ' primary key of a new row.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, {}) With {
                     .IsPKey = True
                     }
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, {})
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing, {})
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, {})
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, {})
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, {})
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, {})
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, {})

            ' AddColumns must follow the assignments above, because it adds the field values and
            ' would otherwise add Nothing.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Same column setup as the protected constructor, but the base receives the P5AKTE parent
        ''' table as well.
        ''' </summary>
        Public Sub New(parentTable As P5AKTEView.P5AKTETable)
            MyBase.New("KLASSPTBER", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, {}) With {
                     .IsPKey = True
                     }
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, {})
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing, {})
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, {})
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, {})
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, {})
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, {})
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, {})

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Uses the protected parameterless constructor, so the clone has fresh columns and no
        ''' parent table. Only expressions and extended properties are carried over, and no rows are
        ''' copied here.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As New KLASSPTBERTable()
            Expressions.CopyTo(result.Expressions)
            ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function

        ''' <summary>
        ''' Registers the columns in a fixed order, PKEY first and VALUEDB last; both constructors
        ''' call it once, after every field is set.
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
        ''' Dispatches on the runtime type of parentRow. For example, a P5AKTERowView parent yields
        ''' a view bound through parentRelation, Nothing yields a view over this whole table, and
        ''' any type not listed falls back to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Dim result As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                result = New KLASSPTBERView(Me)
            ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then
                result = New KLASSPTBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then
                result = New KLASSPTBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf TypeOf (parentRow) Is KLASSPTBERView.KLASSPTBERRowView Then
                result = New KLASSPTBERView(CType(parentRow, KLASSPTBERView.KLASSPTBERRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow Then
                result = New KLASSPTBERView(CType(parentRow, KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow), parentRelation)
            Else
                result = MyBase.CreateView(parentRelation, parentRow)
            End If
            Return result
        End Function

        ''' <summary>
        ''' Writes the row's RowIdentifier into the primary key column, so a new row's PKEY starts
        ''' equal to its RowIdentifier and is unique as far as RowIdentifier is.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Every row created through this table passes through InitRow, so no new KLASSPTBERRow
        ''' leaves here without a key.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New KLASSPTBERRow(Me))
        End Function

        '''<summary>Daten Typus der Tabellen-Zeilen.</summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(KLASSPTBERRow)
            End Get
        End Property

        '''<summary>Art der Tabelle.</summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Reports this table as an encapsulation table to code that branches on
                ' PatConstants.enumTableKind.
                Return PatConstants.enumTableKind.ttEncapsulationTable
            End Get
        End Property

        '''<summary>Tabellenzeilen und Zugriff auf die Spaltenwerte.</summary>
        Public Class KLASSPTBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The row keeps the table as its container; each property below casts _container back
            ''' to KLASSPTBERTable to find its column.
            ''' </summary>
            Public Sub New(table As KLASSPTBERTable)
                MyBase.New(table)
            End Sub

            '''<summary>Eindeutiger Zeilenschluessel.</summary>
            Public Property PKEY As String
                Get
                    ' Reads go through the column object held by the owning table, not a column
                    ' name, so a row attached to another table type fails the CType with
                    ' InvalidCastException.
                    Return Me.Get(CType(_container, KLASSPTBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, KLASSPTBERTable).PKEYColumn, value)
                End Set
            End Property

            '''<summary>Fremdschluessel des Verweises auf die AKTE über PKEY_AKTE.</summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, KLASSPTBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, KLASSPTBERTable).REFPKEYColumn, value)
                End Set
            End Property

            '''<summary>Position des Eintrags in der Liste.</summary>
            Public Property IDX As Integer
                Get
                    ' IDX is typed Integer by IDXColumn, unlike the String columns around it.
                    Return Me.Get(CType(_container, KLASSPTBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(_container, KLASSPTBERTable).IDXColumn, value)
                End Set
            End Property

            '''<summary>Textueller Wert der Auswahlliste.</summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, KLASSPTBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, KLASSPTBERTable).VALUEColumn, value)
                End Set
            End Property

            '''<summary>Value im ForeignIdentifierchiv.</summary>
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, KLASSPTBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, KLASSPTBERTable).VALUEFICColumn, value)
                End Set
            End Property

            '''<summary>Flag zur Markierung, ob es sich um einen gueltigen Wert handelt.</summary>
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, KLASSPTBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, KLASSPTBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            '''<summary>Speicherung der bedingten Verknuempfung (Anzeige) mit weiteren Informationen.</summary>
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, KLASSPTBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, KLASSPTBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            '''<summary>Daten aus der Verbindung.</summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, KLASSPTBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, KLASSPTBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    '''<summary>Zugriff auf die Felder.</summary>
    Partial Public Class KLASSPTBERRowView
        Inherits ObroFen.Data.ModelRowView

        '''<summary>Textueller Wert der Auswahlliste.</summary>
        <System.ComponentModel.DisplayName("KLASSPTBER_DESC")>
        Public Property KLASSPTBER_VALUE As String
            Get
                ' Goes through the view column, which maps to the inner table's VALUE column. The
                ' DisplayName "KLASSPTBER_DESC" above is what System.ComponentModel-based binding
                ' shows instead of the property name.
                Return Me.Get(CType(_container, KLASSPTBERView).KLASSPTBER_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(CType(_container, KLASSPTBERView).KLASSPTBER_VALUEColumn, value)
            End Set
        End Property

        '''<summary>Value im ForeignIdentifierchiv.</summary>
        <System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property KLASSPTBER_VALUEFIC As String
            Get
                ' Like the other row-view properties, this casts _container to KLASSPTBERView and
                ' reads or writes through the view column filled by CreateColumns.
                Return Me.Get(CType(_container, KLASSPTBERView).KLASSPTBER_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(CType(_container, KLASSPTBERView).KLASSPTBER_VALUEFICColumn, value)
            End Set
        End Property

        '''<summary>Flag zur Markierung, ob es sich um einen gueltigen Wert handelt.</summary>
        <System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property KLASSPTBER_VALUEQMODE As String
            Get
                Return Me.Get(CType(_container, KLASSPTBERView).KLASSPTBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(CType(_container, KLASSPTBERView).KLASSPTBER_VALUEQMODEColumn, value)
            End Set
        End Property

        '''<summary>Speicherung der bedingten Verknuempfung (Anzeige) mit weiteren Informationen.</summary>
        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property KLASSPTBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(_container, KLASSPTBERView).KLASSPTBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(CType(_container, KLASSPTBERView).KLASSPTBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        '''<summary>Daten aus der Verbindung.</summary>
        <System.ComponentModel.DisplayName("KLASSPTBER")>
        Public Property KLASSPTBER_VALUEDB As String
            Get
                ' Maps to the inner VALUEDB column; its DisplayName is the bare "KLASSPTBER", so
                ' bound displays label this field with the table name.
                Return Me.Get(CType(_container, KLASSPTBERView).KLASSPTBER_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(CType(_container, KLASSPTBERView).KLASSPTBER_VALUEDBColumn, value)
            End Set
        End Property


    End Class
End Class
End Namespace
