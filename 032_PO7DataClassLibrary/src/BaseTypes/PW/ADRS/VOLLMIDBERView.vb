' Exposes VOLLMIDBER records in two layers: an inner table type that owns thirteen typed columns
' and creates rows, and an outer view that republishes ten of those columns under
' VOLLMIDBER_-prefixed names. A view is built over a table directly or from a parent row and a
' relation. The table's CreateView picks the matching constructor from the parent row's runtime
' type. CreateColumns binds each view column to its table column, and the column properties and
' the row view read those fields afterwards. New table rows get their key from InitRow before
' NewRow returns them.
#Region "Imports"

Imports ObroFen.Interfaces
Imports ObroFen.Data
Imports ObroFen.Data.Generic

#End Region ' Imports

Namespace BaseTypes.PW.ADRS

    ''' <summary>
    ''' A view named P5ADRS_VOLLMIDBER that shows the VOLLMIDBER table's data columns, leaving out
    ''' PKEY, REFPKEY and IDX, under VOLLMIDBER_-prefixed names.
    ''' </summary>
    Public Class VOLLMIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"

        ' VOLLMIDBERColumns

        Protected _VOLLMIDBER_IDColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Like every column field in this region, this one stays Nothing until CreateColumns
        ''' assigns it. Being Protected, a derived view can read or replace it, and the matching
        ''' property returns whatever it holds at that moment.
        ''' </summary>
        Protected _VOLLMIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _VOLLMIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _VOLLMIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VOLLMIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _VOLLMIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _VOLLMIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VOLLMIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VOLLMIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VOLLMIDBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region ' Columns

#Region "Constructors"

        ''' <summary>
        ''' Builds the view over a table instance with no parent row. VOLLMIDBERTable.CreateView
        ''' uses this form when it receives no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As VOLLMIDBERTable)
            MyBase.New("P5ADRS_VOLLMIDBER", mt)
        End Sub

        ''' <summary>
        ''' Builds the view beneath a P5ADRS row view and the relation that links them. Every
        ''' constructor passes the same view name, so the instances differ only by their parent and
        ''' relation.
        ''' </summary>
        Public Sub New(parentRow As P5ADRSView.P5ADRSRowView, relation As ModelRelation)
            MyBase.new("P5ADRS_VOLLMIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the row-view form, but for a raw P5ADRS table row instead of its view wrapper.
        ''' </summary>
        Public Sub New(parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, relation As ModelRelation)
            MyBase.new("P5ADRS_VOLLMIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a VOLLMIDBER row view as parent, so a VOLLMIDBER view can nest under a row of
        ''' its own kind through the given relation.
        ''' </summary>
        Public Sub New(parentRow As VOLLMIDBERRowView, relation As ModelRelation)
            MyBase.new("P5ADRS_VOLLMIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Raw-row counterpart of the constructor above. CreateView tells the two apart with TypeOf
        ''' checks.
        ''' </summary>
        Public Sub New(parentRow As VOLLMIDBERTable.VOLLMIDBERRow, relation As ModelRelation)
            MyBase.new("P5ADRS_VOLLMIDBER", parentRow, relation)
        End Sub

#End Region ' Constructors

#Region "CreateColumns"

        ''' <summary>
        ''' Override that fills Columns with ten view columns. They are added in a fixed order, the
        ''' ID group before the VALUE group, and that order is the order of the view's column
        ''' collection.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' Looks up the source table in the base's _tables under the key VOLLMIDBER. DirectCast
            ' throws InvalidCastException if that entry holds a different table type.
            Dim t = DirectCast(_tables("VOLLMIDBER"), VOLLMIDBERTable)
            ' Each view column takes the table column's name with a VOLLMIDBER_ prefix, so table
            ' column ID becomes VOLLMIDBER_ID. It is bound to that table column object so reads
            ' and writes reach the table value. All ten calls pass Nothing for both trailing
            ' arguments.
            _VOLLMIDBER_IDColumn = New ModelColumn(Of String, String)("VOLLMIDBER_ID", t.IDColumn, Nothing, Nothing)
            ' Adding each column right after creating it keeps the field and the Columns entry in
            ' step. The property then returns the same object that Columns holds.
            Columns.Add(_VOLLMIDBER_IDColumn)
            _VOLLMIDBER_IDFICColumn = New ModelColumn(Of String, String)("VOLLMIDBER_IDFIC", t.IDFICColumn, Nothing, Nothing)
            Columns.Add(_VOLLMIDBER_IDFICColumn)
            _VOLLMIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VOLLMIDBER_IDQMODE", t.IDQMODEColumn, Nothing, Nothing)
            Columns.Add(_VOLLMIDBER_IDQMODEColumn)
            _VOLLMIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VOLLMIDBER_IDINFOCONDPARAM", t.IDINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_VOLLMIDBER_IDINFOCONDPARAMColumn)
            _VOLLMIDBER_IDDBColumn = New ModelColumn(Of String, String)("VOLLMIDBER_IDDB", t.IDDBColumn, Nothing, Nothing)
            Columns.Add(_VOLLMIDBER_IDDBColumn)
            _VOLLMIDBER_VALUEColumn = New ModelColumn(Of String, String)("VOLLMIDBER_VALUE", t.VALUEColumn, Nothing, Nothing)
            Columns.Add(_VOLLMIDBER_VALUEColumn)
            _VOLLMIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VOLLMIDBER_VALUEFIC", t.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_VOLLMIDBER_VALUEFICColumn)
            _VOLLMIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VOLLMIDBER_VALUEQMODE", t.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_VOLLMIDBER_VALUEQMODEColumn)
            _VOLLMIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VOLLMIDBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_VOLLMIDBER_VALUEINFOCONDPARAMColumn)
            _VOLLMIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VOLLMIDBER_VALUEDB", t.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_VOLLMIDBER_VALUEDBColumn)

        End Sub

#End Region ' CreateColumns

#Region "Properties"

        ''' <summary>
        ''' Returns the view column assigned in CreateColumns. This property and the nine below are
        ''' what VOLLMIDBERRowView passes to [Get] and [Set].
        ''' </summary>
        Public ReadOnly Property VOLLMIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _VOLLMIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property VOLLMIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _VOLLMIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property VOLLMIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VOLLMIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VOLLMIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VOLLMIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VOLLMIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _VOLLMIDBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property VOLLMIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VOLLMIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VOLLMIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VOLLMIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VOLLMIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VOLLMIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VOLLMIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VOLLMIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VOLLMIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VOLLMIDBER_VALUEDBColumn
            End Get
        End Property

#End Region ' Properties

        ''' <summary>
        ''' Wraps a base row in the typed row view for this view. The row must be a
        ''' VOLLMIDBERTable.VOLLMIDBERRow, otherwise DirectCast throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New VOLLMIDBERRowView(Me, DirectCast(innerRow, VOLLMIDBERTable.VOLLMIDBERRow))
        End Function

        ''' <summary>
        ''' Reports VOLLMIDBERRowView as the row type, matching what NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(VOLLMIDBERRowView)
            End Get
        End Property

#Region "ModelTable"

        Partial Public Class VOLLMIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey. InitRow fills the primary key of each row
            ''' made by NewRow from that row's RowIdentifier.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only integer column and the only one given 0 instead of Nothing as its
            ''' second argument. PKEY, REFPKEY and IDX are not mapped by the outer view's
            ''' CreateColumns.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region ' Columns

#Region "Constructors"

            ''' <summary>
            ''' Parameterless form used by Clone, so the copy has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VOLLMIDBER")
                ' AddColumns runs before InitClass in both constructors, so all thirteen columns
                ' are already in Columns when InitClass executes.
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Attaches the table under a P5ADRS table, which is its parent on the normal
            ''' construction path.
            ''' </summary>
            Public Sub New(parentTable As P5ADRSView.P5ADRSTable)
                MyBase.New("VOLLMIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

#End Region ' Constructors

            ''' <summary>
            ''' Produces a structural copy. The new table gets its columns from its own constructor,
            ''' and this method copies only Expressions and ExtendedProperties. No rows and no
            ''' parent table are carried into the clone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Uses the protected parameterless constructor, so AddColumns and InitClass run
                ' for the copy just as for any new table.
                Dim clonedTable As ObroFen.Data.ModelTable = New VOLLMIDBERTable()
                Expressions.CopyTo(clonedTable.Expressions)
                ExtendedProperties.CopyTo(clonedTable.ExtendedProperties)
                Return clonedTable
            End Function

            ''' <summary>
            ''' Registers the field-initialized columns in declaration order. Among the columns
            ''' added here, PKEY comes first and VALUEDB last.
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
            ''' Chooses the view constructor from the runtime type of parentRow. Each branch casts
            ''' to the type it has just tested, so none of these casts can fail.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView

                ' With no parent row, parentRelation is ignored and the view is built directly
                ' over this table.
                If parentRow Is Nothing Then
                    Return New VOLLMIDBERView(Me)
                ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
                    ' P5ADRS parents come in two forms, the row view and the raw row, and each has
                    ' its own constructor.
                    Return New VOLLMIDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                    Return New VOLLMIDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is VOLLMIDBERView.VOLLMIDBERRowView Then
                    ' A VOLLMIDBER row as parent, in view or raw form, yields a VOLLMIDBER view
                    ' nested under a row of its own kind.
                    Return New VOLLMIDBERView(DirectCast(parentRow, VOLLMIDBERView.VOLLMIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is VOLLMIDBERView.VOLLMIDBERTable.VOLLMIDBERRow Then
                    Return New VOLLMIDBERView(DirectCast(parentRow, VOLLMIDBERView.VOLLMIDBERTable.VOLLMIDBERRow), parentRelation)
                Else
                    ' Any other parent type goes to the base implementation with the same
                    ' arguments.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function

            ''' <summary>
            ''' Gives a new row its key by setting the value at PrimaryKeyColumn to the row's
            ''' RowIdentifier. It returns the same row object, which lets NewRow return the call's
            ''' result directly.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Each row created here passes through InitRow, so it already carries its key when
            ''' returned. A row built with New VOLLMIDBERRow directly skips that step.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VOLLMIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports the raw row class, whereas the outer view reports VOLLMIDBERRowView.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VOLLMIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Identifies this table as a model table to code that branches on
            ''' PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ModelTable
                End Get
            End Property


#Region "ModelRow"

            ''' <summary>
            ''' Typed row that stores its values in the owning table's columns. Every property casts
            ''' _container to VOLLMIDBERTable to reach the column object, so the cast throws if the
            ''' row's container is any other type.
            ''' </summary>
            Public Class VOLLMIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As VOLLMIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting PKEY overwrites the key that InitRow assigned from RowIdentifier.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VOLLMIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VOLLMIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is read and written as Integer through the generic [Get] and [Set], unlike
                ''' the string properties around it.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(Me._container, VOLLMIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(Me._container, VOLLMIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VOLLMIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VOLLMIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VOLLMIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VOLLMIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VOLLMIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VOLLMIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VOLLMIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VOLLMIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VOLLMIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VOLLMIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


#End Region ' ModelRow

        End Class


#End Region ' ModelTable

#Region "ModelRowView"

        Partial Public Class VOLLMIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Row view properties work through the view's columns, not the table's. Each one casts
            ''' _container to VOLLMIDBERView and uses the matching VOLLMIDBER_ column, which
            ''' CreateColumns bound to the table column with the same suffix. DisplayName sets the
            ''' label shown for the property where System.ComponentModel metadata is read.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("ID")>
            Public Property VOLLMIDBER_ID As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_IDColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_IDColumn, value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("IDFIC")>
            Public Property VOLLMIDBER_IDFIC As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_IDFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_IDFICColumn, value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("IDQMODE")>
            Public Property VOLLMIDBER_IDQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_IDQMODEColumn, value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
            Public Property VOLLMIDBER_IDINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("IDDB")>
            Public Property VOLLMIDBER_IDDB As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_IDDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_IDDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The display name here is VOLLMIDBER_DESC instead of VALUE, so the shown label
            ''' differs from both the column name and the property name.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("VOLLMIDBER_DESC")>
            Public Property VOLLMIDBER_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_VALUEColumn, value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property VOLLMIDBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property VOLLMIDBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property VOLLMIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is shown under the label VOLLMIDBER. Together with VALUE above, it is one of
            ''' the two properties whose DisplayName does not match its column suffix.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("VOLLMIDBER")>
            Public Property VOLLMIDBER_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, VOLLMIDBERView).VOLLMIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region ' ModelRowView

    End Class

End Namespace
