' Holds the S026 data model. S026Table stores the columns, and four child tables hang off its PKEY
' through REFPKEY relations; S026ST02 has its own COUNTRY child. S026View with S026RowView shows a
' prefixed, partly converted projection of the S026 columns. Building a view from a document
' creates the S026Table, which adds its columns, builds the child tables and only then wires the
' relations. Each row class reads and writes through the column fields of the table it casts its
' container to. The single-value child rows behind LastModifiedBy, Author and COUNTRY are looked
' up by REFPKEY on every access and added when absent.
Option Explicit On
Option Strict On

Imports PO7DataClassLibrary.Common
Imports PO7DataClassLibrary.Common.CommonFunctions.Convert
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.ValueConverter

Imports PO7DataClassLibrary.BaseTypes.PO
Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.Interfaces
Imports PO7DataClassLibrary.Validatables

Imports System.ComponentModel

Namespace BaseTypes.PO.S026


''' <summary>
''' <para>Class <c>S026View</c> </para>
''' <para>Modelview S026</para>
''' </summary>
    Partial Public Class S026View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Column property declarations"
        ''' <summary>
        ''' Each view column pairs the type the view shows (first type argument) with the type
        ''' stored in the table (second). CreateColumns fills these fields, so they hold Nothing
        ''' until it has run.
        ''' </summary>
        Protected _S026_BACKCOLORARGBColumn As ModelColumn(Of Double, Double)
        Protected _S026_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _S026_BOLDColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' DENYFURNOT and ENDTERM are the only view columns whose two types differ. The view shows
        ''' Boolean while S026Table stores Integer, and the Int32BooleanConverter passed in
        ''' CreateColumns bridges the two.
        ''' </summary>
        Protected _S026_DENYFURNOTColumn As ModelColumn(Of Boolean, Int32)
        Protected _S026_ENDTERMColumn As ModelColumn(Of Boolean, Int32)
        Protected _S026_HOLOFFSETColumn As ModelColumn(Of Integer, Integer)
        Protected _S026_ITALICColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' Maps the table's primary key. S026RowView.S026_PKEY reads and writes it through this
        ''' column like any other field.
        ''' </summary>
        Protected _S026_PKEYColumn As ModelColumn(Of String, String)
        Protected _S026_PREDATEColumn As ModelColumn(Of Integer, Integer)
        Protected _S026_SATOFFSETColumn As ModelColumn(Of Integer, Integer)
        Protected _S026_SUNOFFSETColumn As ModelColumn(Of Integer, Integer)
        Protected _S026_UNDERLINEColumn As ModelColumn(Of Integer, Integer)
        Protected _S026_WITHLOCATIONColumn As ModelColumn(Of Integer, Integer)
#End Region

