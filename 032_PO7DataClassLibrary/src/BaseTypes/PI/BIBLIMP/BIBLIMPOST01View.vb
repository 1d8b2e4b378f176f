' Defines a typed main table, two child tables that each hold one value per main row, and a flat
' view over them, all built on the ModelTable and ModelView base classes. When the main table is
' built with a BIBLIMPO parent table, it creates both child tables and relates its PKEY to each
' child's REFPKEY. The main row class looks up its child through an index on REFPKEY and creates
' it with a fresh GUID key the first time it is read. The view pulls the five value columns of
' each child table into ten string columns and wraps every underlying row in a row view that reads
' and writes them. CreateView on the main table chooses the view constructor from the runtime type
' of the parent row.
Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.Linq
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.CallParameters
Imports ObroFen.Collections
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Queries.Generic
Imports ObroFen.Interfaces
Imports ObroFen.lib0
Imports PO7DataClassLibrary.BaseTypes.Support.SeedQuest
Imports PO7DataClassLibrary.BaseTypes.OST
Imports PO7DataClassLibrary.BaseTypes.OST.ADMOST
Imports PO7DataClassLibrary.BaseTypes.PM.ADMPM

Namespace BaseTypes.PI.BIBLIMP
''' <summary>
''' View named BIBLIMPO_BIBLIMPOST01 that exposes the value columns of the ADRSFUNCTION and ADRSID
''' child tables as its own columns. Every constructor passes that same name to the base class. They
''' differ only in whether the view starts from a table or from a parent row plus relation.
''' </summary>
Public Class BIBLIMPOST01View
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' Column handles are assigned in CreateColumns, not in the constructors, so they stay Nothing
    ''' until that method has run. This first group of five mirrors the ADRSFUNCTION child table's
    ''' value columns.
    ''' </summary>
    Protected _ADRSFUNCTION_VALUEColumn As ModelColumn(Of String, String)
    Protected _ADRSFUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ADRSFUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ADRSFUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ADRSFUNCTION_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The same five mirrors for the ADRSID child table, in the same order as the ADRSFUNCTION
    ''' group.
    ''' </summary>
    Protected _ADRSID_VALUEColumn As ModelColumn(Of String, String)
    Protected _ADRSID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ADRSID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ADRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ADRSID_VALUEDBColumn As ModelColumn(Of String, String)


    ''' <summary>
    ''' Root constructor for a view over a standalone BIBLIMPOST01Table;
    ''' BIBLIMPOST01Table.CreateView uses it when it gets no parent row.
    ''' </summary>
    Sub New(ByVal mt As BIBLIMPOST01Table)
        MyBase.New("BIBLIMPO_BIBLIMPOST01", mt)
    End Sub
    ''' <summary>
    ''' The four parent-row constructors differ only in the static type of parent they accept. This
    ''' lets CreateView pass on a row view or a raw row of either BIBLIMPO or BIBLIMPOST01 directly
    ''' after its type test. Each forwards the row and relation unchanged to the base constructor.
    ''' </summary>
    Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPORowView, ByVal relation As ModelRelation)
        MyBase.New("BIBLIMPO_BIBLIMPOST01", parentRow, relation)
    End Sub
    Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow, ByVal relation As ModelRelation)
        MyBase.New("BIBLIMPO_BIBLIMPOST01", parentRow, relation)
    End Sub
    Sub New(ByVal parentRow As BIBLIMPOST01RowView, ByVal relation As ModelRelation)
        MyBase.New("BIBLIMPO_BIBLIMPOST01", parentRow, relation)
    End Sub
    Sub New(ByVal parentRow As BIBLIMPOST01Table.BIBLIMPOST01Row, ByVal relation As ModelRelation)
        MyBase.New("BIBLIMPO_BIBLIMPOST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the ten view columns, each a ModelColumn(Of String, String) bound to one source
    ''' column of a child table. The child tables are fetched by the keys ADRSFUNCTION and ADRSID
    ''' from _tables. That collection must be a PeerToPeerDictionary holding tables of exactly these
    ''' types, otherwise DirectCast throws InvalidCastException. All five ADRSFUNCTION columns are
    ''' added before the ADRSID ones.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim tablesource_ADRSFUNCTION As ADRSFUNCTIONTable = DirectCast(DirectCast(Me._tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable))("ADRSFUNCTION"), ADRSFUNCTIONTable)
        Dim tablesource_ADRSID As ADRSIDTable = DirectCast(DirectCast(Me._tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable))("ADRSID"), ADRSIDTable)

        ' Each view column name is the child table name plus the source column name. The two VALUE
        ' columns therefore become ADRSFUNCTION_VALUE and ADRSID_VALUE and do not clash in the
        ' flat view.
        Me._ADRSFUNCTION_VALUEColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUE", tablesource_ADRSFUNCTION.VALUEColumn)
        Me.Columns.Add(Me._ADRSFUNCTION_VALUEColumn)

        Me._ADRSFUNCTION_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUEFIC", tablesource_ADRSFUNCTION.VALUEFICColumn)
        Me.Columns.Add(Me._ADRSFUNCTION_VALUEFICColumn)

        Me._ADRSFUNCTION_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUEQMODE", tablesource_ADRSFUNCTION.VALUEQMODEColumn)
        Me.Columns.Add(Me._ADRSFUNCTION_VALUEQMODEColumn)

        Me._ADRSFUNCTION_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUEINFOCONDPARAM", tablesource_ADRSFUNCTION.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._ADRSFUNCTION_VALUEINFOCONDPARAMColumn)

        Me._ADRSFUNCTION_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUEDB", tablesource_ADRSFUNCTION.VALUEDBColumn)
        Me.Columns.Add(Me._ADRSFUNCTION_VALUEDBColumn)


        ' Each column created here has a matching field, public property and BIBLIMPOST01RowView
        ' accessor. A column added here without the others can only be reached through Columns.
        Me._ADRSID_VALUEColumn = New ModelColumn(Of String, String)("ADRSID_VALUE", tablesource_ADRSID.VALUEColumn)
        Me.Columns.Add(Me._ADRSID_VALUEColumn)

        Me._ADRSID_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSID_VALUEFIC", tablesource_ADRSID.VALUEFICColumn)
        Me.Columns.Add(Me._ADRSID_VALUEFICColumn)

        Me._ADRSID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSID_VALUEQMODE", tablesource_ADRSID.VALUEQMODEColumn)
        Me.Columns.Add(Me._ADRSID_VALUEQMODEColumn)

        Me._ADRSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSID_VALUEINFOCONDPARAM", tablesource_ADRSID.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._ADRSID_VALUEINFOCONDPARAMColumn)

        Me._ADRSID_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSID_VALUEDB", tablesource_ADRSID.VALUEDBColumn)
        Me.Columns.Add(Me._ADRSID_VALUEDBColumn)

    End Sub


    ''' <summary>
    ''' Read-only accessors for the column handles. They return Nothing if read before CreateColumns
    ''' has filled the fields. BIBLIMPOST01RowView reaches all of its data through them.
    ''' </summary>
    Public ReadOnly Property ADRSFUNCTION_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return Me._ADRSFUNCTION_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ADRSFUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return Me._ADRSFUNCTION_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ADRSFUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return Me._ADRSFUNCTION_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property ADRSFUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return Me._ADRSFUNCTION_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ADRSFUNCTION_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return Me._ADRSFUNCTION_VALUEDBColumn
        End Get
    End Property


    ''' <summary>
    ''' ADRSID counterparts of the accessors above, with the same Nothing-before-CreateColumns
    ''' behaviour.
    ''' </summary>
    Public ReadOnly Property ADRSID_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return Me._ADRSID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ADRSID_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return Me._ADRSID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ADRSID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return Me._ADRSID_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property ADRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return Me._ADRSID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ADRSID_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return Me._ADRSID_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps each underlying row in a BIBLIMPOST01RowView bound to this view. CType needs the inner
    ''' row to be a BIBLIMPOST01Row, so a row of any other table makes the conversion throw.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New BIBLIMPOST01RowView(Me, CType(innerRow, BIBLIMPOST01Table.BIBLIMPOST01Row))
    End Function


    ''' <summary>
    ''' Must stay in step with the type NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(BIBLIMPOST01RowView)
        End Get
    End Property


    ''' <summary>
    ''' Main table BIBLIMPOST01 with six columns and PKEY as primary key. When built under a
    ''' BIBLIMPO parent table, it also owns the child tables ADRSFUNCTION and ADRSID, linked from
    ''' its PKEY to their REFPKEY.
    ''' </summary>
    Public Class BIBLIMPOST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The handles are ReadOnly and assigned in each constructor. AddColumns reads these
        ''' fields, so they must be assigned before it runs.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)

        ''' <summary>
        ''' Constructor used by Clone. It adds the six columns but creates no child tables or
        ''' relations, so anything else a clone holds comes from InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BIBLIMPOST01")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
            Me.AddColumns()
            Me.InitClass()
        End Sub
        ''' <summary>
        ''' Constructor for a table under a BIBLIMPO parent, with a fixed order: columns, then child
        ''' tables, then relations. CreateRelation looks up this table's PKEY and each child's
        ''' REFPKEY by name, so both must already exist. InitClass runs last in both constructors.
        ''' </summary>
        Public Sub New(ByVal parentTable As BIBLIMPOView.BIBLIMPOTable)
            MyBase.New("BIBLIMPOST01", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
            Me.AddColumns()
            Me.CreateChildTables()
            ' The same PKEY-to-REFPKEY pairing is what ADRSFUNCTION_Row and ADRSID_Row use when
            ' they look up and create children.
            Me.CreateRelation("BIBLIMPOST01_ADRSFUNCTION", Me.Columns.Column("PKEY"), Me.Column("ADRSFUNCTION", "REFPKEY"), True)
            Me.CreateRelation("BIBLIMPOST01_ADRSID", Me.Columns.Column("PKEY"), Me.Column("ADRSID", "REFPKEY"), True)
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Builds an empty table through the protected constructor and returns what InitClone makes
        ''' of it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New BIBLIMPOST01Table())
        End Function

        ''' <summary>
        ''' Shared by both constructors so that the plain table and the parented table get the same
        ''' six columns in the same order.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.USERDATZUIDBERColumn)
            Me.Columns.Add(Me.USERDATAENIDBERColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.REFPKEYMAINColumn)
            Me.Columns.Add(Me.IDXColumn)
        End Sub

        ''' <summary>
        ''' Creates both child tables with this table as parent. The new instances are not kept in
        ''' fields. The relations built right after this call find them by name through Me.Column,
        ''' so an override must still provide tables named ADRSFUNCTION and ADRSID.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim tableADRSFUNCTION As ADRSFUNCTIONTable = New ADRSFUNCTIONTable(Me)
            Dim tableADRSID As ADRSIDTable = New ADRSIDTable(Me)
        End Sub

        ''' <summary>
        ''' Picks the view constructor by the runtime type of parentRow. Nothing gives a root view
        ''' over this table. The four known parent kinds go to their matching constructors together
        ''' with parentRelation. Any other row falls back to the base implementation. Example: a
        ''' BIBLIMPORowView parent yields New BIBLIMPOST01View(thatRowView, parentRelation).
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then Return New BIBLIMPOST01View(Me)
            If TypeOf parentRow Is BIBLIMPOView.BIBLIMPORowView Then Return New BIBLIMPOST01View(DirectCast(parentRow, BIBLIMPOView.BIBLIMPORowView), parentRelation)
            If TypeOf parentRow Is BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow Then Return New BIBLIMPOST01View(DirectCast(parentRow, BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow), parentRelation)
            If TypeOf parentRow Is BIBLIMPOST01RowView Then Return New BIBLIMPOST01View(DirectCast(parentRow, BIBLIMPOST01RowView), parentRelation)
            If TypeOf parentRow Is BIBLIMPOST01Table.BIBLIMPOST01Row Then Return New BIBLIMPOST01View(DirectCast(parentRow, BIBLIMPOST01Table.BIBLIMPOST01Row), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function


        ''' <summary>
        ''' Sets the primary key of each new row to its RowIdentifier, so the row has a key as soon
        ''' as NewRow returns, before anything adds it to the table.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Goes through InitRow; constructing a BIBLIMPOST01Row directly skips that key step.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New BIBLIMPOST01Row(Me))
        End Function


        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BIBLIMPOST01Row)
            End Get
        End Property


        ''' <summary>
        ''' The main table reports PER01, while both child tables report LNK01.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.PER01
            End Get
        End Property


        ''' <summary>
        ''' Typed row of BIBLIMPOST01. Each property reads or writes through the owning table's
        ''' column handle, taken by casting _container. The row must therefore belong to a
        ''' BIBLIMPOST01Table, or DirectCast throws InvalidCastException.
        ''' </summary>
        Public Class BIBLIMPOST01Row
            Inherits ObroFen.Data.ModelRow

            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], BIBLIMPOST01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], BIBLIMPOST01Table).PKEYColumn, value)
                End Set
            End Property
            Public Property USERDATZUIDBER As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], BIBLIMPOST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], BIBLIMPOST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property
            Public Property USERDATAENIDBER As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], BIBLIMPOST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], BIBLIMPOST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], BIBLIMPOST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], BIBLIMPOST01Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEYMAIN As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], BIBLIMPOST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], BIBLIMPOST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(Me.[_container], BIBLIMPOST01Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me.[_container], BIBLIMPOST01Table).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Returns the ADRSFUNCTION child of this row, creating it if none exists, so merely
            ''' reading this property can add a row to the child table. The lookup uses the child
            ''' table's index on REFPKEY with this row's PKEY. If several children match, only the
            ''' first in the index is returned.
            ''' </summary>
            Public ReadOnly Property ADRSFUNCTION_Row As ADRSFUNCTIONTable.ADRSFUNCTIONRow
                Get
                    ' Gets the child table by name; the cast requires it to be an
                    ' ADRSFUNCTIONTable.
                    Dim childTable As ADRSFUNCTIONTable = DirectCast(Me.GetSafeChildTableProperties("ADRSFUNCTION"), ADRSFUNCTIONTable)
                    Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                    If childRows.Count <> 0 Then
                        Return DirectCast(childRows(0), ADRSFUNCTIONTable.ADRSFUNCTIONRow)
                    Else
                        ' No child yet, so one is made through NewRow, which first sets PKEY to
                        ' the row identifier. That key is then replaced by a new GUID in N format,
                        ' 32 hexadecimal digits without hyphens. REFPKEY is set to this row's PKEY
                        ' before AddRow, so the row enters the table already linked to its parent.
                        Dim result As ADRSFUNCTIONTable.ADRSFUNCTIONRow = DirectCast(childTable.NewRow(), ADRSFUNCTIONTable.ADRSFUNCTIONRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        childTable.AddRow(result)
                        Return result
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Reads and writes the child row's VALUEDB, creating the child first if needed. The
            ''' setter writes only when CommonFunctions.Compare.String reports the stored VALUEDB
            ''' and the new value as different, and then also sets VALUE to the same text. Example:
            ''' with VALUEDB "A" and VALUE "Alpha", setting "B" leaves both as "B". Setting "A"
            ''' writes nothing, so VALUE stays "Alpha".
            ''' </summary>
            Public Property ADRSFUNCTION As String
                Get
                    Return Me.ADRSFUNCTION_Row.VALUEDB
                End Get
                Set(ByVal Value As String)
                    ' With evaluates ADRSFUNCTION_Row once, so the comparison and both writes act
                    ' on the same child row.
                    With Me.ADRSFUNCTION_Row
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns the child's VALUE, which the ADRSFUNCTION setter overwrites on each
            ''' effective change. Reading it creates the child row if there is none yet.
            ''' </summary>
            Public ReadOnly Property ADRSFUNCTION_DESC As String
                Get
                    Return Me.ADRSFUNCTION_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same lookup-or-create logic as ADRSFUNCTION_Row, applied to the ADRSID child table.
            ''' It returns the first child whose REFPKEY equals this PKEY, or a new one with a GUID
            ''' key linked to this row.
            ''' </summary>
            Public ReadOnly Property ADRSID_Row As ADRSIDTable.ADRSIDRow
                Get
                    Dim childTable As ADRSIDTable = DirectCast(Me.GetSafeChildTableProperties("ADRSID"), ADRSIDTable)
                    Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                    If childRows.Count <> 0 Then
                        Return DirectCast(childRows(0), ADRSIDTable.ADRSIDRow)
                    Else
                        Dim result As ADRSIDTable.ADRSIDRow = DirectCast(childTable.NewRow(), ADRSIDTable.ADRSIDRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        childTable.AddRow(result)
                        Return result
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Mirrors ADRSFUNCTION: the getter returns VALUEDB, and a differing new value is
            ''' written to both VALUEDB and VALUE of the same child row.
            ''' </summary>
            Public Property ADRSID As String
                Get
                    Return Me.ADRSID_Row.VALUEDB
                End Get
                Set(ByVal Value As String)
                    With Me.ADRSID_Row
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' ADRSID counterpart of ADRSFUNCTION_DESC; reading it can also create the child row.
            ''' </summary>
            Public ReadOnly Property ADRSID_DESC As String
                Get
                    Return Me.ADRSID_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Binds the row to its table; the accessors above depend on that table being a
            ''' BIBLIMPOST01Table.
            ''' </summary>
            Public Sub New(ByVal table As BIBLIMPOST01Table)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' Child table holding the ADRSFUNCTION value of a BIBLIMPOST01 row. REFPKEY links to the
    ''' parent's PKEY. VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB are the five
    ''' columns the view exposes. It has no child tables and no CreateView override of its own.
    ''' </summary>
    Public Class ADRSFUNCTIONTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Used by Clone; it sets up the same eight columns as the parented constructor but without
        ''' a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRSFUNCTION")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            Me.AddColumns()
            Me.InitClass()
        End Sub
        ''' <summary>
        ''' Called from BIBLIMPOST01Table.CreateChildTables with the main table as parent. The name
        ''' ADRSFUNCTION passed here is the key that the parent's relation, its row lookup and the
        ''' view's CreateColumns all use to find this table.
        ''' </summary>
        Public Sub New(ByVal parentTable As BIBLIMPOST01Table)
            MyBase.New("ADRSFUNCTION", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New ADRSFUNCTIONTable())
        End Function

        ''' <summary>
        ''' Both constructors share this column order. The view's CreateColumns reaches these
        ''' columns through the field handles, not by position.
        ''' </summary>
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


        ''' <summary>
        ''' Sets PKEY to the row identifier, as the main table does; ADRSFUNCTION_Row then replaces
        ''' it with a GUID for each child it creates.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New ADRSFUNCTIONRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSFUNCTIONRow)
            End Get
        End Property


        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.LNK01
            End Get
        End Property


        ''' <summary>
        ''' Typed child row; each accessor casts _container to ADRSFUNCTIONTable, so the row must
        ''' belong to such a table.
        ''' </summary>
        Public Class ADRSFUNCTIONRow
            Inherits ObroFen.Data.ModelRow

            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], ADRSFUNCTIONTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], ADRSFUNCTIONTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], ADRSFUNCTIONTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], ADRSFUNCTIONTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(Me.[_container], ADRSFUNCTIONTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me.[_container], ADRSFUNCTIONTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE is what the parent row returns as ADRSFUNCTION_DESC and what the view shows
            ''' under the display name ADRSFUNCTION_DESC.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], ADRSFUNCTIONTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], ADRSFUNCTIONTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], ADRSFUNCTIONTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], ADRSFUNCTIONTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], ADRSFUNCTIONTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], ADRSFUNCTIONTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], ADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], ADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is what the parent row's ADRSFUNCTION property returns and compares against
            ''' before writing.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], ADRSFUNCTIONTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], ADRSFUNCTIONTable).VALUEDBColumn, value)
                End Set
            End Property
            Public Sub New(ByVal table As ADRSFUNCTIONTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' Child table for ADRSID with the same eight columns, key handling and TableKind as
    ''' ADRSFUNCTIONTable; the two differ only in table name and class names.
    ''' </summary>
    Public Class ADRSIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("ADRSID")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            Me.AddColumns()
            Me.InitClass()
        End Sub
        ''' <summary>
        ''' Called from CreateChildTables; the name ADRSID must match the keys used by the parent's
        ''' relation, its ADRSID_Row lookup and the view's CreateColumns.
        ''' </summary>
        Public Sub New(ByVal parentTable As BIBLIMPOST01Table)
            MyBase.New("ADRSID", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New ADRSIDTable())
        End Function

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


        ''' <summary>
        ''' Same key step as the other tables; ADRSID_Row overwrites the key with a GUID for each
        ''' row it creates.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New ADRSIDRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSIDRow)
            End Get
        End Property


        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.LNK01
            End Get
        End Property


        ''' <summary>
        ''' Typed ADRSID row; the accessors require _container to be an ADRSIDTable.
        ''' </summary>
        Public Class ADRSIDRow
            Inherits ObroFen.Data.ModelRow

            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], ADRSIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], ADRSIDTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], ADRSIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], ADRSIDTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(Me.[_container], ADRSIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me.[_container], ADRSIDTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE backs ADRSID_DESC on the parent row and is also written by the parent's ADRSID
            ''' setter.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], ADRSIDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], ADRSIDTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], ADRSIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], ADRSIDTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], ADRSIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], ADRSIDTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], ADRSIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], ADRSIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB backs the parent row's ADRSID property and is the field that setter compares
            ''' before writing.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me.[_container], ADRSIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me.[_container], ADRSIDTable).VALUEDBColumn, value)
                End Set
            End Property
            Public Sub New(ByVal table As ADRSIDTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' Row view of BIBLIMPOST01View that exposes the ten flattened columns as string properties.
    ''' Each accessor casts _container to BIBLIMPOST01View and goes through that view's column
    ''' properties. It therefore needs a view whose CreateColumns has already run.
    ''' </summary>
    Public Class BIBLIMPOST01RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' DisplayName renames two properties per child to match the typed row: VALUE is shown as
        ''' ADRSFUNCTION_DESC and VALUEDB as ADRSFUNCTION. This is the same pairing that
        ''' BIBLIMPOST01Row uses for its ADRSFUNCTION_DESC and ADRSFUNCTION properties. The other
        ''' three properties keep their own names.
        ''' </summary>
        <DisplayName("ADRSFUNCTION_DESC")>
        Public Property ADRSFUNCTION_VALUE As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSFUNCTION_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSFUNCTION_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("ADRSFUNCTION_VALUEFIC")>
        Public Property ADRSFUNCTION_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSFUNCTION_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSFUNCTION_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("ADRSFUNCTION_VALUEQMODE")>
        Public Property ADRSFUNCTION_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSFUNCTION_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSFUNCTION_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("ADRSFUNCTION_VALUEINFOCONDPARAM")>
        Public Property ADRSFUNCTION_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSFUNCTION_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSFUNCTION_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Shown as ADRSFUNCTION. Unlike the typed row's ADRSFUNCTION setter, this setter writes
        ''' only the VALUEDB view column. It does not compare first and does not copy the text into
        ''' ADRSFUNCTION_VALUE.
        ''' </summary>
        <DisplayName("ADRSFUNCTION")>
        Public Property ADRSFUNCTION_VALUEDB As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSFUNCTION_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSFUNCTION_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The ADRSID group uses the same display renaming: VALUE appears as ADRSID_DESC and
        ''' VALUEDB, further down, as ADRSID.
        ''' </summary>
        <DisplayName("ADRSID_DESC")>
        Public Property ADRSID_VALUE As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSID_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSID_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("ADRSID_VALUEFIC")>
        Public Property ADRSID_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSID_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("ADRSID_VALUEQMODE")>
        Public Property ADRSID_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSID_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("ADRSID_VALUEINFOCONDPARAM")>
        Public Property ADRSID_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Like ADRSFUNCTION_VALUEDB, this setter writes a single view column and leaves
        ''' ADRSID_VALUE as it is, whereas BIBLIMPOST01Row.ADRSID sets both.
        ''' </summary>
        <DisplayName("ADRSID")>
        Public Property ADRSID_VALUEDB As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me.[_container], BIBLIMPOST01View).ADRSID_VALUEDBColumn, value)
            End Set
        End Property


    End Class


End Class

End Namespace
