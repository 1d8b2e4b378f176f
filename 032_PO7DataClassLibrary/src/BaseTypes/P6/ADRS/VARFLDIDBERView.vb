' Defines a data model for VARFLDIDBER records in three layers: a table type with thirteen typed
' columns, a row type with strongly typed accessors over them, and a view over that table that
' republishes ten of those columns under VARFLDIDBER_-prefixed names. Data flows from
' VARFLDIDBERTable rows into VARFLDIDBERView, whose CreateColumns links each view column to a
' table column, and VARFLDIDBERRowView exposes those view columns as captioned properties. The
' table's CreateView chooses which view constructor to call from the runtime type of the parent
' row. The table's NewRow sets each new row's key from its row identifier. The view's column
' fields stay Nothing until CreateColumns has run, so the row view's properties depend on that
' call having happened first.
Option Strict On
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.ADRS
    ''' <summary>
    ''' View named ADRS_VARFLDIDBER that can stand alone over a VARFLDIDBERTable or hang under a
    ''' parent row through a relation; the PKEY, REFPKEY and IDX table columns are not republished
    ''' here, so they cannot be read through this view's columns.
    ''' </summary>
    Public Class VARFLDIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Class Members Declarations"

        ''' <summary>
        ''' Each view column field is assigned only in CreateColumns and stays Nothing before that;
        ''' the matching read-only properties below return these fields as they are, so reading one
        ''' early yields Nothing.
        ''' </summary>
        Protected _VARFLDIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region 'Class Members Declarations