#Region "Constructor"
        ''' <summary>
        ''' Builds a new S026Table for the document, with all its child tables and relations, and
        ''' binds the view to it through the table overload below. Each call constructs its own
        ''' table object.
        ''' </summary>
        Public Sub New(ByVal document As S026Document)
            ' Delegates to the table overload so both paths end in the same base constructor with
            ' the name "S026".
            Me.New(New S026Table(document))
        End Sub

        ''' <summary>
        ''' Binds the view to an existing table. CreateColumns later fetches the table back from
        ''' Me.Tables by the name "S026", which is also the name every S026Table constructor gives
        ''' itself.
        ''' </summary>
        Public Sub New(ByVal mt As S026Table)
            MyBase.New("S026", mt)
        End Sub

        ''' <summary>
        ''' Creates the view from a parent row view and a ModelRelation instead of a table. This
        ''' overload takes the S026RowView wrapper; the next one takes the underlying S026Row.
        ''' </summary>
        Public Sub New(ByVal parentRow As S026RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("S026", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous overload but accepts the stored S026Row, so callers holding either
        ''' the wrapper or the stored row can build the view.
        ''' </summary>
        Public Sub New(ByVal parentRow As S026Table.S026Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("S026", parentRow, relation)
        End Sub

#End Region

#Region "Protected methods"
        ''' <summary>
        ''' Overrides createColumns function from ModelView
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Tables.Item("S026") must return an S026Table. DirectCast throws InvalidCastException
            ' for any other ModelTable type, and the table column fields read below exist only on
            ' S026Table.
            Dim table As S026Table = DirectCast(Me.Tables.Item("S026"), S026Table)

            ' The third argument is the converter; Nothing means none is needed because shown and
            ' stored types match. The fourth repeats the value the table column was created with:
            ' Double.NaN here, 0 for the Integer columns, Nothing for the strings.
            Me._S026_BACKCOLORARGBColumn = New ModelColumn(Of Double, Double)("S026_BACKCOLORARGB", table.BACKCOLORARGBColumn, Nothing, Double.NaN)
            Me.Columns.Add(Me._S026_BACKCOLORARGBColumn)
            ' String columns pass Nothing both as converter and as fourth argument, mirroring the
            ' Nothing that BEZEICHNUNGColumn is created with in S026Table.
            Me._S026_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("S026_BEZEICHNUNG", table.BEZEICHNUNGColumn, Nothing, Nothing)
            Me.Columns.Add(Me._S026_BEZEICHNUNGColumn)
            ' Columns are added in alphabetical order of their view names, not in the order
            ' S026Table declares them. Positions in Me.Columns therefore differ from positions in
            ' the table's Columns.
            Me._S026_BOLDColumn = New ModelColumn(Of Integer, Integer)("S026_BOLD", table.BOLDColumn, Nothing, 0)
            Me.Columns.Add(Me._S026_BOLDColumn)
            ' The fourth argument is New Boolean, which is False, the Boolean counterpart of the
            ' table column's 0. The converter carries values between the view's Boolean and the
            ' stored Int32.
            Me._S026_DENYFURNOTColumn = New ModelColumn(Of Boolean, Int32)("S026_DENYFURNOT", table.DENYFURNOTColumn, New Int32BooleanConverter(), New Boolean)
            Me.Columns.Add(Me._S026_DENYFURNOTColumn)
            ' Built exactly like DENYFURNOT, with its own Int32BooleanConverter instance.
            Me._S026_ENDTERMColumn = New ModelColumn(Of Boolean, Int32)("S026_ENDTERM", table.ENDTERMColumn, New Int32BooleanConverter(), New Boolean)
            Me.Columns.Add(Me._S026_ENDTERMColumn)
            Me._S026_HOLOFFSETColumn = New ModelColumn(Of Integer, Integer)("S026_HOLOFFSET", table.HOLOFFSETColumn, Nothing, 0)
            Me.Columns.Add(Me._S026_HOLOFFSETColumn)
            Me._S026_ITALICColumn = New ModelColumn(Of Integer, Integer)("S026_ITALIC", table.ITALICColumn, Nothing, 0)
            Me.Columns.Add(Me._S026_ITALICColumn)
            ' PKEY is mapped like any plain string column. Nothing here marks it as key, unlike
            ' S026Table.PKEYColumn, which sets IsPKey.
            Me._S026_PKEYColumn = New ModelColumn(Of String, String)("S026_PKEY", table.PKEYColumn, Nothing, Nothing)
            Me.Columns.Add(Me._S026_PKEYColumn)
            Me._S026_PREDATEColumn = New ModelColumn(Of Integer, Integer)("S026_PREDATE", table.PREDATEColumn, Nothing, 0)
            Me.Columns.Add(Me._S026_PREDATEColumn)
            Me._S026_SATOFFSETColumn = New ModelColumn(Of Integer, Integer)("S026_SATOFFSET", table.SATOFFSETColumn, Nothing, 0)
            Me.Columns.Add(Me._S026_SATOFFSETColumn)
            Me._S026_SUNOFFSETColumn = New ModelColumn(Of Integer, Integer)("S026_SUNOFFSET", table.SUNOFFSETColumn, Nothing, 0)
            Me.Columns.Add(Me._S026_SUNOFFSETColumn)
            Me._S026_UNDERLINEColumn = New ModelColumn(Of Integer, Integer)("S026_UNDERLINE", table.UNDERLINEColumn, Nothing, 0)
            Me.Columns.Add(Me._S026_UNDERLINEColumn)
            ' Thirteen columns end up in the view. S026Table.COPYMODEColumn is the one table
            ' column left out, so S026RowView has no property for it and it is reached only
            ' through S026Row.COPYMODE.
            Me._S026_WITHLOCATIONColumn = New ModelColumn(Of Integer, Integer)("S026_WITHLOCATION", table.WITHLOCATIONColumn, Nothing, 0)
            Me.Columns.Add(Me._S026_WITHLOCATIONColumn)

        End Sub

#End Region

#Region "Public properties"
        ''' <summary>
        ''' These read-only properties hand out the fields set in CreateColumns. Every S026RowView
        ''' property reads and writes through one of them, so they must be populated before any row
        ''' view property is used.
        ''' </summary>
        Public ReadOnly Property [S026_BACKCOLORARGBColumn]() As ModelColumn(Of Double, Double)
            Get
                Return Me._S026_BACKCOLORARGBColumn
            End Get
        End Property
        Public ReadOnly Property [S026_BEZEICHNUNGColumn]() As ModelColumn(Of String, String)
            Get
                Return Me._S026_BEZEICHNUNGColumn
            End Get
        End Property
        Public ReadOnly Property [S026_BOLDColumn]() As ModelColumn(Of Integer, Integer)
            Get
                Return Me._S026_BOLDColumn
            End Get
        End Property
        ''' <summary>
        ''' Typed Boolean on the view side. Code that needs the stored Integer must go through
        ''' S026Table.DENYFURNOTColumn or S026Row.DENYFURNOT instead.
        ''' </summary>
        Public ReadOnly Property [S026_DENYFURNOTColumn]() As ModelColumn(Of Boolean, Int32)
            Get
                Return Me._S026_DENYFURNOTColumn
            End Get
        End Property
        Public ReadOnly Property [S026_ENDTERMColumn]() As ModelColumn(Of Boolean, Int32)
            Get
                Return Me._S026_ENDTERMColumn
            End Get
        End Property
        Public ReadOnly Property [S026_HOLOFFSETColumn]() As ModelColumn(Of Integer, Integer)
            Get
                Return Me._S026_HOLOFFSETColumn
            End Get
        End Property
        Public ReadOnly Property [S026_ITALICColumn]() As ModelColumn(Of Integer, Integer)
            Get
                Return Me._S026_ITALICColumn
            End Get
        End Property
        Public ReadOnly Property [S026_PKEYColumn]() As ModelColumn(Of String, String)
            Get
                Return Me._S026_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property [S026_PREDATEColumn]() As ModelColumn(Of Integer, Integer)
            Get
                Return Me._S026_PREDATEColumn
            End Get
        End Property
        Public ReadOnly Property [S026_SATOFFSETColumn]() As ModelColumn(Of Integer, Integer)
            Get
                Return Me._S026_SATOFFSETColumn
            End Get
        End Property
        Public ReadOnly Property [S026_SUNOFFSETColumn]() As ModelColumn(Of Integer, Integer)
            Get
                Return Me._S026_SUNOFFSETColumn
            End Get
        End Property
        Public ReadOnly Property [S026_UNDERLINEColumn]() As ModelColumn(Of Integer, Integer)
            Get
                Return Me._S026_UNDERLINEColumn
            End Get
        End Property
        Public ReadOnly Property [S026_WITHLOCATIONColumn]() As ModelColumn(Of Integer, Integer)
            Get
                Return Me._S026_WITHLOCATIONColumn
            End Get
        End Property

#End Region
    
#Region "Overridden functions"
        ''' <summary>
        ''' Wraps a stored row into the view's row type. CType throws InvalidCastException when
        ''' innerRow is not an S026Row, so only rows of S026Table can be wrapped.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New S026RowView(Me, CType(innerRow, S026Table.S026Row))
        End Function

        ''' <summary>
        ''' Reports S026RowView, the same type NewRow creates, so the two must be changed together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(S026RowView)
            End Get
        End Property
#End Region


#Region "S026Table"
        ''' <summary>
        ''' <para>Class <c>S026Table</c> </para>
        ''' </summary>
        Public Class S026Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "PRIVATE(Generated) Columns Public Properties"

            ''' <summary>
            ''' The table columns are instance fields, so each S026Table object gets its own column
            ''' objects. The second argument is the value the view columns repeat as their fourth
            ''' argument, and only PKEY is flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            Public ReadOnly PREDATEColumn As New ModelColumn(Of Integer)("PREDATE", 0)
            ''' <summary>
            ''' Double.NaN rather than 0 for BACKCOLORARGB. NaN never compares equal to itself with
            ''' = in VB, so tests against this value need Double.IsNaN.
            ''' </summary>
            Public ReadOnly BACKCOLORARGBColumn As New ModelColumn(Of Double)("BACKCOLORARGB", Double.NaN)
            Public ReadOnly WITHLOCATIONColumn As New ModelColumn(Of Integer)("WITHLOCATION", 0)
            Public ReadOnly BOLDColumn As New ModelColumn(Of Integer)("BOLD", 0)
            Public ReadOnly ITALICColumn As New ModelColumn(Of Integer)("ITALIC", 0)
            Public ReadOnly UNDERLINEColumn As New ModelColumn(Of Integer)("UNDERLINE", 0)
            Public ReadOnly SATOFFSETColumn As New ModelColumn(Of Integer)("SATOFFSET", 0)
            Public ReadOnly SUNOFFSETColumn As New ModelColumn(Of Integer)("SUNOFFSET", 0)
            Public ReadOnly HOLOFFSETColumn As New ModelColumn(Of Integer)("HOLOFFSET", 0)
            ''' <summary>
            ''' ENDTERM and DENYFURNOT are stored as Integer here; their Boolean form exists only in
            ''' S026View.
            ''' </summary>
            Public ReadOnly ENDTERMColumn As New ModelColumn(Of Integer)("ENDTERM", 0)
            Public ReadOnly DENYFURNOTColumn As New ModelColumn(Of Integer)("DENYFURNOT", 0)
            ''' <summary>
            ''' COPYMODE belongs to the table and to S026Row but has no counterpart in S026View.
            ''' </summary>
            Public ReadOnly COPYMODEColumn As New ModelColumn(Of Integer)("COPYMODE", 0)

#End Region

#Region "Constructor"
            ''' <summary>
            ''' Create new instance
            ''' </summary>
            Protected Sub New()

                ' Parameterless constructor used by Clone. It adds the columns and calls InitClass
                ' but builds no child tables and no relations, so the object handed to InitClone
                ' starts without them.
                MyBase.New("S026")

                ' Columns go in before InitClass, which runs last in both constructors.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Order matters here. AddColumns must run first so that Me.Columns.Column("PKEY")
            ''' finds the key column. CreateChildTables must run before the relations, because each
            ''' relation looks up its child table's REFPKEY column by table name.
            ''' </summary>
            Public Sub New(ByVal document As S026Document)
                MyBase.New("S026", document)

                AddColumns()
                ' Creates S026ST01, S026ST02, USERDATAENIDBER and USERDATZUIDBER with this table
                ' as parent; S026ST02 in turn creates COUNTRY.
                CreateChildTables()

                ' Each of the four relations links S026.PKEY to a child's REFPKEY, and all pass
                ' the same final True. A child row is related to an S026 row only while its
                ' REFPKEY holds that row's PKEY.
                CreateRelation("S026_S026ST01", Me.Columns.Column("PKEY"), Me.Column("S026ST01", "REFPKEY"), True)
                CreateRelation("S026_S026ST02", Me.Columns.Column("PKEY"), Me.Column("S026ST02", "REFPKEY"), True)
                CreateRelation("S026_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("S026_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)

                ' InitClass runs only after columns, child tables and relations all exist.
                InitClass()
            End Sub
            ''' <summary>
            ''' Builds the clone target through the protected parameterless constructor, so it
            ''' carries the fourteen columns but none of the child tables or relations the document
            ''' constructor adds, and hands it to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New S026Table)
            End Function

            ''' <summary>
            ''' Shared by both constructors, so cloned and document-bound tables get the same
            ''' fourteen columns in the same order, with PKEY first.
            ''' </summary>
            Protected Sub AddColumns()

                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.BEZEICHNUNGColumn)
                Me.Columns.Add(Me.PREDATEColumn)
                Me.Columns.Add(Me.BACKCOLORARGBColumn)
                Me.Columns.Add(Me.WITHLOCATIONColumn)
                Me.Columns.Add(Me.BOLDColumn)
                Me.Columns.Add(Me.ITALICColumn)
                Me.Columns.Add(Me.UNDERLINEColumn)
                Me.Columns.Add(Me.SATOFFSETColumn)
                Me.Columns.Add(Me.SUNOFFSETColumn)
                Me.Columns.Add(Me.HOLOFFSETColumn)
                Me.Columns.Add(Me.ENDTERMColumn)
                Me.Columns.Add(Me.DENYFURNOTColumn)
                Me.Columns.Add(Me.COPYMODEColumn)
            End Sub

            ''' <summary>
            ''' Each child table receives this table as its parent in its constructor. The relations
            ''' created afterwards find these tables by name, not through the locals declared here.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                Dim S026ST01 As New S026ST01Table(Me)
                Dim S026ST02 As New S026ST02Table(Me)
                Dim USERDATAENIDBER As New S026View.USERDATAENIDBERTable(Me)
                Dim USERDATZUIDBER As New S026View.USERDATZUIDBERTable(Me)

            End Sub
            ''' <summary>
            ''' Returns a new S026View built only from this table. The parentRelation and parentRow
            ''' arguments are not passed on to it.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New S026View(Me)
            End Function

#End Region

#Region "Private spezific functions"

            ''' <summary>
            ''' Gives every new S026 row the shared ModelTable.initialPrimaryKeyValue as its key,
            ''' while the child tables use each row's RowIdentifier. Fresh S026 rows therefore all
            ''' start with the same key until one is assigned.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                Return result

            End Function

#End Region

#Region "Overridden functions"

            ''' <summary>
            ''' Every new row passes through InitRow before it is returned, so the caller gets a row
            ''' whose key is already set. The row is not added to the table here.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New S026Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(S026Row)
                End Get
            End Property

            ''' <summary>
            ''' S026 reports Normal, while all five child tables in this file report Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Normal
                End Get
            End Property

#End Region

#Region "S026Row"
            ''' <summary>
            ''' <para>Class <c>S026Row</c> </para>
            ''' </summary>

            Public Class S026Row
                Inherits ObroFen.Data.ModelRow

#Region "Constructor"
                ''' <summary>
                ''' The row keeps the table as its container, and every property below casts that
                ''' container back to S026Table.
                ''' </summary>
                Public Sub New(ByVal table As S026Table)
                    MyBase.New(table)
                End Sub
#End Region

#Region "PRIVATE(Generated) Column Properties"

                ''' <summary>
                ''' Like every column property of this class, getter and setter cast _container with
                ''' CType, which throws InvalidCastException if the row belongs to another table
                ''' type.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, S026Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, S026Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property BEZEICHNUNG() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, S026Table).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, S026Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property
                Public Property PREDATE() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, S026Table).PREDATEColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, S026Table).PREDATEColumn, value)
                    End Set
                End Property
                Public Property BACKCOLORARGB() As Double
                    Get
                        Return Me.Get(Of Double)(CType(Me._container, S026Table).BACKCOLORARGBColumn)
                    End Get
                    Set(ByVal value As Double)
                        Me.Set(Of Double)(CType(Me._container, S026Table).BACKCOLORARGBColumn, value)
                    End Set
                End Property
                Public Property WITHLOCATION() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, S026Table).WITHLOCATIONColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, S026Table).WITHLOCATIONColumn, value)
                    End Set
                End Property
                Public Property BOLD() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, S026Table).BOLDColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, S026Table).BOLDColumn, value)
                    End Set
                End Property
                Public Property ITALIC() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, S026Table).ITALICColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, S026Table).ITALICColumn, value)
                    End Set
                End Property
                Public Property UNDERLINE() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, S026Table).UNDERLINEColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, S026Table).UNDERLINEColumn, value)
                    End Set
                End Property
                Public Property SATOFFSET() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, S026Table).SATOFFSETColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, S026Table).SATOFFSETColumn, value)
                    End Set
                End Property
                Public Property SUNOFFSET() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, S026Table).SUNOFFSETColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, S026Table).SUNOFFSETColumn, value)
                    End Set
                End Property
                Public Property HOLOFFSET() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, S026Table).HOLOFFSETColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, S026Table).HOLOFFSETColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Returns the raw Integer; the Boolean reading of the same field is
                ''' S026RowView.S026_ENDTERM.
                ''' </summary>
                Public Property ENDTERM() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, S026Table).ENDTERMColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, S026Table).ENDTERMColumn, value)
                    End Set
                End Property
                Public Property DENYFURNOT() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, S026Table).DENYFURNOTColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, S026Table).DENYFURNOTColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' COPYMODE can be reached only here, since S026View maps no column to it.
                ''' </summary>
                Public Property COPYMODE() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, S026Table).COPYMODEColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, S026Table).COPYMODEColumn, value)
                    End Set
                End Property

#End Region

#Region "Child Rows PRIVATE(Generated) Column Properties"


                ''' <summary>
                '''  gets the child row from table USERDATAENIDBER by relation S026_USERDATAENIDBER
                ''' </summary>
                ''' <value>S026View.USERDATAENIDBERTable.USERDATAENIDBERRow</value>                
                Public ReadOnly Property USERDATAENIDBER_Row() As S026View.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        'return the only child row in table USERDATAENIDBER
                        Dim childTable As S026View.USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), S026View.USERDATAENIDBERTable)

                        'check if there is a row for relation "S026_USERDATAENIDBER"


                        Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)
                        ' The index over REFPKEY is asked for rows whose REFPKEY equals this row's
                        ' current PKEY. If PKEY changes after a child was added, the next read
                        ' finds nothing and adds a second child row.
                        If childRows.Count <> 0 Then
                            ' When more than one row matches, only the first is used and the
                            ' others are ignored.
                            Return DirectCast(childRows(0), S026View.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        End If


                        'create a new row for relation "S026_USERDATAENIDBER", child of this.PKEY->REFPKEY

                        Dim result As S026View.USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(childTable.NewRow, S026View.USERDATAENIDBERTable.USERDATAENIDBERRow)

                        ' NewRow has already set PKEY to the row's RowIdentifier through InitRow.
                        ' This replaces it with a new GUID in "N" format: 32 hexadecimal digits
                        ' without hyphens.
                        result.PKEY = Guid.NewGuid.ToString("N")
                        ' Links the child to this row. A parent still carrying
                        ' initialPrimaryKeyValue passes that shared value on, so children made
                        ' before the real key is set all point at it.
                        result.REFPKEY = Me.PKEY

                        ' The new row enters the child table here, so merely reading
                        ' USERDATAENIDBER_Row, LastModifiedBy or LastModifiedBy_DESC can add a row
                        ' to that table.
                        childTable.AddRow(result)
                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' <para>Class <c>S026Row</c> </para>
                ''' <para>Gets or sets the belonging Elem LastModifiedBy</para>
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get

                        ' Returns VALUEDB of the child row. For a child just created by the
                        ' lookup, this is whatever the VALUEDB column starts with, since nothing
                        ' here sets it.
                        Return USERDATAENIDBER_Row.VALUEDB

                    End Get
                    Set(ByVal value As String)

                        ' USERDATAENIDBER_Row is evaluated once for the With block, so both
                        ' assignments below go to the same child row.
                        With USERDATAENIDBER_Row

                            'set elem flags 
                            If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then

                                ' Written only when Compare.String reports a difference. For
                                ' example, with VALUEDB "abc", setting "abc" leaves both fields
                                ' untouched, while setting "xyz" makes VALUEDB and VALUE both
                                ' "xyz".
                                .VALUEDB = value
                                ' VALUE receives the same text, so whatever LastModifiedBy_DESC
                                ' returned before is replaced.
                                .VALUE = value

                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' <para>Class <c>S026Row</c> </para>
                ''' <para>Gets the belonging Elem LastModifiedBy</para>
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get

                        ' Reads VALUE, whereas LastModifiedBy reads VALUEDB. The setter writes
                        ' both, so right after it they hold the same text.
                        Return USERDATAENIDBER_Row.VALUE

                    End Get
                End Property

                ''' <summary>
                '''  gets the child row from table USERDATZUIDBER by relation S026_USERDATZUIDBER
                ''' </summary>
                ''' <value>S026View.USERDATZUIDBERTable.USERDATZUIDBERRow</value>                
                Public ReadOnly Property USERDATZUIDBER_Row() As S026View.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        'return the only child row in table USERDATZUIDBER
                        Dim childTable As S026View.USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), S026View.USERDATZUIDBERTable)

                        'check if there is a row for relation "S026_USERDATZUIDBER"


                        Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)
                        ' Same lookup as USERDATAENIDBER_Row but against USERDATZUIDBER, keyed on
                        ' this row's current PKEY; the first match is returned.
                        If childRows.Count <> 0 Then
                            Return DirectCast(childRows(0), S026View.USERDATZUIDBERTable.USERDATZUIDBERRow)
                        End If


                        'create a new row for relation "S026_USERDATZUIDBER", child of this.PKEY->REFPKEY

                        Dim result As S026View.USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(childTable.NewRow, S026View.USERDATZUIDBERTable.USERDATZUIDBERRow)

                        ' The GUID replaces the RowIdentifier key set by InitRow, as for the other
                        ' child row.
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY

                        ' Adding the row here means a read of Author or Author_DESC can grow the
                        ' USERDATZUIDBER table.
                        childTable.AddRow(result)
                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' <para>Class <c>S026Row</c> </para>
                ''' <para>Gets or sets the belonging Elem Author</para>
                ''' </summary>
                Public Property Author() As String
                    Get

                        ' Author is backed by USERDATZUIDBER and LastModifiedBy by
                        ' USERDATAENIDBER; the two child tables share a layout but hold separate
                        ' rows.
                        Return USERDATZUIDBER_Row.VALUEDB

                    End Get
                    Set(ByVal value As String)

                        ' One child-row lookup serves both assignments inside the With block.
                        With USERDATZUIDBER_Row

                            'set elem flags 
                            If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then

                                ' Same rule as LastModifiedBy: nothing is written when
                                ' Compare.String finds the new text equal to the stored VALUEDB.
                                .VALUEDB = value
                                .VALUE = value

                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' <para>Class <c>S026Row</c> </para>
                ''' <para>Gets the belonging Elem Author</para>
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get

                        ' Reads VALUE; after the Author setter has run, it matches Author.
                        Return USERDATZUIDBER_Row.VALUE

                    End Get
                End Property
