' Presents the child rows of a USERAPDX record as a bindable view: APDFBERTable stores eight
' columns per row, and APDFBERView re-exposes five of them under names prefixed with "APDFBER_".
' The table builds views through CreateView, which picks the view constructor that matches the
' parent row's type. Each inner row reaches the caller wrapped in an APDFBERRowView, whose
' properties read and write through the view's columns. Rows created by the table get their
' primary key from their own row identifier before they are returned.
Imports System
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports PatConstants
Imports ObroFen.Data.Validation

Imports PO7DataClassLibrary.BaseTypes.PS.USERAPDX

Namespace BaseTypes.PS.USERAPDX


    Partial Public Class APDFBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Unparented view over the table itself; APDFBERTable.CreateView takes this path when
        ''' parentRow is Nothing. Every constructor passes the same name "USERAPDX_APDFBER" to the
        ''' base.
        ''' </summary>
        Public Sub New(ByVal mt As APDFBERTable)
            MyBase.New("USERAPDX_APDFBER", mt)
        End Sub

        ''' <summary>
        ''' The four parented constructors match the four typed branches in APDFBERTable.CreateView.
        ''' A parent may be a USERAPDX row or row view, or another APDFBER row or row view, each
        ''' paired with the relation that links it.
        ''' </summary>
        Public Sub New(ByVal parentRow As USERAPDXView.USERAPDXRowView, ByVal relation As ModelRelation)
            MyBase.New("USERAPDX_APDFBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As USERAPDXView.USERAPDXTable.USERAPDXRow, ByVal relation As ModelRelation)
            MyBase.New("USERAPDX_APDFBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As APDFBERRowView, ByVal relation As ModelRelation)
            MyBase.New("USERAPDX_APDFBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As APDFBERTable.APDFBERRow, ByVal relation As ModelRelation)
            MyBase.New("USERAPDX_APDFBER", parentRow, relation)
        End Sub

#Region "Columns"

        ''' <summary>
        ''' Maps the table's VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB columns
        ''' into the view; PKEY, REFPKEY and IDX are not exposed. The table is looked up in _tables
        ''' under "APDFBER", the same name APDFBERTable gives its base constructor. A column added
        ''' here also needs a field, a read-only property and a row view property.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim t As APDFBERTable = _tables.Value("APDFBER")

            _APDFBER_VALUEColumn = New ModelColumn(Of String, String)("APDFBER_VALUE", t.VALUEColumn, Nothing, Nothing)
            Columns.Add(_APDFBER_VALUEColumn)
            _APDFBER_VALUEFICColumn = New ModelColumn(Of String, String)("APDFBER_VALUEFIC", t.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_APDFBER_VALUEFICColumn)
            _APDFBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("APDFBER_VALUEQMODE", t.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_APDFBER_VALUEQMODEColumn)
            _APDFBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("APDFBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_APDFBER_VALUEINFOCONDPARAMColumn)
            _APDFBER_VALUEDBColumn = New ModelColumn(Of String, String)("APDFBER_VALUEDB", t.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_APDFBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Assigned only in CreateColumns and Nothing until it runs; APDFBERRowView reaches it
        ''' through the public property below, as do the four fields that follow.
        ''' </summary>
        Protected _APDFBER_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property APDFBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _APDFBER_VALUEColumn
            End Get
        End Property
        Protected _APDFBER_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property APDFBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _APDFBER_VALUEFICColumn
            End Get
        End Property
        Protected _APDFBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property APDFBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _APDFBER_VALUEQMODEColumn
            End Get
        End Property
        Protected _APDFBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property APDFBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _APDFBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _APDFBER_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property APDFBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _APDFBER_VALUEDBColumn
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Wraps each inner row in an APDFBERRowView owned by this view, so the row view's
        ''' DirectCast of _container to APDFBERView succeeds.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New APDFBERRowView(Me, innerRow)
        End Function

        ''' <summary>
        ''' Reports the row view class, the same type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(APDFBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Stores the rows themselves, with a primary key, a REFPKEY column, an integer IDX and
        ''' five string value columns.
        ''' </summary>
        Public Class APDFBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "

            ''' <summary>
            ''' ReadOnly, so they are set only in the constructors; PKEY is marked as the primary
            ''' key, IDX defaults to 0 and every other column defaults to Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region " Construct. "
            ''' <summary>
            ''' Parameterless and protected, so only Clone and subclasses use it. It builds the same
            ''' columns as the parented constructor below, and the two must stay identical because
            ''' Clone produces a table through this one.
            ''' </summary>
            Protected Sub New()
                MyBase.New("APDFBER")
                ' IsPKey marks PKEY as the column InitRow later fills with the row identifier.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' The columns must exist before AddColumns registers them; InitClass then runs
                ' after all eight are in Columns.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds an empty table through the protected constructor and lets the base InitClone
            ''' fill it from this one.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New APDFBERTable())
            End Function

            ''' <summary>
            ''' Attaches the table under a USERAPDX parent table, with the same column layout as the
            ''' protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As USERAPDXView.USERAPDXTable)
                MyBase.New("APDFBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Fixes the order of Columns: PKEY, REFPKEY, IDX, then the five value columns in the
            ''' order they are declared.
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
#End Region
            ''' <summary>
            ''' Checks parentRow in a fixed order: Nothing, USERAPDX row view, USERAPDX row, APDFBER
            ''' row view, APDFBER row. For example, an APDFBERRow parent yields a view nested under
            ''' that row through parentRelation. A row of any other type falls through to the base
            ''' CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New APDFBERView(Me)
                ElseIf TypeOf (parentRow) Is USERAPDXView.USERAPDXRowView Then
                    Return New APDFBERView(DirectCast(parentRow, USERAPDXView.USERAPDXRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is USERAPDXView.USERAPDXTable.USERAPDXRow Then
                    Return New APDFBERView(DirectCast(parentRow, USERAPDXView.USERAPDXTable.USERAPDXRow), parentRelation)
                ElseIf TypeOf (parentRow) Is APDFBERView.APDFBERRowView Then
                    Return New APDFBERView(DirectCast(parentRow, APDFBERView.APDFBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is APDFBERView.APDFBERTable.APDFBERRow Then
                    Return New APDFBERView(DirectCast(parentRow, APDFBERView.APDFBERTable.APDFBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary key column, so a new row's PKEY
            ''' starts equal to its identifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row from NewRow passes through InitRow, so it leaves with its key already set.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New APDFBERRow(Me))
            End Function


            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(APDFBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports enumTableKind.Generated for this table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Generated
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties each cast _container to APDFBERTable. The cast throws
            ''' InvalidCastException if the row is held by a container of any other type.
            ''' </summary>
            Public Class APDFBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As APDFBERTable)
                    MyBase.New(table)
                End Sub



                Public Property PKEY As String
                    Get
                        ' Reads go through the base [Get] with the typed column field, so the
                        ' property and the column cannot drift apart.
                        Return [Get](CType(_container, APDFBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, APDFBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, APDFBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, APDFBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer column; a new row reads 0 here until it is set, the default given to
                ''' IDXColumn.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, APDFBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, APDFBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, APDFBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, APDFBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, APDFBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, APDFBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, APDFBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, APDFBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, APDFBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, APDFBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, APDFBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, APDFBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
        Partial Public Class APDFBERRowView
            Inherits ModelRowView


            ''' <summary>
            ''' Row view properties go through the view's prefixed columns rather than the table's.
            ''' The DisplayName does not always follow the property name: APDFBER_VALUE is shown as
            ''' "APDFBER_DESC", and APDFBER_VALUEDB below is shown as "APDFBER".
            ''' </summary>
            <DisplayName("APDFBER_DESC")>
            Public Property APDFBER_VALUE() As String
                Get
                    ' DirectCast requires the owning container to be an APDFBERView, which holds
                    ' for rows made by APDFBERView.NewRow.
                    Return [Get](Of String)(DirectCast(_container, APDFBERView).APDFBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, APDFBERView).APDFBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEFIC")>
            Public Property APDFBER_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, APDFBERView).APDFBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, APDFBERView).APDFBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property APDFBER_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, APDFBERView).APDFBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, APDFBERView).APDFBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property APDFBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, APDFBERView).APDFBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, APDFBERView).APDFBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name "APDFBER" belongs to the VALUEDB column, not to the table.
            ''' </summary>
            <DisplayName("APDFBER")>
            Public Property APDFBER_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, APDFBERView).APDFBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, APDFBERView).APDFBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class
End Namespace
