' Four entity views of the PO.ASSE namespace, each a thin subclass of a same-named type under
' PO7DataClassLibrary.BaseTypes, all built to one shape: a view class, a nested table that creates
' stored rows, a nested row class, and a row-view class that wraps a stored row for a view. A
' table hands out views through CreateView, which picks a view constructor by the runtime type of
' the parent row it receives. A view turns each stored row into its own row-view through
' NewRow(innerRow). Every view reports GUI compatibility, and each RowType names exactly the class
' the matching NewRow builds, so the two must change together.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data


Namespace PO.ASSE


    ''' <summary>
    ''' View over COMBOBOXDEF_VALUEST02 rows. The constructors below show it can sit under a
    ''' COMBOBOXDEF parent or under a row of its own kind.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST02View
        Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.COMBOBOXDEF_VALUEST02View

        ''' <summary>
        ''' Table-rooted form, which CreateView uses when it gets no parent row; no relation is
        ''' passed here.
        ''' </summary>
        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST02Table)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Parent-row forms: this one and the next take a COMBOBOXDEF row-view or stored row, and
        ''' the two after take a row of this same entity. Each is paired with the relation between
        ''' parent and child, and all forward unchanged to the matching base constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Returns True unconditionally, whatever the view holds.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps a stored row in a COMBOBOXDEF_VALUEST02RowView belonging to this view. CType
        ''' throws InvalidCastException when innerRow is a row of another table type, so only rows
        ''' of COMBOBOXDEF_VALUEST02Table may arrive here.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))

        End Function

        ''' <summary>
        ''' Must name the class that NewRow(innerRow) builds; changing one without the other leaves
        ''' the reported type out of step with the rows actually produced.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST02RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table of stored COMBOBOXDEF_VALUEST02 rows, created under a COMBOBOXDEF parent table;
        ''' unlike the other tables in this file it does not override CreateChildTables.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST02Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table

            ''' <summary>
            ''' Protected parameterless form; Clone below uses it to get an empty instance with no
            ''' parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Builds a fresh empty table, passes it to InitClone and returns what that gives.
            ''' Because the type is hard-coded, a subclass that does not override Clone again gets
            ''' clones of this class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New COMBOBOXDEF_VALUEST02Table())
            End Function

            ''' <summary>
            ''' Tests the parent row in the order written, and the first match wins. Nothing gives a
            ''' view over this whole table and ignores parentRelation. A COMBOBOXDEF row-view or
            ''' stored row, or a COMBOBOXDEF_VALUEST02 row-view or stored row, gives a view under
            ''' that row, and any other type goes to the base CreateView. For example, a
            ''' COMBOBOXDEFRowView fails the Nothing test and matches the second, yielding New
            ''' COMBOBOXDEF_VALUEST02View(rowView, parentRelation).
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New COMBOBOXDEF_VALUEST02View(Me)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02RowView Then
                    Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
                    Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates a row bound to this table, passes it through InitRow and returns that
            ''' result; creating a row with New alone skips the InitRow step.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
            End Function

            ''' <summary>
            ''' Stored-row counterpart of the view's RowType; it names the class that NewRow()
            ''' creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST02Row)
                End Get
            End Property

            ''' <summary>
            ''' Stored row class with only a constructor; the table's NewRow and the view's casts
            ''' refer to this class.
            ''' </summary>
            Public Class COMBOBOXDEF_VALUEST02Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row

                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST02Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Row-view wrapping one stored row for a COMBOBOXDEF_VALUEST02View; the view's
        ''' NewRow(innerRow) creates these.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST02RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView
            Public Sub New(ByVal container As COMBOBOXDEF_VALUEST02View, ByVal innerRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' View over ASSEST04 rows whose parent entity is ASSE, with the same shape as the view above;
    ''' its table also creates a child table.
    ''' </summary>
    Public Class ASSEST04View
        Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST04View

        Public Sub New(ByVal mt As ASSEST04Table)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Accepts an ASSE parent as row-view or stored row, or an ASSEST04 row, in each case with
        ''' the relation to follow.
        ''' </summary>
        Public Sub New(ByVal parentRow As ASSEView.ASSERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ASSEView.ASSETable.ASSERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ASSEST04RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ASSEST04Table.ASSEST04Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps innerRow in an ASSEST04RowView; a stored row from any other table type makes the
        ''' CType throw.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New ASSEST04RowView(Me, CType(innerRow, ASSEST04Table.ASSEST04Row))

        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ASSEST04RowView)
            End Get
        End Property

        Public Class ASSEST04Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST04View.ASSEST04Table

            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Public form taking the ASSE parent table; the parameterless form above is protected
            ''' and serves Clone.
            ''' </summary>
            Public Sub New(ByVal parentTable As ASSEView.ASSETable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New ASSEST04Table())
            End Function

            ''' <summary>
            ''' Creates one child table, TXTIDTable, with this table as its parent. The local is
            ''' never read afterwards, so the only effect is what that constructor does with Me.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim TXTIDTable As New PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST04View.TXTIDTable(Me)
            End Sub

            ''' <summary>
            ''' Same dispatch as the other tables, here against ASSE and ASSEST04 rows. With
            ''' parentRow Nothing the result is New ASSEST04View(Me). An ASSETable.ASSERow fails the
            ''' first two tests and matches the third, getting the stored-row parent constructor.
            ''' Unmatched types fall through to MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New ASSEST04View(Me)
                ElseIf TypeOf parentRow Is ASSEView.ASSERowView Then
                    Return New ASSEST04View(CType(parentRow, ASSEView.ASSERowView), parentRelation)
                ElseIf TypeOf parentRow Is ASSEView.ASSETable.ASSERow Then
                    Return New ASSEST04View(CType(parentRow, ASSEView.ASSETable.ASSERow), parentRelation)
                ElseIf TypeOf parentRow Is ASSEST04RowView Then
                    Return New ASSEST04View(CType(parentRow, ASSEST04RowView), parentRelation)
                ElseIf TypeOf parentRow Is ASSEST04Table.ASSEST04Row Then
                    Return New ASSEST04View(CType(parentRow, ASSEST04Table.ASSEST04Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' The new ASSEST04Row is returned only after InitRow has processed it; RowType below
            ''' must keep naming the same class.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New ASSEST04Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ASSEST04Row)
                End Get
            End Property

            Public Class ASSEST04Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST04View.ASSEST04Table.ASSEST04Row

                Public Sub New(ByVal table As ASSEST04Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Row-view handed out by ASSEST04View.NewRow; it pairs the owning view with one stored
        ''' ASSEST04Row.
        ''' </summary>
        Public Class ASSEST04RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST04View.ASSEST04RowView
            Public Sub New(ByVal container As ASSEST04View, ByVal innerRow As ASSEST04View.ASSEST04Table.ASSEST04Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' View over ASSEST05 rows under an ASSE parent, built like ASSEST04View; it differs in the
    ''' child tables its table creates.
    ''' </summary>
    Public Class ASSEST05View
        Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST05View

        Public Sub New(ByVal mt As ASSEST05Table)
            MyBase.New(mt)
        End Sub
        Public Sub New(ByVal parentRow As ASSEView.ASSERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ASSEView.ASSETable.ASSERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ASSEST05RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ASSEST05Table.ASSEST05Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException unless innerRow is an ASSEST05Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New ASSEST05RowView(Me, CType(innerRow, ASSEST05Table.ASSEST05Row))

        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ASSEST05RowView)
            End Get
        End Property

        Public Class ASSEST05Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST05View.ASSEST05Table

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As ASSEView.ASSETable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New ASSEST05Table())
            End Function

            ''' <summary>
            ''' Creates two child tables, SIGNADRSFUNCTIONTable and then SIGNADRSIDTable, each
            ''' constructed with this table as parent. Both are base-namespace types rather than
            ''' subclasses from this file, and neither local is used again.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim SIGNADRSFUNCTIONTable As New PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST05View.SIGNADRSFUNCTIONTable(Me)
                Dim SIGNADRSIDTable As New PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST05View.SIGNADRSIDTable(Me)
            End Sub

            ''' <summary>
            ''' With no parent row this returns a view over the whole table; otherwise the first
            ''' matching ASSE or ASSEST05 row type picks the constructor, and anything else goes to
            ''' the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New ASSEST05View(Me)
                ElseIf TypeOf parentRow Is ASSEView.ASSERowView Then
                    Return New ASSEST05View(CType(parentRow, ASSEView.ASSERowView), parentRelation)
                ElseIf TypeOf parentRow Is ASSEView.ASSETable.ASSERow Then
                    Return New ASSEST05View(CType(parentRow, ASSEView.ASSETable.ASSERow), parentRelation)
                ElseIf TypeOf parentRow Is ASSEST05RowView Then
                    Return New ASSEST05View(CType(parentRow, ASSEST05RowView), parentRelation)
                ElseIf TypeOf parentRow Is ASSEST05Table.ASSEST05Row Then
                    Return New ASSEST05View(CType(parentRow, ASSEST05Table.ASSEST05Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Passes the new ASSEST05Row through InitRow before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New ASSEST05Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ASSEST05Row)
                End Get
            End Property

            Public Class ASSEST05Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST05View.ASSEST05Table.ASSEST05Row

                Public Sub New(ByVal table As ASSEST05Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class ASSEST05RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST05View.ASSEST05RowView
            Public Sub New(ByVal container As ASSEST05View, ByVal innerRow As ASSEST05View.ASSEST05Table.ASSEST05Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' View over _RELA_RELA rows under an ASSE parent, in the same pattern as the ASSEST views,
    ''' with the largest set of child tables in this file.
    ''' </summary>
    Public Class _RELA_RELAView
        Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView

        Public Sub New(ByVal mt As _RELA_RELATable)
            MyBase.New(mt)
        End Sub
        Public Sub New(ByVal parentRow As ASSEView.ASSERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ASSEView.ASSETable.ASSERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As _RELA_RELARowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As _RELA_RELATable._RELA_RELARow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps innerRow in a _RELA_RELARowView; the cast fails with InvalidCastException if the
        ''' row belongs to another table type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New _RELA_RELARowView(Me, CType(innerRow, _RELA_RELATable._RELA_RELARow))

        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(_RELA_RELARowView)
            End Get
        End Property

        Public Class _RELA_RELATable
            Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView._RELA_RELATable

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As ASSEView.ASSETable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New _RELA_RELATable())
            End Function

            ''' <summary>
            ''' Creates seven child tables in a fixed order, each given this table as parent:
            ''' _RELA_USERDATZUIDBERTable, _RELA_USERDATAENIDBERTable, the LEFTCONTEXT and LEFTPKEY
            ''' tables, the RIGHTCONTEXT and RIGHTPKEY tables, then _RELA_RELATIONTable. All are
            ''' base-namespace types, and the typed locals are not read afterwards.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim _RELA_USERDATZUIDBERTable As PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView._RELA_USERDATZUIDBERTable = New PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView._RELA_USERDATZUIDBERTable(Me)
                Dim _RELA_USERDATAENIDBERTable As PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView._RELA_USERDATAENIDBERTable = New PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView._RELA_USERDATAENIDBERTable(Me)
                Dim _RELA_LEFTCONTEXTTable As PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView._RELA_LEFTCONTEXTTable = New PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView._RELA_LEFTCONTEXTTable(Me)
                Dim _RELA_LEFTPKEYTable As PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView._RELA_LEFTPKEYTable = New PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView._RELA_LEFTPKEYTable(Me)
                Dim _RELA_RIGHTCONTEXTTable As PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView._RELA_RIGHTCONTEXTTable = New PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView._RELA_RIGHTCONTEXTTable(Me)
                Dim _RELA_RIGHTPKEYTable As PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView._RELA_RIGHTPKEYTable = New PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView._RELA_RIGHTPKEYTable(Me)
                Dim _RELA_RELATIONTable As PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView._RELA_RELATIONTable = New PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView._RELA_RELATIONTable(Me)
            End Sub

            ''' <summary>
            ''' Nothing yields New _RELA_RELAView(Me). An ASSE row-view or stored row, or a
            ''' _RELA_RELA row-view or stored row, yields a view under that row with parentRelation.
            ''' Because the checks run in order, a row-view is tried before a stored row of the same
            ''' entity.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New _RELA_RELAView(Me)
                ElseIf TypeOf parentRow Is ASSEView.ASSERowView Then
                    Return New _RELA_RELAView(CType(parentRow, ASSEView.ASSERowView), parentRelation)
                ElseIf TypeOf parentRow Is ASSEView.ASSETable.ASSERow Then
                    Return New _RELA_RELAView(CType(parentRow, ASSEView.ASSETable.ASSERow), parentRelation)
                ElseIf TypeOf parentRow Is _RELA_RELARowView Then
                    Return New _RELA_RELAView(CType(parentRow, _RELA_RELARowView), parentRelation)
                ElseIf TypeOf parentRow Is _RELA_RELATable._RELA_RELARow Then
                    Return New _RELA_RELAView(CType(parentRow, _RELA_RELATable._RELA_RELARow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Each new _RELA_RELARow goes through InitRow before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New _RELA_RELARow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(_RELA_RELARow)
                End Get
            End Property

            Public Class _RELA_RELARow
                Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView._RELA_RELATable._RELA_RELARow

                Public Sub New(ByVal table As _RELA_RELATable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Row-view created by _RELA_RELAView.NewRow; it joins the owning view with one stored
        ''' _RELA_RELARow.
        ''' </summary>
        Public Class _RELA_RELARowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE._RELA_RELAView._RELA_RELARowView
            Public Sub New(ByVal container As _RELA_RELAView, ByVal innerRow As _RELA_RELAView._RELA_RELATable._RELA_RELARow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