#End Region

            End Class
#End Region
        End Class
#End Region

#Region "S026ST01Table"
        ''' <summary>
        ''' <para>Class <c>S026ST01Table</c> </para>
        ''' </summary>
        Public Class S026ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "PRIVATE(Generated) Columns Public Properties"

            ''' <summary>
            ''' S026ST01 rows carry their own PKEY plus a REFPKEY pointing to an S026 row.
            ''' USERDATZUIDBER and USERDATAENIDBER here are plain string columns, not the child
            ''' tables of the same names.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            ''' <summary>
            ''' Must hold the parent S026 PKEY for the S026_S026ST01 relation to connect the row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' REFPKEYMAIN sits beside REFPKEY; nothing in this file sets it.
            ''' </summary>
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' DAYIDX and RESCHEDULEOFFSET exist only in S026ST01; S026ST02 has its other columns
            ''' but not these two.
            ''' </summary>
            Public ReadOnly DAYIDXColumn As New ModelColumn(Of Integer)("DAYIDX", 0)
            Public ReadOnly RESCHEDULEOFFSETColumn As New ModelColumn(Of Integer)("RESCHEDULEOFFSET", 0)

#End Region

#Region "Constructor"
            ''' <summary>
            ''' Create new instance
            ''' </summary>
            Protected Sub New()

                ' Used by Clone. It passes no parent table to the base constructor.
                MyBase.New("S026ST01")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Unlike S026ST02, this table creates no child tables or relations of its own.
            ''' </summary>
            Public Sub New(ByVal parentTable As S026Table)
                MyBase.New("S026ST01", parentTable)

                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Clones through the parentless constructor, so InitClone receives a table holding
            ''' only the eight columns.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New S026ST01Table)
            End Function

            Protected Sub AddColumns()

                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.USERDATZUIDBERColumn)
                Me.Columns.Add(Me.USERDATAENIDBERColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.REFPKEYMAINColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.DAYIDXColumn)
                Me.Columns.Add(Me.RESCHEDULEOFFSETColumn)
            End Sub


#End Region

#Region "Private spezific functions"

            ''' <summary>
            ''' Child rows take their RowIdentifier as primary key, instead of the shared initial
            ''' value S026Table uses.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

