' Defines a table of two string columns and a view over it. BEZEICHNUNG is tagged DESC and PKEY is
' tagged KEY, and every record also carries hidden GUID identity, parent-link and index columns.
' The table creates rows and chooses which view constructor to call from the type of the parent
' row. The view copies the table's data columns under prefixed names and wraps each raw row in a
' row view. Properties on rows and row views go through the column objects built here, so those
' columns must exist before any property is read or written.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports ObroFen.Managers
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.TODO

    Public Class COMBOBOXDEF_VALUEST00View
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' View-level columns, each wrapping one table column under a prefixed name; they are
        ''' assigned only in CreateColumns and stay Nothing until that override has run.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEST00_PKEYColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a stand-alone view over a whole table, while the other constructors bind the view
        ''' to a parent row through a relation; all of them pass the same view name, so a rename
        ''' must touch every one.
        ''' </summary>
        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00Table)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", mt)

        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepting a row of this same type as parent lets the view be nested under its own
        ''' records, matching the self-typed branches in the table's CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub


        Protected Overrides Sub CreateColumns()
            ' The table is looked up in _tables by its table name, which must equal the name the
            ' table passes to its own MyBase.New; view columns are added in the same order as the
            ' table's data columns.
            With CType(_tables.Item("COMBOBOXDEF_VALUEST00"), COMBOBOXDEF_VALUEST00Table)
                _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_BEZEICHNUNG", .BEZEICHNUNGColumn)
                Columns.Add(_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
                _COMBOBOXDEF_VALUEST00_PKEYColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_PKEY", .PKEYColumn)
                Columns.Add(_COMBOBOXDEF_VALUEST00_PKEYColumn)
            End With
        End Sub

        Public ReadOnly Property COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property COMBOBOXDEF_VALUEST00_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST00_PKEYColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in the typed row view; the cast expects a COMBOBOXDEF_VALUEST00Row
        ''' and throws InvalidCastException for any other row type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST00RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
        End Function

        ''' <summary>Identifies the row type for the view.</summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST00RowView)
            End Get
        End Property

        ''' <summary> Represents a table in the data model. </summary>
        Public Class COMBOBOXDEF_VALUEST00Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>Returns the column object for Column "BEZEICHNUNG". Column to store Text Informations</summary>
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)


            ''' <summary>Returns the column object for Column "PKEY". Store the unique Key of the Table</summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)


            ''' <summary>
            ''' Parameterless constructor used by Clone to build a table without a parent; ReadOnly
            ''' fields can only be assigned inside a constructor, so both constructors create the
            ''' column objects themselves before AddColumns adds them.
            ''' </summary>
            Protected Sub New()
                MyBase.New("COMBOBOXDEF_VALUEST00")
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor for a table that hangs under a COMBOBOXDEF table; the steps match the
            ''' parameterless one, and AddColumns must come after the field assignments or it would
            ''' add Nothing.
            ''' </summary>
            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New("COMBOBOXDEF_VALUEST00", parentTable)
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' A clone starts from a fresh parentless table, which InitClone then fills from this
            ''' one.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New COMBOBOXDEF_VALUEST00Table())
            End Function

            Protected Sub AddColumns()
                'Add columns and postprocessing
                Columns.Add(BEZEICHNUNGColumn)
                ' ColFunction records the column's role for code that reads ExtendedProperties:
                ' DESC here and KEY for PKEY below.
                CType(BEZEICHNUNGColumn, ModelColumn).ExtendedProperties("ColFunction") = "DESC"
                Columns.Add(PKEYColumn)
                CType(PKEYColumn, ModelColumn).ExtendedProperties("ColFunction") = "KEY"
                ' Three bookkeeping columns follow the data columns: a GUID row identity marked as
                ' primary key, a GUID link to the parent row, and an integer row index created
                ' with 0 as its second argument.
                Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
                ' The lookup passes both the table name and the column name, so both strings must
                ' match exactly, including the ¤ prefix.
                CType(Me.Column("COMBOBOXDEF_VALUEST00", "¤RowIdentifier"), ModelColumn).ExtendedProperties("IsGuidColumn") = True
                Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
                CType(Me.Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier"), ModelColumn).ExtendedProperties("IsGuidColumn") = True
                Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
            End Sub

            ''' <summary>
            ''' Chooses a view constructor from the runtime type of parentRow. Nothing yields a
            ''' stand-alone view, and each of the four checked types maps to the constructor with
            ''' that parameter type. The checks run in order and the first match wins; any other
            ''' type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New COMBOBOXDEF_VALUEST00View(Me)
                End If
                If TypeOf (parentRow) Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                End If
                If TypeOf (parentRow) Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                End If
                If TypeOf (parentRow) Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView), parentRelation)
                End If
                If TypeOf (parentRow) Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Each new row gets its primary key value set to its own RowIdentifier, so the key
                ' is filled as soon as the row exists and before any caller sees it.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Rows should be made through this method rather than the row constructor alone,
                ' otherwise InitRow is skipped and the key stays unset.
                Return InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST00Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DataTable
                End Get
            End Property

            Public Class COMBOBOXDEF_VALUEST00Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00Table)
                    MyBase.New(table)
                End Sub

                ''' <summary> 
                ''' Column to store Text Informations
                ''' </summary>  
                Public Property BEZEICHNUNG As String
                    Get
                        ' The owning table is reached through _container, which must be a
                        ' COMBOBOXDEF_VALUEST00Table; the value is read through that table's
                        ' column object, not looked up by name.
                        Return Me.Get(CType(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary> 
                ''' Store the unique Key of the Table
                ''' </summary>  
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary> Represents values from the table "COMBOBOXDEF_VALUEST00". </summary> 
        Partial Public Class COMBOBOXDEF_VALUEST00RowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName hands ComponentModel consumers the short column name instead of the
            ''' prefixed property name.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")>
            Public Property COMBOBOXDEF_VALUEST00_BEZEICHNUNG As String
                Get
                    ' The view column is cast to ModelColumn(Of String) so the
                    ' single-type-argument Get and Set overloads apply; _container must be the
                    ' owning COMBOBOXDEF_VALUEST00View.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("PKEY")>
            Public Property COMBOBOXDEF_VALUEST00_PKEY As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class
    End Class

End Namespace
