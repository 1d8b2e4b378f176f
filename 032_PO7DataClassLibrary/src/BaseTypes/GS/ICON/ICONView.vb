' Defines the ICON table with nine typed columns and a typed row, a view that exposes seven of
' those columns under ICON_-prefixed names, and a row view with typed accessors.
' ICONDocument.CreateMainRowContainer creates an ICONTable for the document, and the table's
' CreateView wraps it in an ICONView. The view's CreateColumns maps each view column onto its
' table column, and the view's NewRow wraps each ICONRow in an ICONRowView. Row and row-view
' accessors cast their container to the owning type, so a row works only inside a container of its
' own kind. Each column appears in several places: the fields, both table constructors,
' AddColumns, the view fields, CreateColumns and the properties, and these must be changed
' together.
Imports System.ComponentModel
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports PatConstants
Imports DefsGS = PO7DataClassLibrary.BaseTypes.GS
Imports TabDefs = PO7DataClassLibrary.BaseTypes.GS.ICON

#Disable Warning BC0403 ' ByRef- bzw. ByVal-Parameter muss als [ByVal] deklariert werden.

Namespace BaseTypes.GS.ICON

    Partial Public Class ICONView
        Inherits ObroFen.Data.Specialized.ModelView

#Region " Column Attributes "
        ''' <summary>
        ''' Each view column wraps the unprefixed table column of the same name. All seven fields
        ''' are assigned only in CreateColumns, so they stay Nothing until that override has run.
        ''' </summary>
        Protected _ICON_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _ICON_ICON16Column As ModelColumn(Of Byte(), Byte())
        Protected _ICON_ICON32Column As ModelColumn(Of Byte(), Byte())
        Protected _ICON_ICON48Column As ModelColumn(Of Byte(), Byte())
        Protected _ICON_ISSTATICColumn As ModelColumn(Of Integer, Integer)
        Protected _ICON_KATEGORIEColumn As ModelColumn(Of String, String)
        Protected _ICON_PKEYColumn As ModelColumn(Of String, String)
#End Region

#Region " Intern genutzte Properties "
#End Region


#Region " Constructors "
        ''' <summary>
        ''' Builds a new ICONTable bound to the document and passes it to the table constructor, so
        ''' each call gets its own table.
        ''' </summary>
        Public Sub New(ByVal document As TabDefs.ICONDocument)
            Me.New(New ICONView.ICONTable(document))
        End Sub

        ''' <summary>
        ''' The literal "ICON" passed here is the same text CreateColumns uses to look up the table
        ''' in _tables.
        ''' </summary>
        Public Sub New(ByVal mt As TabDefs.ICONView.ICONTable)
            MyBase.New("ICON", mt)
        End Sub

        ''' <summary>
        ''' Builds a view reached from a parent row through the given relation. This overload takes
        ''' the parent as a row view, and the next one takes a plain ICONRow.
        ''' </summary>
        Public Sub New(ByVal parentRow As TabDefs.ICONView.ICONRowView, ByVal relation As ModelRelation)
            MyBase.New("ICON", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TabDefs.ICONView.ICONTable.ICONRow, ByVal relation As ModelRelation)
            MyBase.New("ICON", parentRow, relation)
        End Sub
#End Region