#End Region

#Region "Overridden functions"

            ''' <summary>
            ''' The row is returned without being added; the caller must add it to the table.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New S026ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(S026ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Every child table in this file returns this kind; only S026Table returns Normal.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Table
                End Get
            End Property

#End Region

#Region "S026ST01Row"
            ''' <summary>
            ''' <para>Class <c>S026ST01Row</c> </para>
            ''' </summary>

            Public Class S026ST01Row
                Inherits ObroFen.Data.ModelRow

#Region "Constructor"
                ''' <summary>
                ''' Each property casts _container to S026ST01Table, so rows work only inside that
                ''' table type.
                ''' </summary>
                Public Sub New(ByVal table As S026ST01Table)
                    MyBase.New(table)
                End Sub
#End Region

#Region "PRIVATE(Generated) Column Properties"

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, S026ST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, S026ST01Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, S026ST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, S026ST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, S026ST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, S026ST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Holds the parent's PKEY, which the S026_S026ST01 relation matches on.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, S026ST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, S026ST01Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, S026ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, S026ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, S026ST01Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, S026ST01Table).IDXColumn, value)
                    End Set
                End Property
                Public Property DAYIDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, S026ST01Table).DAYIDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, S026ST01Table).DAYIDXColumn, value)
                    End Set
                End Property
                Public Property RESCHEDULEOFFSET() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, S026ST01Table).RESCHEDULEOFFSETColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, S026ST01Table).RESCHEDULEOFFSETColumn, value)
                    End Set
                End Property

#End Region

            End Class
#End Region
        End Class
#End Region

#Region "S026ST02Table"
        ''' <summary>
        ''' <para>Class <c>S026ST02Table</c> </para>
        ''' </summary>
        Public Class S026ST02Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "PRIVATE(Generated) Columns Public Properties"

            ''' <summary>
            ''' Same columns as S026ST01, without DAYIDX and RESCHEDULEOFFSET.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

#End Region

#Region "Constructor"
            ''' <summary>
            ''' Create new instance
            ''' </summary>
            Protected Sub New()

                MyBase.New("S026ST02")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Unlike S026ST01, this constructor also builds a COUNTRY child table and then the
            ''' S026ST02_COUNTRY relation, in that order, before InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As S026Table)
                MyBase.New("S026ST02", parentTable)

                AddColumns()
                ' Must run before CreateRelation, which looks up COUNTRY's REFPKEY column by table
                ' name.
                CreateChildTables()

                ' Links each S026ST02 row's PKEY to COUNTRY.REFPKEY, one level below the S026
                ' relations.
                CreateRelation("S026ST02_COUNTRY", Me.Columns.Column("PKEY"), Me.Column("COUNTRY", "REFPKEY"), True)

                InitClass()
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New S026ST02Table)
            End Function

            Protected Sub AddColumns()

                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.USERDATZUIDBERColumn)
                Me.Columns.Add(Me.USERDATAENIDBERColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.REFPKEYMAINColumn)
                Me.Columns.Add(Me.IDXColumn)
            End Sub

            ''' <summary>
            ''' Builds the one child table of S026ST02; COUNTRYTable's constructor accepts only an
            ''' S026ST02Table as parent.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                Dim COUNTRY As New COUNTRYTable(Me)

            End Sub

#End Region

#Region "Private spezific functions"

            ''' <summary>
            ''' RowIdentifier keys, as in the other child tables.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

#End Region

#Region "Overridden functions"

            ''' <summary>
            ''' New rows come back with their key set but not yet in the table.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New S026ST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(S026ST02Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Table
                End Get
            End Property

#End Region

#Region "S026ST02Row"
            ''' <summary>
            ''' <para>Class <c>S026ST02Row</c> </para>
            ''' </summary>

            Public Class S026ST02Row
                Inherits ObroFen.Data.ModelRow

