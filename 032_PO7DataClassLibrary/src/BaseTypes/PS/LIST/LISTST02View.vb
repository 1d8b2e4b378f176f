' Presents one stored table of string, Int16 and Int32 columns as a view whose rows expose a
' subset of those columns as typed properties. LISTST02Table owns the raw columns and creates
' LISTST02Row objects, giving each new row its row identifier as its primary key. LISTST02View
' builds its own view columns over seven of the table's payload columns in CreateColumns, and
' turns the stored Int16 flag into a Boolean through a converter. CreateView on the table picks
' the view constructor that matches the runtime type of the parent row, and the view's NewRow
' wraps each table row in a LISTST02RowView, whose properties read and write through the view
' columns rather than the table columns.
Option Infer Off

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.ExtensionMethods
Imports ObroFen.Collections.Generic
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.ValueConverter
Imports ObroFen.Interfaces

Imports PatConstants

Namespace BaseTypes.PS.LIST

    ''' <summary>
    ''' View over the LISTST02 table, registered under the name "LIST_LISTST02" by every
    ''' constructor. It exposes only the seven payload columns, each under a "LISTST02_" prefix;
    ''' PKEY, the two user fields, REFPKEY, REFPKEYMAIN and IDX are reachable only through the table
    ''' row.
    ''' </summary>
    Public Class LISTST02View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These view-column fields are assigned only in CreateColumns, so the matching read-only
        ''' properties below return Nothing until CreateColumns has run.
        ''' </summary>
        Protected _LISTST02_DETAILLISTColumn As ModelColumn(Of String, String)
        Protected _LISTST02_RELATIONCAPTIONColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The view type is Boolean while the table column stores Int16; the converter passed in
        ''' CreateColumns maps between the two.
        ''' </summary>
        Protected _LISTST02_HIDDENDETAILSColumn As ModelColumn(Of Boolean, Int16)
        Protected _LISTST02_MASTERCOLFUNCTIONColumn As ModelColumn(Of String, String)
        Protected _LISTST02_DETAILCOLFUNCTIONColumn As ModelColumn(Of String, String)
        Protected _LISTST02_RELATIONIDENTIFIERColumn As ModelColumn(Of String, String)
        Protected _LISTST02_FIINSERTMODEColumn As ModelColumn(Of Int32, Int32)

        ''' <summary>
        ''' Builds a view over a table directly, with no parent row or relation; CreateView uses
        ''' this overload when it gets a Nothing parent row.
        ''' </summary>
        Public Sub New(mt As LISTST02View.LISTST02Table)
            MyBase.New("LIST_LISTST02", mt)
        End Sub

        ''' <summary>
        ''' The four overloads that follow each take a parent and a relation, and differ only in the
        ''' parent's type: a LIST row view, a raw LIST row, a LISTST02 row view or a raw LISTST02
        ''' row. CreateView chooses among them by runtime type.
        ''' </summary>
        Public Sub New(parentRow As LISTView.LISTRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("LIST_LISTST02", parentRow, relation)
        End Sub

        Public Sub New(parentRow As LISTView.LISTTable.LISTRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("LIST_LISTST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A LISTST02 row may itself be the parent, so a LISTST02 view can be nested under another
        ''' LISTST02 row through a relation.
        ''' </summary>
        Public Sub New(parentRow As LISTST02View.LISTST02RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("LIST_LISTST02", parentRow, relation)
        End Sub

        Public Sub New(parentRow As LISTST02View.LISTST02Table.LISTST02Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New("LIST_LISTST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks up the underlying table under the key "LISTST02", the same name the table passes
        ''' to its base constructor. The DirectCast throws InvalidCastException if that entry is not
        ''' a LISTST02Table. Each view column is wrapped around its table column, and the order of
        ''' the Add calls sets the order of the view's columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mt As LISTST02View.LISTST02Table = DirectCast(Me._tables("LISTST02"), LISTST02View.LISTST02Table)

            ' The third argument is a converter and the fourth a default. The plain string columns
            ' pass Nothing for both, HIDDENDETAILS passes a converter and False, and FIINSERTMODE
            ' passes 0, matching the 0 its table column is given.
            Me._LISTST02_DETAILLISTColumn = New ModelColumn(Of String, String)("LISTST02_DETAILLIST", mt.DETAILLISTColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LISTST02_DETAILLISTColumn)
            Me._LISTST02_RELATIONCAPTIONColumn = New ModelColumn(Of String, String)("LISTST02_RELATIONCAPTION", mt.RELATIONCAPTIONColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LISTST02_RELATIONCAPTIONColumn)
            ' Int16BooleanConverter lets the row view read and write a Boolean while the table row
            ' keeps an Int16. For example, setting LISTST02_HIDDENDETAILS to True stores an Int16
            ' value in HIDDENDETAILS on the table row.
            Me._LISTST02_HIDDENDETAILSColumn = New ModelColumn(Of Boolean, Int16)("LISTST02_HIDDENDETAILS", mt.HIDDENDETAILSColumn, New Int16BooleanConverter, False)
            Me.Columns.Add(Me._LISTST02_HIDDENDETAILSColumn)
            Me._LISTST02_MASTERCOLFUNCTIONColumn = New ModelColumn(Of String, String)("LISTST02_MASTERCOLFUNCTION", mt.MASTERCOLFUNCTIONColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LISTST02_MASTERCOLFUNCTIONColumn)
            Me._LISTST02_DETAILCOLFUNCTIONColumn = New ModelColumn(Of String, String)("LISTST02_DETAILCOLFUNCTION", mt.DETAILCOLFUNCTIONColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LISTST02_DETAILCOLFUNCTIONColumn)
            Me._LISTST02_RELATIONIDENTIFIERColumn = New ModelColumn(Of String, String)("LISTST02_RELATIONIDENTIFIER", mt.RELATIONIDENTIFIERColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LISTST02_RELATIONIDENTIFIERColumn)
            ' FIINSERTMODE is Int32 on both sides, so it needs no converter and uses 0 as its
            ' default, the same as the table column.
            Me._LISTST02_FIINSERTMODEColumn = New ModelColumn(Of Int32, Int32)("LISTST02_FIINSERTMODE", mt.FIINSERTMODEColumn, Nothing, 0)
            Me.Columns.Add(Me._LISTST02_FIINSERTMODEColumn)
        End Sub


        ''' <summary>
        ''' Read-only accessors for the view columns. Callers can pass these to Get and Set, but
        ''' cannot replace the column objects built in CreateColumns.
        ''' </summary>
        Public ReadOnly Property LISTST02_DETAILLISTColumn As ModelColumn(Of String, String)
            Get
                LISTST02_DETAILLISTColumn = Me._LISTST02_DETAILLISTColumn
            End Get
        End Property

        Public ReadOnly Property LISTST02_RELATIONCAPTIONColumn As ModelColumn(Of String, String)
            Get
                LISTST02_RELATIONCAPTIONColumn = Me._LISTST02_RELATIONCAPTIONColumn
            End Get
        End Property

        Public ReadOnly Property LISTST02_HIDDENDETAILSColumn As ModelColumn(Of Boolean, Int16)
            Get
                LISTST02_HIDDENDETAILSColumn = Me._LISTST02_HIDDENDETAILSColumn
            End Get
        End Property

        Public ReadOnly Property LISTST02_MASTERCOLFUNCTIONColumn As ModelColumn(Of String, String)
            Get
                LISTST02_MASTERCOLFUNCTIONColumn = Me._LISTST02_MASTERCOLFUNCTIONColumn
            End Get
        End Property

        Public ReadOnly Property LISTST02_DETAILCOLFUNCTIONColumn As ModelColumn(Of String, String)
            Get
                LISTST02_DETAILCOLFUNCTIONColumn = Me._LISTST02_DETAILCOLFUNCTIONColumn
            End Get
        End Property

        Public ReadOnly Property LISTST02_RELATIONIDENTIFIERColumn As ModelColumn(Of String, String)
            Get
                LISTST02_RELATIONIDENTIFIERColumn = Me._LISTST02_RELATIONIDENTIFIERColumn
            End Get
        End Property

        Public ReadOnly Property LISTST02_FIINSERTMODEColumn As ModelColumn(Of Int32, Int32)
            Get
                LISTST02_FIINSERTMODEColumn = Me._LISTST02_FIINSERTMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Called with a row from the underlying table and wraps it in a typed row view bound to
        ''' this view. The DirectCast throws InvalidCastException if the inner row is not a
        ''' LISTST02Row.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New LISTST02View.LISTST02RowView(Me, DirectCast(innerRow, LISTST02View.LISTST02Table.LISTST02Row))
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow creates, so code that inspects RowType sees
        ''' LISTST02RowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                RowType = GetType(LISTST02View.LISTST02RowView)
            End Get
        End Property

        Partial Public Class LISTST02Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The columns are field initializers, so they exist before any constructor body runs,
            ''' and AddColumns can register them right away.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY")
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER")
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER")
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN")
            ''' <summary>
            ''' IDX, HIDDENDETAILS and FIINSERTMODE are created with a default of 0; the string
            ''' columns get no default argument.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)
            Public ReadOnly DETAILLISTColumn As ModelColumn(Of String) = New ModelColumn(Of String)("DETAILLIST")
            Public ReadOnly RELATIONCAPTIONColumn As ModelColumn(Of String) = New ModelColumn(Of String)("RELATIONCAPTION")
            Public ReadOnly HIDDENDETAILSColumn As ModelColumn(Of Int16) = New ModelColumn(Of Int16)("HIDDENDETAILS", 0)
            Public ReadOnly MASTERCOLFUNCTIONColumn As ModelColumn(Of String) = New ModelColumn(Of String)("MASTERCOLFUNCTION")
            Public ReadOnly DETAILCOLFUNCTIONColumn As ModelColumn(Of String) = New ModelColumn(Of String)("DETAILCOLFUNCTION")
            Public ReadOnly RELATIONIDENTIFIERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("RELATIONIDENTIFIER")
            Public ReadOnly FIINSERTMODEColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("FIINSERTMODE", 0)

            ''' <summary>
            ''' Parameterless constructor used only by Clone. It creates a table with no parent
            ''' table, and otherwise follows the same three steps in the same order as the public
            ''' constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LISTST02")
                ' PKEY is flagged as the key column before the columns are registered and before
                ' InitClass runs; both constructors keep this order.
                Me.PKEYColumn.IsPKey = True
                Me.AddColumns()
                Me.InitClass()
            End Sub


            ''' <summary>
            ''' Builds the table as a child of a LIST table, and then applies the same key flag,
            ''' column registration and InitClass steps as the protected constructor.
            ''' </summary>
            Public Sub New(parentTable As LISTView.LISTTable)
                MyBase.New("LISTST02", parentTable)
                Me.PKEYColumn.IsPKey = True
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Creates an empty LISTST02Table through the protected constructor and lets the base
            ''' InitClone fill it. The clone is built without the parentTable argument that the
            ''' public constructor takes.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Clone = MyBase.InitClone(New LISTST02View.LISTST02Table())
            End Function

            ''' <summary>
            ''' Registers every column field in a fixed order, which sets the table's column order.
            ''' Each constructor calls it exactly once.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.USERDATZUIDBERColumn)
                Me.Columns.Add(Me.USERDATAENIDBERColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.REFPKEYMAINColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.DETAILLISTColumn)
                Me.Columns.Add(Me.RELATIONCAPTIONColumn)
                Me.Columns.Add(Me.HIDDENDETAILSColumn)
                Me.Columns.Add(Me.MASTERCOLFUNCTIONColumn)
                Me.Columns.Add(Me.DETAILCOLFUNCTIONColumn)
                Me.Columns.Add(Me.RELATIONIDENTIFIERColumn)
                Me.Columns.Add(Me.FIINSERTMODEColumn)
            End Sub

            ''' <summary>
            ''' Chooses a view constructor from the runtime type of parentRow. A Nothing parent
            ''' gives a top-level view over this table. Each of the four known parent types is cast
            ''' and passed with parentRelation. For example, a LISTView.LISTRowView parent reaches
            ''' the overload that takes a LIST row view. Any other type is handed to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New LISTST02View(Me)
                ElseIf TypeOf parentRow Is LISTView.LISTRowView Then
                    Return New LISTST02View(DirectCast(parentRow, LISTView.LISTRowView), parentRelation)
                ElseIf TypeOf parentRow Is LISTView.LISTTable.LISTRow Then
                    Return New LISTST02View(DirectCast(parentRow, LISTView.LISTTable.LISTRow), parentRelation)
                ElseIf TypeOf parentRow Is LISTST02View.LISTST02RowView Then
                    Return New LISTST02View(DirectCast(parentRow, LISTST02View.LISTST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is LISTST02View.LISTST02Table.LISTST02Row Then
                    Return New LISTST02View(DirectCast(parentRow, LISTST02View.LISTST02Table.LISTST02Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary-key column, so every row from NewRow
            ''' starts with a key value before the caller sets any other field. The same row is
            ''' returned so the call can be chained.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row made through this method passes through InitRow, so it already has its key
            ''' set when the caller gets it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New LISTST02Row(Me))
            End Function

            ''' <summary>
            ''' Matches the LISTST02Row type that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    RowType = GetType(LISTST02View.LISTST02Table.LISTST02Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a PS table, the same kind named in the namespace path.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    TableKind = enumTableKind.PS
                End Get
            End Property

            ''' <summary>
            ''' Typed row for the raw table. Each property casts _container to LISTST02Table to find
            ''' its column, so using these accessors on a row held by another table type throws
            ''' InvalidCastException.
            ''' </summary>
            Class LISTST02Row
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As LISTST02Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The setter can overwrite the RowIdentifier that InitRow stored as the key.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        PKEY = Me.Get(DirectCast(Me._container, LISTST02View.LISTST02Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, LISTST02View.LISTST02Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        USERDATZUIDBER = Me.Get(DirectCast(Me._container, LISTST02View.LISTST02Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, LISTST02View.LISTST02Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        USERDATAENIDBER = Me.Get(DirectCast(Me._container, LISTST02View.LISTST02Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, LISTST02View.LISTST02Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        REFPKEY = Me.Get(DirectCast(Me._container, LISTST02View.LISTST02Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, LISTST02View.LISTST02Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        REFPKEYMAIN = Me.Get(DirectCast(Me._container, LISTST02View.LISTST02Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, LISTST02View.LISTST02Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX starts at the column default of 0 unless a value is set.
                ''' </summary>
                Public Property IDX As Int32
                    Get
                        IDX = Me.Get(DirectCast(Me._container, LISTST02View.LISTST02Table).IDXColumn)
                    End Get
                    Set(value As Int32)
                        Me.Set(DirectCast(Me._container, LISTST02View.LISTST02Table).IDXColumn, value)
                    End Set
                End Property

                Public Property DETAILLIST As String
                    Get
                        DETAILLIST = Me.Get(DirectCast(Me._container, LISTST02View.LISTST02Table).DETAILLISTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, LISTST02View.LISTST02Table).DETAILLISTColumn, value)
                    End Set
                End Property

                Public Property RELATIONCAPTION As String
                    Get
                        RELATIONCAPTION = Me.Get(DirectCast(Me._container, LISTST02View.LISTST02Table).RELATIONCAPTIONColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, LISTST02View.LISTST02Table).RELATIONCAPTIONColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Here the raw Int16 is exposed unchanged. LISTST02RowView.LISTST02_HIDDENDETAILS
                ''' gives the same field as a Boolean through the view's converter.
                ''' </summary>
                Public Property HIDDENDETAILS As Int16
                    Get
                        HIDDENDETAILS = Me.Get(DirectCast(Me._container, LISTST02View.LISTST02Table).HIDDENDETAILSColumn)
                    End Get
                    Set(value As Int16)
                        Me.Set(DirectCast(Me._container, LISTST02View.LISTST02Table).HIDDENDETAILSColumn, value)
                    End Set
                End Property

                Public Property MASTERCOLFUNCTION As String
                    Get
                        MASTERCOLFUNCTION = Me.Get(DirectCast(Me._container, LISTST02View.LISTST02Table).MASTERCOLFUNCTIONColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, LISTST02View.LISTST02Table).MASTERCOLFUNCTIONColumn, value)
                    End Set
                End Property

                Public Property DETAILCOLFUNCTION As String
                    Get
                        DETAILCOLFUNCTION = Me.Get(DirectCast(Me._container, LISTST02View.LISTST02Table).DETAILCOLFUNCTIONColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, LISTST02View.LISTST02Table).DETAILCOLFUNCTIONColumn, value)
                    End Set
                End Property

                Public Property RELATIONIDENTIFIER As String
                    Get
                        RELATIONIDENTIFIER = Me.Get(DirectCast(Me._container, LISTST02View.LISTST02Table).RELATIONIDENTIFIERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, LISTST02View.LISTST02Table).RELATIONIDENTIFIERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Raw Int32 accessor; the view exposes the same value as LISTST02_FIINSERTMODE
                ''' without conversion.
                ''' </summary>
                Public Property FIINSERTMODE As Int32
                    Get
                        FIINSERTMODE = Me.Get(DirectCast(Me._container, LISTST02View.LISTST02Table).FIINSERTMODEColumn)
                    End Get
                    Set(value As Int32)
                        Me.Set(DirectCast(Me._container, LISTST02View.LISTST02Table).FIINSERTMODEColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class LISTST02RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Row-view properties go through the view's columns, so any converter on a column
            ''' applies on both read and write. DisplayName shows the bare table column name,
            ''' without the LISTST02_ prefix, to components that read that attribute.
            ''' </summary>
            <System.ComponentModel.DisplayName("DETAILLIST")>
            Public Property LISTST02_DETAILLIST As String
                Get
                    ' The cast assumes this row view belongs to a LISTST02View; if it belongs to
                    ' another view type, the cast throws InvalidCastException.
                    LISTST02_DETAILLIST = Me.Get(DirectCast(Me._container, LISTST02View).LISTST02_DETAILLISTColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, LISTST02View).LISTST02_DETAILLISTColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RELATIONCAPTION")>
            Public Property LISTST02_RELATIONCAPTION As String
                Get
                    LISTST02_RELATIONCAPTION = Me.Get(DirectCast(Me._container, LISTST02View).LISTST02_RELATIONCAPTIONColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, LISTST02View).LISTST02_RELATIONCAPTIONColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Exposed as Boolean even though the table stores Int16; the conversion happens in the
            ''' view column built with Int16BooleanConverter.
            ''' </summary>
            <System.ComponentModel.DisplayName("HIDDENDETAILS")>
            Public Property LISTST02_HIDDENDETAILS As Boolean
                Get
                    ' Reading returns the converted Boolean, and writing a Boolean stores the
                    ' converted Int16 in the underlying LISTST02Row.
                    LISTST02_HIDDENDETAILS = Me.Get(DirectCast(Me._container, LISTST02View).LISTST02_HIDDENDETAILSColumn)
                End Get
                Set(value As Boolean)
                    Me.Set(DirectCast(Me._container, LISTST02View).LISTST02_HIDDENDETAILSColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("MASTERCOLFUNCTION")>
            Public Property LISTST02_MASTERCOLFUNCTION As String
                Get
                    LISTST02_MASTERCOLFUNCTION = Me.Get(DirectCast(Me._container, LISTST02View).LISTST02_MASTERCOLFUNCTIONColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, LISTST02View).LISTST02_MASTERCOLFUNCTIONColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DETAILCOLFUNCTION")>
            Public Property LISTST02_DETAILCOLFUNCTION As String
                Get
                    LISTST02_DETAILCOLFUNCTION = Me.Get(DirectCast(Me._container, LISTST02View).LISTST02_DETAILCOLFUNCTIONColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, LISTST02View).LISTST02_DETAILCOLFUNCTIONColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Plain string pass-through to the RELATIONIDENTIFIER table column, with no converter
            ''' or default.
            ''' </summary>
            <System.ComponentModel.DisplayName("RELATIONIDENTIFIER")>
            Public Property LISTST02_RELATIONIDENTIFIER As String
                Get
                    LISTST02_RELATIONIDENTIFIER = Me.Get(DirectCast(Me._container, LISTST02View).LISTST02_RELATIONIDENTIFIERColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, LISTST02View).LISTST02_RELATIONIDENTIFIERColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Int32 on both the view and the table, so reads and writes pass straight through, and
            ''' an unset value reads as the default of 0.
            ''' </summary>
            <System.ComponentModel.DisplayName("FIINSERTMODE")>
            Public Property LISTST02_FIINSERTMODE As Int32
                Get
                    LISTST02_FIINSERTMODE = Me.Get(DirectCast(Me._container, LISTST02View).LISTST02_FIINSERTMODEColumn)
                End Get
                Set(value As Int32)
                    Me.Set(DirectCast(Me._container, LISTST02View).LISTST02_FIINSERTMODEColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
