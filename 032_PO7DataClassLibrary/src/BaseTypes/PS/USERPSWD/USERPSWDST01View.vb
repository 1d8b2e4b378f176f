' Defines a view over the USERPSWDST01 table, the table type itself and typed row wrappers for
' both. USERPSWDST01Table builds fifteen columns in a fixed order, flags PKEY as the primary key,
' and gives every new row its RowIdentifier as primary key value. USERPSWDST01View is created
' either over the table alone or under a parent row and relation, always with the name
' "USERPSWD_USERPSWDST01". Its CreateColumns fetches the table under the key "USERPSWDST01" and
' builds nine prefixed view columns, each bound to one table column. Row views read and write
' through those view columns, while table rows read and write through the table's own columns.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports PO7DataClassLibrary.BaseTypes.PS.USERPSWD.USERPSWDView

Namespace BaseTypes.PS.USERPSWD
Partial Public Class USERPSWDST01View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"

    ''' <summary>
    ''' View-level column fields, assigned only in CreateColumns; until that has run they and the
    ''' properties returning them are Nothing, so row view accessors depend on it having run first.
    ''' </summary>
    Protected _USERPSWDST01_SHOWNOTELISTATSTARTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _USERPSWDST01_SAVENOTELISTINTERVALLColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _USERPSWDST01_SHOWTASKLISTATSTARTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _USERPSWDST01_REFRESHTASKLISTINTERVALLColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' The one binary column in the view; unlike the integer columns it is typed Byte() on both
    ''' sides and is created with Nothing, not 0, as its last argument.
    ''' </summary>
    Protected _USERPSWDST01_SPELLINGUSERDICTIONARYColumn As ObroFen.Data.Generic.ModelColumn(Of Byte(), Byte())
    Protected _USERPSWDST01_AUTOCMDDELAYColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _USERPSWDST01_ENABLESEARCHENGINEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _USERPSWDST01_SHOWRESULTCOUNTONLYColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _USERPSWDST01_MAXRESULTCOUNTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)


    ''' <summary>
    ''' Builds a view directly over a table with no parent row; the widening CType to ModelTable
    ''' only selects the base constructor overload.
    ''' </summary>
    Public Sub New(ByVal mt As USERPSWDST01Table)
        MyBase.New("USERPSWD_USERPSWDST01", CType(mt, ObroFen.Data.Specialized.ModelTable))
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the static type they accept, and each
    ''' narrows it to ModelRowBase for the same base call; CreateView chooses among them by the
    ''' runtime type of the parent row.
    ''' </summary>
    Public Sub New(parentRow As USERPSWDRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST01", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub

    Public Sub New(parentRow As USERPSWDTable.USERPSWDRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST01", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub

    ''' <summary>
    ''' A USERPSWDST01 row view can itself be the parent, so a relation from this table back to
    ''' itself can be followed through these overloads.
    ''' </summary>
    Public Sub New(parentRow As USERPSWDST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST01", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub

    Public Sub New(parentRow As USERPSWDST01Table.USERPSWDST01Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST01", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub


    ''' <summary>
    ''' Builds the view's nine columns, each wrapping the matching column of the underlying table;
    ''' the order of Columns.Add calls here is the view's column order.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        ' The key is the same string USERPSWDST01Table passes to its base constructor; CType
        ' throws InvalidCastException if the entry is some other table type, and if the lookup
        ' yields Nothing, the first mt.<column> access below throws NullReferenceException.
        Dim mt As USERPSWDST01Table = CType(_tables.Value("USERPSWDST01"), USERPSWDST01Table)

        ' Each view column gets the table column name prefixed with "USERPSWDST01_", the table
        ' column it reads from, Nothing as third argument, and 0 as fourth, matching the 0 default
        ' the table column itself was built with.
        _USERPSWDST01_SHOWNOTELISTATSTARTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("USERPSWDST01_SHOWNOTELISTATSTART", mt.SHOWNOTELISTATSTARTColumn, Nothing, 0)
        Columns.Add(_USERPSWDST01_SHOWNOTELISTATSTARTColumn)

        _USERPSWDST01_SAVENOTELISTINTERVALLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("USERPSWDST01_SAVENOTELISTINTERVALL", mt.SAVENOTELISTINTERVALLColumn, Nothing, 0)
        Columns.Add(_USERPSWDST01_SAVENOTELISTINTERVALLColumn)

        _USERPSWDST01_SHOWTASKLISTATSTARTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("USERPSWDST01_SHOWTASKLISTATSTART", mt.SHOWTASKLISTATSTARTColumn, Nothing, 0)
        Columns.Add(_USERPSWDST01_SHOWTASKLISTATSTARTColumn)

        _USERPSWDST01_REFRESHTASKLISTINTERVALLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("USERPSWDST01_REFRESHTASKLISTINTERVALL", mt.REFRESHTASKLISTINTERVALLColumn, Nothing, 0)
        Columns.Add(_USERPSWDST01_REFRESHTASKLISTINTERVALLColumn)

        ' The binary column passes Nothing in both trailing positions, as Byte() has no numeric
        ' default like the integer columns.
        _USERPSWDST01_SPELLINGUSERDICTIONARYColumn = New ObroFen.Data.Generic.ModelColumn(Of Byte(), Byte())("USERPSWDST01_SPELLINGUSERDICTIONARY", mt.SPELLINGUSERDICTIONARYColumn, Nothing, Nothing)
        Columns.Add(_USERPSWDST01_SPELLINGUSERDICTIONARYColumn)

        _USERPSWDST01_AUTOCMDDELAYColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("USERPSWDST01_AUTOCMDDELAY", mt.AUTOCMDDELAYColumn, Nothing, 0)
        Columns.Add(_USERPSWDST01_AUTOCMDDELAYColumn)

        _USERPSWDST01_ENABLESEARCHENGINEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("USERPSWDST01_ENABLESEARCHENGINE", mt.ENABLESEARCHENGINEColumn, Nothing, 0)
        Columns.Add(_USERPSWDST01_ENABLESEARCHENGINEColumn)

        _USERPSWDST01_SHOWRESULTCOUNTONLYColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("USERPSWDST01_SHOWRESULTCOUNTONLY", mt.SHOWRESULTCOUNTONLYColumn, Nothing, 0)
        Columns.Add(_USERPSWDST01_SHOWRESULTCOUNTONLYColumn)

        _USERPSWDST01_MAXRESULTCOUNTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("USERPSWDST01_MAXRESULTCOUNT", mt.MAXRESULTCOUNTColumn, Nothing, 0)
        Columns.Add(_USERPSWDST01_MAXRESULTCOUNTColumn)

    End Sub


    ''' <summary>
    ''' Read-only accessors over the fields filled in CreateColumns; the row view properties below
    ''' resolve their columns through these getters, so renaming one means renaming its use in
    ''' USERPSWDST01RowView as well.
    ''' </summary>
    Public ReadOnly Property USERPSWDST01_SHOWNOTELISTATSTARTColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _USERPSWDST01_SHOWNOTELISTATSTARTColumn
        End Get
    End Property


    Public ReadOnly Property USERPSWDST01_SAVENOTELISTINTERVALLColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _USERPSWDST01_SAVENOTELISTINTERVALLColumn
        End Get
    End Property


    Public ReadOnly Property USERPSWDST01_SHOWTASKLISTATSTARTColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _USERPSWDST01_SHOWTASKLISTATSTARTColumn
        End Get
    End Property


    Public ReadOnly Property USERPSWDST01_REFRESHTASKLISTINTERVALLColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _USERPSWDST01_REFRESHTASKLISTINTERVALLColumn
        End Get
    End Property


    Public ReadOnly Property USERPSWDST01_SPELLINGUSERDICTIONARYColumn() As ObroFen.Data.Generic.ModelColumn(Of Byte(), Byte())
        Get
            Return _USERPSWDST01_SPELLINGUSERDICTIONARYColumn
        End Get
    End Property


    Public ReadOnly Property USERPSWDST01_AUTOCMDDELAYColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _USERPSWDST01_AUTOCMDDELAYColumn
        End Get
    End Property


    Public ReadOnly Property USERPSWDST01_ENABLESEARCHENGINEColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _USERPSWDST01_ENABLESEARCHENGINEColumn
        End Get
    End Property


    Public ReadOnly Property USERPSWDST01_SHOWRESULTCOUNTONLYColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _USERPSWDST01_SHOWRESULTCOUNTONLYColumn
        End Get
    End Property


    Public ReadOnly Property USERPSWDST01_MAXRESULTCOUNTColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _USERPSWDST01_MAXRESULTCOUNTColumn
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Wraps a row of the underlying table in a USERPSWDST01RowView bound to this view; CType
    ''' throws InvalidCastException if the inner row is not a USERPSWDST01Row, so this view only
    ''' works over rows from USERPSWDST01Table.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New USERPSWDST01RowView(Me, CType(innerRow, USERPSWDST01Table.USERPSWDST01Row))
    End Function


    ''' <summary>
    ''' Reports USERPSWDST01RowView, the type NewRow produces, not the table's own row type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(USERPSWDST01RowView)
        End Get
    End Property

    ''' <summary>
    ''' Nested table type that owns the stored columns; the view above exposes only the nine
    ''' settings columns, while the key and reference columns are reached through this table and its
    ''' rows.
    ''' </summary>
    Public Class USERPSWDST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Declared ReadOnly, so they can be assigned only inside a constructor; that is why both
        ''' constructors below repeat the full set of assignments instead of sharing a helper
        ''' method.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ''' <summary>
        ''' IDX is the only non-settings integer column; like the settings integers it is created
        ''' with default 0, while the string columns start with Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
        Public ReadOnly SHOWNOTELISTATSTARTColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
        Public ReadOnly SAVENOTELISTINTERVALLColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
        Public ReadOnly SHOWTASKLISTATSTARTColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
        Public ReadOnly REFRESHTASKLISTINTERVALLColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
        Public ReadOnly SPELLINGUSERDICTIONARYColumn As ObroFen.Data.Generic.ModelColumn(Of System.Byte())
        Public ReadOnly AUTOCMDDELAYColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
        Public ReadOnly ENABLESEARCHENGINEColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
        Public ReadOnly SHOWRESULTCOUNTONLYColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
        Public ReadOnly MAXRESULTCOUNTColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)

        ''' <summary>
        ''' Parameterless constructor with no parent table; Clone uses it, which is why it is
        ''' Protected rather than removed.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERPSWDST01")
            ' PKEY is the only column created with IsPKey set; every other column is a plain value
            ' column.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
            USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEYMAIN", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
            SHOWNOTELISTATSTARTColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("SHOWNOTELISTATSTART", 0)
            SAVENOTELISTINTERVALLColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("SAVENOTELISTINTERVALL", 0)
            SHOWTASKLISTATSTARTColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("SHOWTASKLISTATSTART", 0)
            REFRESHTASKLISTINTERVALLColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("REFRESHTASKLISTINTERVALL", 0)
            SPELLINGUSERDICTIONARYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Byte())("SPELLINGUSERDICTIONARY", Nothing)
            AUTOCMDDELAYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("AUTOCMDDELAY", 0)
            ENABLESEARCHENGINEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("ENABLESEARCHENGINE", 0)
            SHOWRESULTCOUNTONLYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("SHOWRESULTCOUNTONLY", 0)
            MAXRESULTCOUNTColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("MAXRESULTCOUNT", 0)

            ' AddColumns must follow all field assignments, since it adds the fields themselves;
            ' called earlier it would add Nothing entries. InitClass then runs with the columns
            ' already registered.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Same column setup as the parameterless constructor, but the table is attached to a
        ''' USERPSWDTable parent; a new column has to be created in both constructors and added in
        ''' AddColumns or the two ways of building the table drift apart.
        ''' </summary>
        Public Sub New(ByVal parentTable As USERPSWDTable)
            MyBase.New("USERPSWDST01", DirectCast(parentTable, ObroFen.Data.Specialized.ModelTable))
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
            USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEYMAIN", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
            SHOWNOTELISTATSTARTColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("SHOWNOTELISTATSTART", 0)
            SAVENOTELISTINTERVALLColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("SAVENOTELISTINTERVALL", 0)
            SHOWTASKLISTATSTARTColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("SHOWTASKLISTATSTART", 0)
            REFRESHTASKLISTINTERVALLColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("REFRESHTASKLISTINTERVALL", 0)
            SPELLINGUSERDICTIONARYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Byte())("SPELLINGUSERDICTIONARY", Nothing)
            AUTOCMDDELAYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("AUTOCMDDELAY", 0)
            ENABLESEARCHENGINEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("ENABLESEARCHENGINE", 0)
            SHOWRESULTCOUNTONLYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("SHOWRESULTCOUNTONLY", 0)
            MAXRESULTCOUNTColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("MAXRESULTCOUNT", 0)

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy is built through the parameterless constructor, so it starts without a parent
        ''' table, and InitClone receives it to finish the copy.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERPSWDST01Table())
        End Function

        ''' <summary>
        ''' Registers every column field exactly once, in declaration order; this order is the
        ''' table's column order, separate from the view's own order in CreateColumns.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(SHOWNOTELISTATSTARTColumn)
            Columns.Add(SAVENOTELISTINTERVALLColumn)
            Columns.Add(SHOWTASKLISTATSTARTColumn)
            Columns.Add(REFRESHTASKLISTINTERVALLColumn)
            Columns.Add(SPELLINGUSERDICTIONARYColumn)
            Columns.Add(AUTOCMDDELAYColumn)
            Columns.Add(ENABLESEARCHENGINEColumn)
            Columns.Add(SHOWRESULTCOUNTONLYColumn)
            Columns.Add(MAXRESULTCOUNTColumn)
        End Sub

        ''' <summary>
        ''' Picks the view constructor from the runtime type of parentRow, testing in a fixed order
        ''' so the first matching TypeOf wins; for example a USERPSWDTable.USERPSWDRow takes the
        ''' third branch and yields a view under that row with the given relation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row the relation argument is ignored and the view covers the whole
            ' table.
            If (parentRow Is Nothing) Then
                Return New USERPSWDST01View(Me)
            ElseIf (TypeOf parentRow Is USERPSWDRowView) Then
                Return New USERPSWDST01View(DirectCast(parentRow, USERPSWDRowView), parentRelation)
            ElseIf (TypeOf parentRow Is USERPSWDTable.USERPSWDRow) Then
                Return New USERPSWDST01View(DirectCast(parentRow, USERPSWDTable.USERPSWDRow), parentRelation)
            ElseIf (TypeOf parentRow Is USERPSWDST01RowView) Then
                Return New USERPSWDST01View(DirectCast(parentRow, USERPSWDST01RowView), parentRelation)
            ElseIf (TypeOf parentRow Is USERPSWDST01Table.USERPSWDST01Row) Then
                Return New USERPSWDST01View(DirectCast(parentRow, USERPSWDST01Table.USERPSWDST01Row), parentRelation)
            Else
                ' Any parent row of another type is left to the base implementation, so this
                ' override only adds the four known parent types.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Writes the row's RowIdentifier into the primary key column before the row is handed out,
        ''' so each row created through NewRow starts with a key value already set rather than
        ''' Nothing.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every new row goes through InitRow, so a row built here always carries its primary key
        ''' value; constructing USERPSWDST01Row directly skips that step.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New USERPSWDST01Row(Me))
        End Function

        ''' <summary>
        ''' Reports the table's own row type, distinct from the row view type reported by the view.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERPSWDST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Fixed classification of this table as TKIND_TRANSACTION; the value does not depend on
        ''' the row data or parent.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.TKIND_TRANSACTION
            End Get
        End Property

        ''' <summary>
        ''' Typed row over USERPSWDST01Table; each property casts the row's container to the table
        ''' type to reach the column it reads or writes, so a row whose container is not a
        ''' USERPSWDST01Table throws InvalidCastException on any property access.
        ''' </summary>
        Public Class USERPSWDST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERPSWDST01Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Primary key value; InitRow has already filled it with the row identifier for rows
            ''' created through NewRow, and setting it afterwards replaces that value.
            ''' </summary>
            Public Property PKEY As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, USERPSWDST01Table).PKEYColumn)
                End Get
                Set(ByVal Value As System.String)
                    [Set](Of System.String)(CType(_container, USERPSWDST01Table).PKEYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' String value stored under USERDATZUIDBER; its column starts as Nothing, so an unset
            ''' row returns that.
            ''' </summary>
            Public Property USERDATZUIDBER As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, USERPSWDST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal Value As System.String)
                    [Set](Of System.String)(CType(_container, USERPSWDST01Table).USERDATZUIDBERColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' String value stored under USERDATAENIDBER, read and written like the other string
            ''' columns.
            ''' </summary>
            Public Property USERDATAENIDBER As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, USERPSWDST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal Value As System.String)
                    [Set](Of System.String)(CType(_container, USERPSWDST01Table).USERDATAENIDBERColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY is stored as a plain string column; nothing in this type checks it against
            ''' another table.
            ''' </summary>
            Public Property REFPKEY As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, USERPSWDST01Table).REFPKEYColumn)
                End Get
                Set(ByVal Value As System.String)
                    [Set](Of System.String)(CType(_container, USERPSWDST01Table).REFPKEYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEYMAIN is likewise a plain string column with no check here against any other
            ''' row.
            ''' </summary>
            Public Property REFPKEYMAIN As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, USERPSWDST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal Value As System.String)
                    [Set](Of System.String)(CType(_container, USERPSWDST01Table).REFPKEYMAINColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Integer IDX column, default 0; nothing here keeps it unique or ordered across rows.
            ''' </summary>
            Public Property IDX As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, USERPSWDST01Table).IDXColumn)
                End Get
                Set(ByVal Value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, USERPSWDST01Table).IDXColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The settings properties from here on mirror the nine columns the view exposes, but
            ''' access the table columns directly rather than the prefixed view columns.
            ''' </summary>
            Public Property SHOWNOTELISTATSTART As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, USERPSWDST01Table).SHOWNOTELISTATSTARTColumn)
                End Get
                Set(ByVal Value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, USERPSWDST01Table).SHOWNOTELISTATSTARTColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Integer stored under SAVENOTELISTINTERVALL; no range is enforced here, so any Int32
            ''' including negatives can be set.
            ''' </summary>
            Public Property SAVENOTELISTINTERVALL As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, USERPSWDST01Table).SAVENOTELISTINTERVALLColumn)
                End Get
                Set(ByVal Value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, USERPSWDST01Table).SAVENOTELISTINTERVALLColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Integer stored under SHOWTASKLISTATSTART, default 0 from its column.
            ''' </summary>
            Public Property SHOWTASKLISTATSTART As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, USERPSWDST01Table).SHOWTASKLISTATSTARTColumn)
                End Get
                Set(ByVal Value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, USERPSWDST01Table).SHOWTASKLISTATSTARTColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Integer stored under REFRESHTASKLISTINTERVALL; like the other integers it is
            ''' unchecked at this level.
            ''' </summary>
            Public Property REFRESHTASKLISTINTERVALL As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, USERPSWDST01Table).REFRESHTASKLISTINTERVALLColumn)
                End Get
                Set(ByVal Value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, USERPSWDST01Table).REFRESHTASKLISTINTERVALLColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Binary column; the getter hands back whatever Byte() the base Get returns, and
            ''' Nothing is a possible value since that is the column's default.
            ''' </summary>
            Public Property SPELLINGUSERDICTIONARY As System.Byte()
                Get
                    Return [Get](Of System.Byte())(CType(_container, USERPSWDST01Table).SPELLINGUSERDICTIONARYColumn)
                End Get
                Set(ByVal Value As System.Byte())
                    [Set](Of System.Byte())(CType(_container, USERPSWDST01Table).SPELLINGUSERDICTIONARYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Integer stored under AUTOCMDDELAY, default 0.
            ''' </summary>
            Public Property AUTOCMDDELAY As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, USERPSWDST01Table).AUTOCMDDELAYColumn)
                End Get
                Set(ByVal Value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, USERPSWDST01Table).AUTOCMDDELAYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' ENABLESEARCHENGINE is held as Int32, not Boolean, so callers must agree on which
            ''' integer values mean what.
            ''' </summary>
            Public Property ENABLESEARCHENGINE As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, USERPSWDST01Table).ENABLESEARCHENGINEColumn)
                End Get
                Set(ByVal Value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, USERPSWDST01Table).ENABLESEARCHENGINEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' SHOWRESULTCOUNTONLY is also held as Int32 rather than Boolean.
            ''' </summary>
            Public Property SHOWRESULTCOUNTONLY As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, USERPSWDST01Table).SHOWRESULTCOUNTONLYColumn)
                End Get
                Set(ByVal Value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, USERPSWDST01Table).SHOWRESULTCOUNTONLYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Integer stored under MAXRESULTCOUNT; no upper or lower bound is applied here.
            ''' </summary>
            Public Property MAXRESULTCOUNT As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, USERPSWDST01Table).MAXRESULTCOUNTColumn)
                End Get
                Set(ByVal Value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, USERPSWDST01Table).MAXRESULTCOUNTColumn, Value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class USERPSWDST01RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Row view properties reach their columns through the owning USERPSWDST01View, so
        ''' _container must be that view and its CreateColumns must have run; DisplayName shows the
        ''' bare table column name without the "USERPSWDST01_" prefix the view column carries.
        ''' </summary>
        <DisplayName("SHOWNOTELISTATSTART")>
        Public Property USERPSWDST01_SHOWNOTELISTATSTART As System.Int32
            Get
                Return MyBase.Get(Of System.Int32)(CType(_container, USERPSWDST01View).USERPSWDST01_SHOWNOTELISTATSTARTColumn)
            End Get
            Set(ByVal Value As System.Int32)
                MyBase.Set(Of System.Int32)(CType(_container, USERPSWDST01View).USERPSWDST01_SHOWNOTELISTATSTARTColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes SAVENOTELISTINTERVALL through the view column rather than the table
        ''' column directly.
        ''' </summary>
        <DisplayName("SAVENOTELISTINTERVALL")>
        Public Property USERPSWDST01_SAVENOTELISTINTERVALL As System.Int32
            Get
                Return MyBase.Get(Of System.Int32)(CType(_container, USERPSWDST01View).USERPSWDST01_SAVENOTELISTINTERVALLColumn)
            End Get
            Set(ByVal Value As System.Int32)
                MyBase.Set(Of System.Int32)(CType(_container, USERPSWDST01View).USERPSWDST01_SAVENOTELISTINTERVALLColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Goes through the view's SHOWTASKLISTATSTART column, which CreateColumns bound to the
        ''' table column of the same name.
        ''' </summary>
        <DisplayName("SHOWTASKLISTATSTART")>
        Public Property USERPSWDST01_SHOWTASKLISTATSTART As System.Int32
            Get
                Return MyBase.Get(Of System.Int32)(CType(_container, USERPSWDST01View).USERPSWDST01_SHOWTASKLISTATSTARTColumn)
            End Get
            Set(ByVal Value As System.Int32)
                MyBase.Set(Of System.Int32)(CType(_container, USERPSWDST01View).USERPSWDST01_SHOWTASKLISTATSTARTColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Goes through the view's REFRESHTASKLISTINTERVALL column, which maps to the table column
        ''' of the same name.
        ''' </summary>
        <DisplayName("REFRESHTASKLISTINTERVALL")>
        Public Property USERPSWDST01_REFRESHTASKLISTINTERVALL As System.Int32
            Get
                Return MyBase.Get(Of System.Int32)(CType(_container, USERPSWDST01View).USERPSWDST01_REFRESHTASKLISTINTERVALLColumn)
            End Get
            Set(ByVal Value As System.Int32)
                MyBase.Set(Of System.Int32)(CType(_container, USERPSWDST01View).USERPSWDST01_REFRESHTASKLISTINTERVALLColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Byte() counterpart of the view's binary column; the value may be Nothing, matching the
        ''' Nothing passed when the view column was created.
        ''' </summary>
        <DisplayName("SPELLINGUSERDICTIONARY")>
        Public Property USERPSWDST01_SPELLINGUSERDICTIONARY As System.Byte()
            Get
                Return MyBase.Get(Of System.Byte())(CType(_container, USERPSWDST01View).USERPSWDST01_SPELLINGUSERDICTIONARYColumn)
            End Get
            Set(ByVal Value As System.Byte())
                MyBase.Set(Of System.Byte())(CType(_container, USERPSWDST01View).USERPSWDST01_SPELLINGUSERDICTIONARYColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Goes through the view's AUTOCMDDELAY column; the stored value is the table's Int32
        ''' column.
        ''' </summary>
        <DisplayName("AUTOCMDDELAY")>
        Public Property USERPSWDST01_AUTOCMDDELAY As System.Int32
            Get
                Return MyBase.Get(Of System.Int32)(CType(_container, USERPSWDST01View).USERPSWDST01_AUTOCMDDELAYColumn)
            End Get
            Set(ByVal Value As System.Int32)
                MyBase.Set(Of System.Int32)(CType(_container, USERPSWDST01View).USERPSWDST01_AUTOCMDDELAYColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Integer flag-like value exposed through the view; as in the table row, no Boolean
        ''' conversion happens here.
        ''' </summary>
        <DisplayName("ENABLESEARCHENGINE")>
        Public Property USERPSWDST01_ENABLESEARCHENGINE As System.Int32
            Get
                Return MyBase.Get(Of System.Int32)(CType(_container, USERPSWDST01View).USERPSWDST01_ENABLESEARCHENGINEColumn)
            End Get
            Set(ByVal Value As System.Int32)
                MyBase.Set(Of System.Int32)(CType(_container, USERPSWDST01View).USERPSWDST01_ENABLESEARCHENGINEColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Same Int32 handling as ENABLESEARCHENGINE, through the view column built in
        ''' CreateColumns.
        ''' </summary>
        <DisplayName("SHOWRESULTCOUNTONLY")>
        Public Property USERPSWDST01_SHOWRESULTCOUNTONLY As System.Int32
            Get
                Return MyBase.Get(Of System.Int32)(CType(_container, USERPSWDST01View).USERPSWDST01_SHOWRESULTCOUNTONLYColumn)
            End Get
            Set(ByVal Value As System.Int32)
                MyBase.Set(Of System.Int32)(CType(_container, USERPSWDST01View).USERPSWDST01_SHOWRESULTCOUNTONLYColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Last of the nine view properties; adding a view column means adding its field, creation
        ''' in CreateColumns, its getter and a property here.
        ''' </summary>
        <DisplayName("MAXRESULTCOUNT")>
        Public Property USERPSWDST01_MAXRESULTCOUNT As System.Int32
            Get
                Return MyBase.Get(Of System.Int32)(CType(_container, USERPSWDST01View).USERPSWDST01_MAXRESULTCOUNTColumn)
            End Get
            Set(ByVal Value As System.Int32)
                MyBase.Set(Of System.Int32)(CType(_container, USERPSWDST01View).USERPSWDST01_MAXRESULTCOUNTColumn, Value)
            End Set
        End Property

    End Class


End Class
End Namespace