#Region "Constructor"
                Public Sub New(ByVal table As S026ST02Table)
                    MyBase.New(table)
                End Sub
#End Region

#Region "PRIVATE(Generated) Column Properties"

                ''' <summary>
                ''' COUNTRY child rows are looked up by this PKEY, which InitRow set to the
                ''' RowIdentifier.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, S026ST02Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, S026ST02Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, S026ST02Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, S026ST02Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, S026ST02Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, S026ST02Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' REFPKEY points up to the S026 row, while this row's PKEY is what COUNTRY rows
                ''' point to.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, S026ST02Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, S026ST02Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, S026ST02Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, S026ST02Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, S026ST02Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, S026ST02Table).IDXColumn, value)
                    End Set
                End Property

#End Region

#Region "Child Rows PRIVATE(Generated) Column Properties"


                ''' <summary>
                '''  gets the child row from table COUNTRY by relation S026ST02_COUNTRY
                ''' </summary>
                ''' <value>S026View.COUNTRYTable.COUNTRYRow</value>                
                Public ReadOnly Property COUNTRY_Row() As S026View.COUNTRYTable.COUNTRYRow
                    Get
                        'return the only child row in table COUNTRY
                        Dim childTable As S026View.COUNTRYTable = DirectCast(Me.GetSafeChildTableProperties("COUNTRY"), S026View.COUNTRYTable)

                        'check if there is a row for relation "S026ST02_COUNTRY"


                        Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)
                        ' Finds COUNTRY rows whose REFPKEY equals this row's current PKEY; the
                        ' first match wins.
                        If childRows.Count <> 0 Then
                            Return DirectCast(childRows(0), S026View.COUNTRYTable.COUNTRYRow)
                        End If


                        'create a new row for relation "S026ST02_COUNTRY", child of this.PKEY->REFPKEY

                        Dim result As S026View.COUNTRYTable.COUNTRYRow = DirectCast(childTable.NewRow, S026View.COUNTRYTable.COUNTRYRow)

                        ' Replaces the RowIdentifier key from InitRow with a fresh 32-digit GUID
                        ' string.
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY

                        ' Reading COUNTRY or COUNTRY_DESC on an S026ST02 row that has no COUNTRY
                        ' child adds one here.
                        childTable.AddRow(result)
                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' <para>Class <c>S026ST02Row</c> </para>
                ''' <para>Gets or sets the belonging Elem COUNTRY</para>
                ''' </summary>
                Public Property COUNTRY() As String
                    Get

                        ' Returns VALUEDB of the COUNTRY child; a child just created reports the
                        ' column's starting value.
                        Return COUNTRY_Row.VALUEDB

                    End Get
                    Set(ByVal value As String)

                        ' The child row is resolved once for both writes.
                        With COUNTRY_Row

                            'set elem flags 
                            If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then

                                ' Skipped when Compare.String finds VALUEDB already equal to the
                                ' new value, so setting an unchanged value never touches the row.
                                .VALUEDB = value
                                .VALUE = value

                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' <para>Class <c>S026ST02Row</c> </para>
                ''' <para>Gets the belonging Elem COUNTRY</para>
                ''' </summary>
                Public ReadOnly Property COUNTRY_DESC() As String
                    Get

                        ' Reads VALUE, which the COUNTRY setter keeps equal to VALUEDB.
                        Return COUNTRY_Row.VALUE

                    End Get
                End Property
