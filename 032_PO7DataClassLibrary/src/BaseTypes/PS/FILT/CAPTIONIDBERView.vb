' Builds a child table under a FILT parent whose rows carry an id and a value, each split into
' base, FIC, QMODE, INFOCONDPARAM and DB parts, plus a view named "FILT_CAPTIONIDBER" that exposes
' those ten parts. The table registers its columns, gives each new row a primary key equal to its
' row identifier, and picks a view constructor from the runtime type of the parent row. The view
' builds its own prefixed columns in CreateColumns, each bound to a column of the table it finds
' in _tables under "CAPTIONIDBER". Row views then read and write through those bound columns.
' Option Strict Off allows implicit narrowing and late-bound conversions in the code below.
Option Strict Off

Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Generic

' Loads a list of cross reference ids linked to a specified filter
' Listado de identificadores de referencia cruzada enlazados a un filtro dado

Namespace BaseTypes.PS.FILT

    Public Class CAPTIONIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Typed table registered under the name "CAPTIONIDBER". It reports itself as a child
        ''' table, and its rows are CAPTIONIDBERRow instances created through NewRow.
        ''' </summary>
        Public Class CAPTIONIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Marked as the key column with IsPKey. New rows get their key value in InitRow, which
            ''' writes the row identifier through the base PrimaryKeyColumn.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' Integer-typed, unlike every other column here. Like PKEY and REFPKEY, it has no
            ''' counterpart among the view columns, so row views do not expose it.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX") 'exists on child table, not on parent
            ''' <summary>
            ''' ID and VALUE each start a group of five parallel columns: base, FIC, QMODE,
            ''' INFOCONDPARAM and DB. CreateColumns in the view mirrors these ten one to one, so
            ''' adding a part here also needs a matching view column.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID")
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC")
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE")
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM")
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")


            ''' <summary>
            ''' Builds a table with no parent, used by Clone. VB runs the ReadOnly field
            ''' initializers right after MyBase.New, so the column objects exist before AddColumns
            ''' registers them. Columns are added before InitClass, so InitClass sees all thirteen.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CAPTIONIDBER")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Same setup as the parameterless constructor, but the base is given the FILT table
            ''' this one hangs under.
            ''' </summary>
            Public Sub New(parentTable As FILTView.FILTTable)
                MyBase.New("CAPTIONIDBER", parentTable)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh parentless table through the protected constructor. InitClone then
            ''' fills it from this instance, so the copy owns its own column objects.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CAPTIONIDBERTable())
            End Function

            ''' <summary>
            ''' Registers every declared column in a fixed order, which is the order they appear in
            ''' Columns. A new column field that is declared but not added here is not part of the
            ''' table.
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
            ''' Chooses the view by the parent row's runtime type, and the first matching check
            ''' wins. Nothing yields a view over the whole table. A FILT row view or FILT row yields
            ''' a view under that FILT parent. A row view or row of this same table yields a view
            ''' nested under it. Any other type falls back to the base implementation. For example,
            ''' a FILTView.FILTTable.FILTRow fails the first two checks and is handled by the third.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then Return New CAPTIONIDBERView(Me)
                If TypeOf parentRow Is FILTView.FILTRowView Then Return New CAPTIONIDBERView(CType(parentRow, FILTView.FILTRowView), parentRelation)
                If TypeOf parentRow Is FILTView.FILTTable.FILTRow Then Return New CAPTIONIDBERView(CType(parentRow, FILTView.FILTTable.FILTRow), parentRelation)

                If TypeOf parentRow Is CAPTIONIDBERRowView Then Return New CAPTIONIDBERView(CType(parentRow, CAPTIONIDBERRowView), parentRelation)
                If TypeOf parentRow Is CAPTIONIDBERTable.CAPTIONIDBERRow Then Return New CAPTIONIDBERView(CType(parentRow, CAPTIONIDBERTable.CAPTIONIDBERRow), parentRelation)

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Sets the key column to the row's own RowIdentifier, so each new row starts with a
            ''' key matching that identifier. It returns the same row so NewRow can return the
            ''' result of InitRow directly.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

            ''' <summary>
            ''' Creates the typed row bound to this table, then stamps its key through InitRow
            ''' before handing it out.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CAPTIONIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Tells the base which row class this table produces; it matches what NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CAPTIONIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Child marks this table as dependent on a parent, which here is the FILT table passed
            ''' to the second constructor.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Child
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties read and write values through the column fields of its
            ''' table. Each accessor casts _container to CAPTIONIDBERTable to reach the field, so a
            ''' row whose container is another table type throws InvalidCastException on first
            ''' access.
            ''' </summary>
            Public Class CAPTIONIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As CAPTIONIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes the key column. InitRow has already set it to the row
                ''' identifier, so assigning it here replaces that value.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, CAPTIONIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CAPTIONIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, CAPTIONIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CAPTIONIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Integer property, paired with the Integer-typed IDXColumn. With Option
                ''' Strict Off, the value from [Get] is converted implicitly on return.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, CAPTIONIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, CAPTIONIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](CType(_container, CAPTIONIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CAPTIONIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, CAPTIONIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CAPTIONIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, CAPTIONIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CAPTIONIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, CAPTIONIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CAPTIONIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, CAPTIONIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CAPTIONIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' First of the VALUE-group properties. It mirrors the ID group part for part, and
                ''' each part maps to its own column.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, CAPTIONIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CAPTIONIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, CAPTIONIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CAPTIONIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, CAPTIONIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CAPTIONIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, CAPTIONIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CAPTIONIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, CAPTIONIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CAPTIONIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Builds a view directly over a table with no parent row. This is the path CreateView
        ''' takes when parentRow is Nothing. Every constructor gives the base the same view name.
        ''' </summary>
        Public Sub New(mt As CAPTIONIDBERTable)
            MyBase.New("FILT_CAPTIONIDBER", mt)
        End Sub

        ''' <summary>
        ''' Binds the view to one FILT row view and the relation linking it to this table. This is
        ''' chosen in CreateView for a FILTRowView parent.
        ''' </summary>
        Public Sub New(parentRow As FILTView.FILTRowView, relation As ModelRelation)
            MyBase.New("FILT_CAPTIONIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous constructor, but for a plain FILT table row instead of its row
        ''' view.
        ''' </summary>
        Public Sub New(parentRow As FILTView.FILTTable.FILTRow, relation As ModelRelation)
            MyBase.New("FILT_CAPTIONIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Nests the view under a row view of this same table, reached through the given relation.
        ''' </summary>
        Public Sub New(parentRow As CAPTIONIDBERRowView, relation As ModelRelation)
            MyBase.New("FILT_CAPTIONIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Nests the view under a plain row of this same table, reached through the given relation.
        ''' </summary>
        Public Sub New(parentRow As CAPTIONIDBERTable.CAPTIONIDBERRow, relation As ModelRelation)
            MyBase.New("FILT_CAPTIONIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Finds the CAPTIONIDBER table in _tables and builds one view column per id or value part.
        ''' Each column takes a "CAPTIONIDBER_" prefixed name and binds to the matching table
        ''' column. The lookup must return a CAPTIONIDBERTable, otherwise the CType fails with
        ''' InvalidCastException. The backing fields below stay Nothing until this method has run.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            'We get a pointer to the table controling the view
            Dim IDs As CAPTIONIDBERTable = CType(_tables.Value("CAPTIONIDBER"), CAPTIONIDBERTable)

            ' The five ID parts are added first and the five VALUE parts after, which fixes the
            ' order of the view columns. Each new column is stored in its field and added to
            ' Columns, and row view properties reach it through that field.
            _CAPTIONIDBER_IDColumn = New ModelColumn(Of String, String)("CAPTIONIDBER_ID", IDs.IDColumn)
            Columns.Add(_CAPTIONIDBER_IDColumn)

            _CAPTIONIDBER_IDFICColumn = New ModelColumn(Of String, String)("CAPTIONIDBER_IDFIC", IDs.IDFICColumn)
            Columns.Add(_CAPTIONIDBER_IDFICColumn)

            _CAPTIONIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("CAPTIONIDBER_IDQMODE", IDs.IDQMODEColumn)
            Columns.Add(_CAPTIONIDBER_IDQMODEColumn)

            _CAPTIONIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CAPTIONIDBER_IDINFOCONDPARAM", IDs.IDINFOCONDPARAMColumn)
            Columns.Add(_CAPTIONIDBER_IDINFOCONDPARAMColumn)

            _CAPTIONIDBER_IDDBColumn = New ModelColumn(Of String, String)("CAPTIONIDBER_IDDB", IDs.IDDBColumn)
            Columns.Add(_CAPTIONIDBER_IDDBColumn)

            'NOW we add value parts, the final results
            _CAPTIONIDBER_VALUEColumn = New ModelColumn(Of String, String)("CAPTIONIDBER_VALUE", IDs.VALUEColumn)
            Columns.Add(_CAPTIONIDBER_VALUEColumn)

            _CAPTIONIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("CAPTIONIDBER_VALUEFIC", IDs.VALUEFICColumn)
            Columns.Add(_CAPTIONIDBER_VALUEFICColumn)

            _CAPTIONIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CAPTIONIDBER_VALUEQMODE", IDs.VALUEQMODEColumn)
            Columns.Add(_CAPTIONIDBER_VALUEQMODEColumn)

            _CAPTIONIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CAPTIONIDBER_VALUEINFOCONDPARAM", IDs.VALUEINFOCONDPARAMColumn)
            Columns.Add(_CAPTIONIDBER_VALUEINFOCONDPARAMColumn)

            _CAPTIONIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("CAPTIONIDBER_VALUEDB", IDs.VALUEDBColumn)
            Columns.Add(_CAPTIONIDBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Backing field filled by CreateColumns. Until then, the read-only property returns
        ''' Nothing, and row view accessors pass Nothing as the column.
        ''' </summary>
        Protected _CAPTIONIDBER_IDColumn As ModelColumn(Of String, String)

        Public ReadOnly Property CAPTIONIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _CAPTIONIDBER_IDColumn
            End Get
        End Property

        Protected _CAPTIONIDBER_IDFICColumn As ModelColumn(Of String, String)

        Public ReadOnly Property CAPTIONIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _CAPTIONIDBER_IDFICColumn
            End Get
        End Property

        Protected _CAPTIONIDBER_IDQMODEColumn As ModelColumn(Of String, String)

        Public ReadOnly Property CAPTIONIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _CAPTIONIDBER_IDQMODEColumn
            End Get
        End Property

        Protected _CAPTIONIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Public ReadOnly Property CAPTIONIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _CAPTIONIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Protected _CAPTIONIDBER_IDDBColumn As ModelColumn(Of String, String)

        Public ReadOnly Property CAPTIONIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _CAPTIONIDBER_IDDBColumn
            End Get
        End Property


        ''' <summary>
        ''' Start of the VALUE-group backing fields. Each is paired with a read-only property and
        ''' filled alongside the ID group in CreateColumns.
        ''' </summary>
        Protected _CAPTIONIDBER_VALUEColumn As ModelColumn(Of String, String)

        Public ReadOnly Property CAPTIONIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _CAPTIONIDBER_VALUEColumn
            End Get
        End Property

        Protected _CAPTIONIDBER_VALUEFICColumn As ModelColumn(Of String, String)

        Public ReadOnly Property CAPTIONIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _CAPTIONIDBER_VALUEFICColumn
            End Get
        End Property

        Protected _CAPTIONIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Public ReadOnly Property CAPTIONIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _CAPTIONIDBER_VALUEQMODEColumn
            End Get
        End Property

        Protected _CAPTIONIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Public ReadOnly Property CAPTIONIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _CAPTIONIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Protected _CAPTIONIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        Public ReadOnly Property CAPTIONIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _CAPTIONIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner table row in a row view bound to this view. The inner row must be a
        ''' CAPTIONIDBERRow, since any other type makes the CType throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New CAPTIONIDBERRowView(Me, CType(innerRow, CAPTIONIDBERTable.CAPTIONIDBERRow))
        End Function

        ''' <summary>
        ''' Reports the row view class; it matches what NewRow(innerRow) creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(CAPTIONIDBERRowView)
            End Get
        End Property

        Partial Public Class CAPTIONIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Row view properties go through the view's mapped columns rather than the table's,
            ''' casting _container to CAPTIONIDBERView to reach them. The DisplayName attribute sets
            ''' the caption that System.ComponentModel consumers show for the property. Here it is
            ''' the bare part name without the "CAPTIONIDBER_" prefix.
            ''' </summary>
            <DisplayName("ID")>
            Public Property CAPTIONIDBER_ID As String
                Get
                    Return [Get](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_IDColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_IDColumn, value)
                End Set
            End Property

            <DisplayName("IDFIC")>
            Public Property CAPTIONIDBER_IDFIC As String
                Get
                    Return [Get](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_IDFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_IDFICColumn, value)
                End Set
            End Property

            <DisplayName("IDQMODE")>
            Public Property CAPTIONIDBER_IDQMODE As String
                Get
                    Return [Get](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <DisplayName("IDINFOCONDPARAM")>
            Public Property CAPTIONIDBER_IDINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("IDDB")>
            Public Property CAPTIONIDBER_IDDB As String
                Get
                    Return [Get](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_IDDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Unlike the other VALUE parts, this property's display name is "CAPTIONIDBER_DESC"
            ''' rather than its own suffix. Consumers see that caption for the main value column.
            ''' </summary>
            <DisplayName("CAPTIONIDBER_DESC")>
            Public Property CAPTIONIDBER_VALUE As String
                Get
                    Return [Get](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same accessor pattern as the ID group, but bound to the VALUEFIC view column, which
            ''' maps onto the table's VALUEFIC column.
            ''' </summary>
            <DisplayName("VALUEFIC")>
            Public Property CAPTIONIDBER_VALUEFIC As String
                Get
                    Return [Get](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property CAPTIONIDBER_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property CAPTIONIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Its display name is "CAPTIONIDBER" rather than "VALUEDB", so this caption differs
            ''' from both the property name and its column name.
            ''' </summary>
            <DisplayName("CAPTIONIDBER")>
            Public Property CAPTIONIDBER_VALUEDB As String
                Get
                    Return [Get](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CAPTIONIDBERView).CAPTIONIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