#Region " Spaltendefinitionen "
        ''' <summary>
        ''' Creates one view column per exposed table column. Each one gets its ICON_ name and the
        ''' matching table column, and the two Nothing arguments are the same for every column.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' DirectCast throws InvalidCastException if the entry stored under "ICON" is not an
            ' ICONTable. Every column mapped below comes from this table.
            Dim bTable As TabDefs.ICONView.ICONTable = DirectCast(_tables("ICON"), TabDefs.ICONView.ICONTable)

            ' Table: ICON
            _ICON_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("ICON_BEZEICHNUNG", bTable.BEZEICHNUNGColumn, Nothing, Nothing)
            ' The view adds its columns in alphabetical order of their view names. This differs
            ' from the table's own order in AddColumns.
            Columns.Add(_ICON_BEZEICHNUNGColumn)
            _ICON_ICON16Column = New ModelColumn(Of Byte(), Byte())("ICON_ICON16", bTable.ICON16Column, Nothing, Nothing)
            Columns.Add(_ICON_ICON16Column)
            _ICON_ICON32Column = New ModelColumn(Of Byte(), Byte())("ICON_ICON32", bTable.ICON32Column, Nothing, Nothing)
            Columns.Add(_ICON_ICON32Column)
            _ICON_ICON48Column = New ModelColumn(Of Byte(), Byte())("ICON_ICON48", bTable.ICON48Column, Nothing, Nothing)
            Columns.Add(_ICON_ICON48Column)
            _ICON_ISSTATICColumn = New ModelColumn(Of Integer, Integer)("ICON_ISSTATIC", bTable.ISSTATICColumn, Nothing, Nothing)
            Columns.Add(_ICON_ISSTATICColumn)
            _ICON_KATEGORIEColumn = New ModelColumn(Of String, String)("ICON_KATEGORIE", bTable.KATEGORIEColumn, Nothing, Nothing)
            Columns.Add(_ICON_KATEGORIEColumn)
            ' PKEY comes last here although it is first in the table. The view has no columns for
            ' USERDATZUIDBER and USERDATAENIDBER.
            _ICON_PKEYColumn = New ModelColumn(Of String, String)("ICON_PKEY", bTable.PKEYColumn, Nothing, Nothing)
            Columns.Add(_ICON_PKEYColumn)
        End Sub

#Region " Spaltenattribute "

        ''' <summary>
        ''' These read-only accessors return the fields set in CreateColumns. ICONRowView reaches
        ''' every value through them.
        ''' </summary>
        Public ReadOnly Property ICON_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _ICON_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property ICON_ICON16Column As ModelColumn(Of Byte(), Byte())
            Get
                Return _ICON_ICON16Column
            End Get
        End Property

        Public ReadOnly Property ICON_ICON32Column As ModelColumn(Of Byte(), Byte())
            Get
                Return _ICON_ICON32Column
            End Get
        End Property

        Public ReadOnly Property ICON_ICON48Column As ModelColumn(Of Byte(), Byte())
            Get
                Return _ICON_ICON48Column
            End Get
        End Property

        Public ReadOnly Property ICON_ISSTATICColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _ICON_ISSTATICColumn
            End Get
        End Property

        Public ReadOnly Property ICON_KATEGORIEColumn As ModelColumn(Of String, String)
            Get
                Return _ICON_KATEGORIEColumn
            End Get
        End Property

        Public ReadOnly Property ICON_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _ICON_PKEYColumn
            End Get
        End Property

#End Region
#End Region

#Region " Algemein verfügbare ViewProperties für Indexer "
#End Region

#Region " Hauptklasse: View - Source: ICON "
        ''' <summary>
        ''' Wraps a table row in an ICONRowView. The cast requires the inner row to be an
        ''' ICONTable.ICONRow, which is the type ICONTable.NewRow produces.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New ICONRowView(Me, DirectCast(innerRow, ICONTable.ICONRow))
        End Function
        ''' <summary>
        ''' Names the same type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ICONRowView)
            End Get
        End Property
#End Region

#Region " Verschachtelte Klassen "

        ' Die Klasse Table muss außerhalb der Namespaces liegen, wenn sie als Generatorbasis dienen soll.
        Public Class ICONTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column attributes"
            ''' <summary>
            ''' The fields are ReadOnly, so they can be assigned only in the constructors below, and
            ''' both constructors must create the same nine columns.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
            Public ReadOnly ICON16Column As ModelColumn(Of Byte())
            Public ReadOnly ICON32Column As ModelColumn(Of Byte())
            Public ReadOnly ICON48Column As ModelColumn(Of Byte())
            Public ReadOnly KATEGORIEColumn As ModelColumn(Of String)
            Public ReadOnly ISSTATICColumn As ModelColumn(Of Integer)
#End Region

#Region " Intern genutzte Properties "
#End Region

#Region "Constructor"
            ''' <summary>
            ''' Document-less constructor, used only by Clone. It repeats the column setup of the
            ''' public constructor, so a new column must be added here, in the public constructor
            ''' and in AddColumns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ICON")

                ' PKEY is the only column created with IsPKey set.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                ICON16Column = New ModelColumn(Of Byte())("ICON16", Nothing)
                ICON32Column = New ModelColumn(Of Byte())("ICON32", Nothing)
                ICON48Column = New ModelColumn(Of Byte())("ICON48", Nothing)
                KATEGORIEColumn = New ModelColumn(Of String)("KATEGORIE", Nothing)
                ' ISSTATIC is the only column whose second constructor argument is 0 instead of
                ' Nothing.
                ISSTATICColumn = New ModelColumn(Of Integer)("ISSTATIC", Convert.ToInt32(0))
                ' AddColumns must follow the assignments, or it would add Nothing entries.
                ' InitClass runs only after all nine columns are in Columns.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called by ICONDocument.CreateMainRowContainer and by the ICONView document
            ''' constructor to tie the table to its document.
            ''' </summary>
            Public Sub New(ByVal document As TabDefs.ICONDocument)
                MyBase.New("ICON", document)

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                ICON16Column = New ModelColumn(Of Byte())("ICON16", Nothing)
                ICON32Column = New ModelColumn(Of Byte())("ICON32", Nothing)
                ICON48Column = New ModelColumn(Of Byte())("ICON48", Nothing)
                KATEGORIEColumn = New ModelColumn(Of String)("KATEGORIE", Nothing)
                ISSTATICColumn = New ModelColumn(Of Integer)("ISSTATIC", Convert.ToInt32(0))
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy is created through the protected constructor, so it has its own columns
                ' but no document. InitClone receives that copy, and its result is what Clone
                ' returns.
                Return InitClone(New ICONTable())
            End Function

            ''' <summary>
            ''' Fixes the table's column order, with PKEY first and ISSTATIC last. Each constructor
            ''' calls it once, after all column fields are set.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(ICON16Column)
                Columns.Add(ICON32Column)
                Columns.Add(ICON48Column)
                Columns.Add(KATEGORIEColumn)
                Columns.Add(ISSTATICColumn)
            End Sub