#End Region

            End Class
#End Region
        End Class
#End Region

#Region "USERDATAENIDBERTable"
        ''' <summary>
        ''' <para>Class <c>USERDATAENIDBERTable</c> </para>
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "PRIVATE(Generated) Columns Public Properties"

            ''' <summary>
            ''' Thirteen columns: keys, IDX, an ID group and a VALUE group, each with FIC, QMODE,
            ''' INFOCONDPARAM and DB variants. Besides the keys, S026Row touches only VALUE and
            ''' VALUEDB.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the owning S026 row's PKEY; S026Row.USERDATAENIDBER_Row looks rows up by this
            ''' column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' The ID group is neither read nor written anywhere in this file.
            ''' </summary>
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            ''' <summary>
            ''' Written together with VALUEDB by S026Row.LastModifiedBy and read by
            ''' LastModifiedBy_DESC.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' The LastModifiedBy setter compares against this column to decide whether to write at
            ''' all.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Constructor"
            ''' <summary>
            ''' Create new instance
            ''' </summary>
            Protected Sub New()

                MyBase.New("USERDATAENIDBER")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Takes only an S026Table parent and builds no children or relations.
            ''' </summary>
            Public Sub New(ByVal parentTable As S026Table)
                MyBase.New("USERDATAENIDBER", parentTable)

                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Clones through the parentless constructor, so the target has the columns but no
            ''' parent.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable)
            End Function

            Protected Sub AddColumns()

                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub


#End Region

#Region "Private spezific functions"

            ''' <summary>
            ''' Key from RowIdentifier; S026Row overwrites it with a GUID when it creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

#End Region

#Region "Overridden functions"

            ''' <summary>
            ''' Returns an unadded row. S026Row's child-row getter adds it after setting PKEY and
            ''' REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Table
                End Get
            End Property