#Region "Ctors"
        ''' <summary>
        ''' Root view over a whole table, with no parent row or relation; CreateView on the table
        ''' uses it when no parent row is given.
        ''' </summary>
        Public Sub New(ByVal mt As VARFLDIDBERTable)
            MyBase.New("ADRS_VARFLDIDBER", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors differ only in the declared type of parentRow; each
        ''' passes the same view name together with the row and relation to the base, and CreateView
        ''' on the table selects among them by runtime type.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New("ADRS_VARFLDIDBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            MyBase.New("ADRS_VARFLDIDBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As VARFLDIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("ADRS_VARFLDIDBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As VARFLDIDBERTable.VARFLDIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("ADRS_VARFLDIDBER", parentRow, relation)
        End Sub

#End Region 'Ctors

#Region "Class Methods"

        ''' <summary>
        '''   Creates the view columns.
        ''' </summary>
        ''' <remarks>
        '''   Since the ModelView instance typically has no schema of its own,
        '''   it is derived from a ModelTable via adding view (or calculated)
        '''   columns.
        ''' </remarks>
        Protected Overrides Sub CreateColumns()

            ' The base table is fetched by the literal key VARFLDIDBER, the same string the table
            ' constructors pass as the table name; DirectCast throws InvalidCastException if the
            ' entry found is some other table type.
            Dim m As VARFLDIDBERTable = DirectCast(Me._tables.Value("VARFLDIDBER"), VARFLDIDBERTable)

            ' Each view column is built from a name and the table column it draws on, then added
            ' to the base Columns collection; the field is assigned first so the property below
            ' and the collection refer to the same instance.
            _VARFLDIDBER_IDColumn = New ModelColumn(Of String, String)("VARFLDIDBER_ID", m.IDColumn)
            MyBase.Columns.Add(Me._VARFLDIDBER_IDColumn)

            _VARFLDIDBER_IDFICColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDFIC", m.IDFICColumn)
            MyBase.Columns.Add(Me._VARFLDIDBER_IDFICColumn)

            _VARFLDIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDQMODE", m.IDQMODEColumn)
            MyBase.Columns.Add(Me._VARFLDIDBER_IDQMODEColumn)

            _VARFLDIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDINFOCONDPARAM", m.IDINFOCONDPARAMColumn)
            MyBase.Columns.Add(Me._VARFLDIDBER_IDINFOCONDPARAMColumn)

            _VARFLDIDBER_IDDBColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDDB", m.IDDBColumn)
            MyBase.Columns.Add(Me._VARFLDIDBER_IDDBColumn)

            ' The VALUE table column becomes the view column VARFLDIDBER_VALUE, whose row view
            ' property is captioned VARFLDIDBER_DESC rather than after its own name.
            _VARFLDIDBER_VALUEColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUE", m.VALUEColumn)
            MyBase.Columns.Add(Me._VARFLDIDBER_VALUEColumn)

            _VARFLDIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEFIC", m.VALUEFICColumn)
            MyBase.Columns.Add(Me._VARFLDIDBER_VALUEFICColumn)

            _VARFLDIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEQMODE", m.VALUEQMODEColumn)
            MyBase.Columns.Add(Me._VARFLDIDBER_VALUEQMODEColumn)

            _VARFLDIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEINFOCONDPARAM", m.VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(Me._VARFLDIDBER_VALUEINFOCONDPARAMColumn)

            ' The VALUEDB table column becomes VARFLDIDBER_VALUEDB, which the row view captions as
            ' plain VARFLDIDBER.
            _VARFLDIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEDB", m.VALUEDBColumn)
            MyBase.Columns.Add(Me._VARFLDIDBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' These getters do no lazy creation; they hand back whatever CreateColumns stored, and the
        ''' row view properties reach the data only through them.
        ''' </summary>
        Public ReadOnly Property VARFLDIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner row in a VARFLDIDBERRowView bound to this view; an inner row of any type
        ''' other than VARFLDIDBERRow makes DirectCast throw InvalidCastException, while Nothing
        ''' passes through as Nothing into the row view constructor.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New VARFLDIDBERRowView(Me, DirectCast(innerRow, VARFLDIDBERTable.VARFLDIDBERRow))
        End Function

        ''' <summary>
        ''' Reports the row view type rather than the table row type, matching what NewRow above
        ''' produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(VARFLDIDBERRowView)
            End Get
        End Property

#End Region 'Class Methods

#Region "Table Class"
        Partial Public Shadows Class VARFLDIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Class Members Declarations"
            ''' <summary>
            ''' The table columns are ReadOnly fields, so they can be assigned only inside a
            ''' constructor; that is why both constructors below repeat the same thirteen
            ''' assignments instead of sharing a helper method.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' IDX is the only column typed Int32; every other column holds String.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)

            Public ReadOnly IDColumn As ModelColumn(Of String)

            Public ReadOnly IDFICColumn As ModelColumn(Of String)

            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)

            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly IDDBColumn As ModelColumn(Of String)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region 'Class Members Declarations

#Region "Ctors"

            ''' <summary>
            ''' Protected parameterless constructor used by Clone; it names the table VARFLDIDBER
            ''' and gives it no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VARFLDIDBER")

                ' PKEY is the only column flagged with IsPKey in either constructor.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Int32)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' The fields must be assigned before AddColumns, which adds these field references
                ' to Columns and would otherwise add Nothing; InitClass runs only after all
                ' thirteen columns are registered.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Constructor for a table attached to a parent ADRS table; apart from the base call it
            ''' builds the same columns as the parameterless one, so any change to the column set
            ''' has to be made in both.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New("VARFLDIDBER", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Int32)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Passes a new parentless table, built through the protected constructor, to
            ''' MyBase.InitClone and returns its result.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New VARFLDIDBERTable)
            End Function

#End Region 'Ctors

#Region "Class Methods"
            ''' <summary>
            ''' Registers all thirteen columns with the base Columns collection; both constructors
            ''' call it after every field is set.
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

            ''' <summary>
            ''' Picks a view constructor from the runtime type of parentRow: with no parent row it
            ''' builds a root view over this table and ignores parentRelation; otherwise the first
            ''' matching type check wins, and the relation is passed on unchanged.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New VARFLDIDBERView(Me)
                Else
                    ' For example, an ADRSRowView parent yields a view built from that row and
                    ' relation, and the later checks are not reached.
                    If TypeOf parentRow Is ADRSView.ADRSRowView Then
                        Return New VARFLDIDBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
                    End If
                    If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                        Return New VARFLDIDBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                    End If
                    If TypeOf parentRow Is VARFLDIDBERRowView Then
                        Return New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERRowView), parentRelation)
                    End If
                    If TypeOf parentRow Is VARFLDIDBERTable.VARFLDIDBERRow Then
                        Return New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERTable.VARFLDIDBERRow), parentRelation)
                    End If

                End If

                ' A parent row that matches none of the four types, such as a row from an
                ' unrelated table, falls through to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)

            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary key column and returns the same row
            ''' object, so a new row's key equals its identifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row created through this method passes through InitRow; constructing a
            ''' VARFLDIDBERRow directly skips that step, and this class then leaves its key unset.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VARFLDIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports the table row type, unlike the view's RowType, which reports the row view
            ''' type.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VARFLDIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies this table as enumTableKind.Definition.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Definition
                End Get
            End Property

#End Region 'Class Methods
#Region "Row Class"
            ''' <summary>
            ''' Row of VARFLDIDBERTable whose properties read and write cells through the column
            ''' objects of the table that owns it.
            ''' </summary>
            Public Class VARFLDIDBERRow
                Inherits ObroFen.Data.ModelRow

#Region "Ctors"
                Public Sub New(ByVal table As VARFLDIDBERTable)
                    MyBase.New(table)
                End Sub

#End Region 'Ctors

#Region "Class Methods"
                ''' <summary>
                ''' Each accessor casts _container to VARFLDIDBERTable to find its column, so a row
                ''' whose container is another table type throws InvalidCastException on any
                ''' property access.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is read and written as Int32 to match IDXColumn, while all the other row
                ''' properties are String.
                ''' </summary>
                Public Property IDX As Int32
                    Get
                        Return [Get](Of Int32)(DirectCast(_container, VARFLDIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](Of Int32)(DirectCast(_container, VARFLDIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region 'Class Methods

            End Class 'Row Class
#End Region 'Row Class
        End Class 'Table Class
#End Region 'Table Class

#Region "Rowview Class"
        ''' <summary>
        ''' Implements a specialized rowview class
        ''' </summary>
        ''' <remarks>
        ''' The rowview class maps the view columns to UI properties.
        ''' DisplayNameAttribute associates a caption with each property.
        ''' </remarks>
        Partial Public Class VARFLDIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each property casts _container to VARFLDIDBERView and goes through that view's
            ''' column property, so it works only in a row view whose container is a VARFLDIDBERView
            ''' after its CreateColumns has run; [Get] and [Set] take their types from
            ''' ModelColumn(Of String, String), so no type argument is written.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")> _
            Public Property VARFLDIDBER_ID As String
                Get
                    Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDFIC")> _
            Public Property VARFLDIDBER_IDFIC As String
                Get
                    Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDQMODE")> _
            Public Property VARFLDIDBER_IDQMODE As String
                Get
                    Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")> _
            Public Property VARFLDIDBER_IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDDB")> _
            Public Property VARFLDIDBER_IDDB As String
                Get
                    Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The caption is VARFLDIDBER_DESC, not VALUE, so anything that shows captions lists
            ''' this property under that name.
            ''' </summary>
            <System.ComponentModel.DisplayName("VARFLDIDBER_DESC")> _
            Public Property VARFLDIDBER_VALUE As String
                Get
                    Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEFIC")> _
            Public Property VARFLDIDBER_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")> _
            Public Property VARFLDIDBER_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
            Public Property VARFLDIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Captioned VARFLDIDBER, although the property carries the VALUEDB column.
            ''' </summary>
            <System.ComponentModel.DisplayName("VARFLDIDBER")> _
            Public Property VARFLDIDBER_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class 'VARFLDIDBERRowView
#End Region 'Rowview Class

    End Class 'VARFLDIDBERView
End Namespace