#End Region


            ''' <summary>
            ''' parentRelation and parentRow are ignored. Every call returns a new top-level view
            ''' over this table, built through the ICONView table constructor.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New ICONView(Me)
            End Function

            ''' <summary>
            ''' Writes initialPrimaryKeyValue into the key column of a newly created row and returns
            ''' that same row object.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Every row made here passes through InitRow, so a new ICONRow is always handed out
            ''' with the initial key value already set.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ICONRow(Me))
            End Function

            ''' <summary>
            ''' Matches the type that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ICONRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Standard
                End Get
            End Property


            ''' <summary>
            ''' Each property casts _container to ICONTable to reach the column fields. The row
            ''' therefore works only while its container is an ICONTable, and otherwise it throws
            ''' InvalidCastException.
            ''' </summary>
            Public Class ICONRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ICONTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Values are read and written through the base Get and Set with the table's column
                ''' object, not through a field on the row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, ICONTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' USERDATZUIDBER and USERDATAENIDBER are reachable only through this row type,
                ''' because ICONView exposes no column for them.
                ''' </summary>
                Public Property USERDATZUIDBER As String
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, ICONTable).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, ICONTable).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, ICONTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property ICON16 As Byte()
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).ICON16Column)
                    End Get
                    Set(ByVal value As Byte())
                        Me.Set(DirectCast(_container, ICONTable).ICON16Column, value)
                    End Set
                End Property

                Public Property ICON32 As Byte()
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).ICON32Column)
                    End Get
                    Set(ByVal value As Byte())
                        Me.Set(DirectCast(_container, ICONTable).ICON32Column, value)
                    End Set
                End Property

                Public Property ICON48 As Byte()
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).ICON48Column)
                    End Get
                    Set(ByVal value As Byte())
                        Me.Set(DirectCast(_container, ICONTable).ICON48Column, value)
                    End Set
                End Property

                Public Property KATEGORIE As String
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).KATEGORIEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, ICONTable).KATEGORIEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed as Integer. Its table column is the one created with 0 instead of Nothing.
                ''' </summary>
                Public Property ISSTATIC As Integer
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).ISSTATICColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, ICONTable).ISSTATICColumn, value)
                    End Set
                End Property
            End Class

        End Class

        Partial Public Class ICONRowView
            Inherits ModelRowView

#Region " Spaltenattribute "
            ''' <summary>
            ''' DisplayName shows the column without its ICON_ prefix, so ICON_BEZEICHNUNG appears
            ''' as BEZEICHNUNG. Each accessor casts _container to ICONView and uses the view column
            ''' that CreateColumns mapped onto the table column.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")>
            Public Property ICON_BEZEICHNUNG() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ICONView).ICON_BEZEICHNUNGColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(Me._container, ICONView).ICON_BEZEICHNUNGColumn, value)
                End Set
            End Property

            <DisplayName("ICON16")>
            Public Property ICON_ICON16() As Byte()
                Get
                    Return Me.Get(DirectCast(Me._container, ICONView).ICON_ICON16Column)
                End Get
                Set(ByVal Value As Byte())
                    Me.Set(DirectCast(Me._container, ICONView).ICON_ICON16Column, value)
                End Set
            End Property

            <DisplayName("ICON32")>
            Public Property ICON_ICON32() As Byte()
                Get
                    Return Me.Get(DirectCast(Me._container, ICONView).ICON_ICON32Column)
                End Get
                Set(ByVal Value As Byte())
                    Me.Set(DirectCast(Me._container, ICONView).ICON_ICON32Column, value)
                End Set
            End Property

            <DisplayName("ICON48")>
            Public Property ICON_ICON48() As Byte()
                Get
                    Return Me.Get(DirectCast(Me._container, ICONView).ICON_ICON48Column)
                End Get
                Set(ByVal Value As Byte())
                    Me.Set(DirectCast(Me._container, ICONView).ICON_ICON48Column, value)
                End Set
            End Property

            <DisplayName("ISSTATIC")>
            Public Property ICON_ISSTATIC() As Integer
                Get
                    Return Me.Get(DirectCast(Me._container, ICONView).ICON_ISSTATICColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(Me._container, ICONView).ICON_ISSTATICColumn, value)
                End Set
            End Property

            <DisplayName("KATEGORIE")>
            Public Property ICON_KATEGORIE() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ICONView).ICON_KATEGORIEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(Me._container, ICONView).ICON_KATEGORIEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ICON_PKEY maps to the table column created with IsPKey, so setting it here changes
            ''' the row's key column.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property ICON_PKEY() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ICONView).ICON_PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(Me._container, ICONView).ICON_PKEYColumn, value)
                End Set
            End Property

#End Region
        End Class

#End Region

    End Class

End Namespace

#Enable Warning BC0403 ' ByRef- bzw. ByVal-Parameter muss als [ByVal] deklariert werden.