#End Region

#Region "USERDATAENIDBERRow"
            ''' <summary>
            ''' <para>Class <c>USERDATAENIDBERRow</c> </para>
            ''' </summary>

            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

#Region "Constructor"
                ''' <summary>
                ''' Every property casts the container to USERDATAENIDBERTable, so the row must live
                ''' in that table type.
                ''' </summary>
                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub
#End Region

#Region "PRIVATE(Generated) Column Properties"

                ''' <summary>
                ''' Starts as the RowIdentifier and becomes a GUID string when created through
                ''' S026Row.USERDATAENIDBER_Row.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Must equal the parent's PKEY for the parent's lookup to find this row.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE and VALUEDB are the only non-key columns S026Row writes.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class
#End Region
        End Class
#End Region

#Region "USERDATZUIDBERTable"
        ''' <summary>
        ''' <para>Class <c>USERDATZUIDBERTable</c> </para>
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "PRIVATE(Generated) Columns Public Properties"

            ''' <summary>
            ''' Same thirteen columns as USERDATAENIDBERTable; this table backs S026Row.Author.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Constructor"
            ''' <summary>
            ''' Create new instance
            ''' </summary>
            Protected Sub New()

                MyBase.New("USERDATZUIDBER")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Parent must be an S026Table; no children or relations are built.
            ''' </summary>
            Public Sub New(ByVal parentTable As S026Table)
                MyBase.New("USERDATZUIDBER", parentTable)

                AddColumns()
                InitClass()
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable)
            End Function

            Protected Sub AddColumns()

                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub


#End Region

#Region "Private spezific functions"

            ''' <summary>
            ''' RowIdentifier key, replaced by a GUID when S026Row.USERDATZUIDBER_Row creates the
            ''' row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

#End Region

#Region "Overridden functions"

            ''' <summary>
            ''' Unadded row; S026Row.USERDATZUIDBER_Row sets its keys and adds it.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Table
                End Get
            End Property

#End Region

#Region "USERDATZUIDBERRow"
            ''' <summary>
            ''' <para>Class <c>USERDATZUIDBERRow</c> </para>
            ''' </summary>

            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

#Region "Constructor"
                ''' <summary>
                ''' Every property casts the container to USERDATZUIDBERTable.
                ''' </summary>
                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub
#End Region

#Region "PRIVATE(Generated) Column Properties"

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Matched against the parent's PKEY by S026Row.USERDATZUIDBER_Row.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Read by Author and compared in its setter before anything is written.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class
#End Region
        End Class
#End Region

#Region "COUNTRYTable"
        ''' <summary>
        ''' <para>Class <c>COUNTRYTable</c> </para>
        ''' </summary>
        Public Class COUNTRYTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "PRIVATE(Generated) Columns Public Properties"

            ''' <summary>
            ''' Eight columns: keys, IDX and the VALUE group, without the ID group the user-data
            ''' tables carry.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Constructor"
            ''' <summary>
            ''' Create new instance
            ''' </summary>
            Protected Sub New()

                MyBase.New("COUNTRY")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The only table here whose parent is S026ST02Table rather than S026Table.
            ''' </summary>
            Public Sub New(ByVal parentTable As S026ST02Table)
                MyBase.New("COUNTRY", parentTable)

                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Clones through the parentless constructor, like the other child tables.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COUNTRYTable)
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


#End Region

#Region "Private spezific functions"

            ''' <summary>
            ''' RowIdentifier key, replaced by a GUID when S026ST02Row.COUNTRY_Row creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

#End Region

#Region "Overridden functions"

            ''' <summary>
            ''' Unadded row, added by S026ST02Row.COUNTRY_Row once its keys are set.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New COUNTRYRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(COUNTRYRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Table
                End Get
            End Property

#End Region

#Region "COUNTRYRow"
            ''' <summary>
            ''' <para>Class <c>COUNTRYRow</c> </para>
            ''' </summary>

            Public Class COUNTRYRow
                Inherits ObroFen.Data.ModelRow

#Region "Constructor"
                ''' <summary>
                ''' Every property casts the container to COUNTRYTable.
                ''' </summary>
                Public Sub New(ByVal table As COUNTRYTable)
                    MyBase.New(table)
                End Sub
#End Region

#Region "PRIVATE(Generated) Column Properties"

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, COUNTRYTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, COUNTRYTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Holds the PKEY of the S026ST02 row, one level below S026.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, COUNTRYTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, COUNTRYTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, COUNTRYTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, COUNTRYTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, COUNTRYTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, COUNTRYTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, COUNTRYTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, COUNTRYTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, COUNTRYTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, COUNTRYTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, COUNTRYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, COUNTRYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Read by S026ST02Row.COUNTRY and compared in its setter.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, COUNTRYTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, COUNTRYTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class
#End Region
        End Class
#End Region


#Region "S026RowView"

        Partial Public Class S026RowView
            Inherits ObroFen.Data.ModelRowView


#Region "PRIVATE(Generated) RowView Column Properties"

            ''' <summary>
            ''' DisplayName gives the bare column name, without the S026_ prefix, to components that
            ''' read System.ComponentModel attributes, such as property grids and data binding.
            ''' </summary>
            <DisplayName("BACKCOLORARGB")> _
        Public Property S026_BACKCOLORARGB() As Double
                Get
                    ' Reads through the view column mapped to S026Table.BACKCOLORARGBColumn.
                    ' DirectCast requires the row view's container to be an S026View.
                    Return Me.Get(Of Double)(DirectCast(Me._container, S026View).S026_BACKCOLORARGBColumn)
                End Get
                Set(ByVal value As Double)
                    Me.Set(Of Double)(DirectCast(Me._container, S026View).S026_BACKCOLORARGBColumn, value)
                End Set
            End Property
            <DisplayName("BEZEICHNUNG")> _
        Public Property S026_BEZEICHNUNG() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, S026View).S026_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, S026View).S026_BEZEICHNUNGColumn, value)
                End Set
            End Property
            <DisplayName("BOLD")> _
        Public Property S026_BOLD() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, S026View).S026_BOLDColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, S026View).S026_BOLDColumn, value)
                End Set
            End Property
            <DisplayName("DENYFURNOT")> _
        Public Property S026_DENYFURNOT() As Boolean
                Get
                    ' Get(Of Boolean) works here because the view column converts the stored
                    ' Integer with its Int32BooleanConverter.
                    Return Me.Get(Of Boolean)(DirectCast(Me._container, S026View).S026_DENYFURNOTColumn)
                End Get
                Set(ByVal value As Boolean)
                    ' Setting True or False goes back through the same converter to the Integer in
                    ' S026Table.DENYFURNOTColumn.
                    Me.Set(Of Boolean)(DirectCast(Me._container, S026View).S026_DENYFURNOTColumn, value)
                End Set
            End Property
            <DisplayName("ENDTERM")> _
        Public Property S026_ENDTERM() As Boolean
                Get
                    ' Behaves like S026_DENYFURNOT, through its own converter instance.
                    Return Me.Get(Of Boolean)(DirectCast(Me._container, S026View).S026_ENDTERMColumn)
                End Get
                Set(ByVal value As Boolean)
                    Me.Set(Of Boolean)(DirectCast(Me._container, S026View).S026_ENDTERMColumn, value)
                End Set
            End Property
            <DisplayName("HOLOFFSET")> _
        Public Property S026_HOLOFFSET() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, S026View).S026_HOLOFFSETColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, S026View).S026_HOLOFFSETColumn, value)
                End Set
            End Property
            <DisplayName("ITALIC")> _
        Public Property S026_ITALIC() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, S026View).S026_ITALICColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, S026View).S026_ITALICColumn, value)
                End Set
            End Property
            <DisplayName("PKEY")> _
        Public Property S026_PKEY() As String
                Get
                    ' Read and written like any other field. Changing it also changes which child
                    ' rows S026Row's lookups find, since they match REFPKEY against the current
                    ' PKEY.
                    Return Me.Get(Of String)(DirectCast(Me._container, S026View).S026_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, S026View).S026_PKEYColumn, value)
                End Set
            End Property
            <DisplayName("PREDATE")> _
        Public Property S026_PREDATE() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, S026View).S026_PREDATEColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, S026View).S026_PREDATEColumn, value)
                End Set
            End Property
            <DisplayName("SATOFFSET")> _
        Public Property S026_SATOFFSET() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, S026View).S026_SATOFFSETColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, S026View).S026_SATOFFSETColumn, value)
                End Set
            End Property
            <DisplayName("SUNOFFSET")> _
        Public Property S026_SUNOFFSET() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, S026View).S026_SUNOFFSETColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, S026View).S026_SUNOFFSETColumn, value)
                End Set
            End Property
            <DisplayName("UNDERLINE")> _
        Public Property S026_UNDERLINE() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, S026View).S026_UNDERLINEColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, S026View).S026_UNDERLINEColumn, value)
                End Set
            End Property
            <DisplayName("WITHLOCATION")> _
        Public Property S026_WITHLOCATION() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, S026View).S026_WITHLOCATIONColumn)
                End Get
                Set(ByVal value As Integer)
                    ' Each setter writes through the view column to the same S026Table column that
                    ' the matching S026Row property uses.
                    Me.Set(Of Integer)(DirectCast(Me._container, S026View).S026_WITHLOCATIONColumn, value)
                End Set
            End Property

#End Region

        End Class
#End Region
    End Class
End Namespace
