' Defines CLASSIFICATION_BER, a child model table nested in BIBLIMPOST03View, with eleven typed
' columns and a nested row class that exposes each column as a property. It has the same eight
' columns as the view's CLASSIFICATION_ID table, plus VALUE1, VALUE2 and VALUE3. The table is
' created either parentless through the protected constructor used by Clone, or under a
' BIBLIMPOST03Table parent. In both cases the columns are registered before InitClass runs. NewRow
' builds a typed row and lets InitRow seed its primary key from the row's RowIdentifier. The row
' properties find their columns by casting the row's container back to this table type.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.SQLBuilder
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports PatConstants

Namespace BaseTypes.PI.BIBLIMP
    Partial Public Class BIBLIMPOST03View

#Region "Tables"
        Partial Public Class CLASSIFICATION_BERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
            ''' <summary>
            ''' Of the eleven columns, only PKEY is flagged IsPKey. VB runs these field initializers
            ''' after the base constructor call and before the rest of the constructor body, so
            ''' AddColumns never sees an unset column field.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")

            ''' <summary>
            ''' IDX is the only Integer column; all the others hold strings.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")

            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' VALUE1 through VALUE3 are the three columns that CLASSIFICATION_BER has beyond the
            ''' shared eight.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1")

            Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2")

            Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3")

#End Region

            ''' <summary>
            ''' The parentless constructor is protected, so outside code gets a table only through
            ''' the parent-taking constructor or through Clone. Calling AddColumns before InitClass
            ''' means InitClass runs with all eleven columns already in Columns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CLASSIFICATION_BER")

                Call AddColumns()

                Call InitClass()
            End Sub

            ''' <summary>
            ''' Hands the parent to the base as a ModelTable. After that it repeats the
            ''' column-then-InitClass sequence of the parameterless constructor.
            ''' </summary>
            Public Sub New(parentTable As BIBLIMPOST03Table)
                MyBase.New("CLASSIFICATION_BER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))

                Call AddColumns()

                Call Me.InitClass()
            End Sub

            ''' <summary>
            ''' Creates a new parentless table and returns the result of InitClone on it as the
            ''' copy.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return Me.InitClone(New CLASSIFICATION_BERTable)

            End Function

            ''' <summary>
            ''' Columns take the order in which they are added here. A field declared above but not
            ''' added would not be part of the table, and its row property would refer to a column
            ''' outside Columns.
            ''' </summary>
            Protected Sub AddColumns()
                With Me.Columns
                    .Add(PKEYColumn)
                    .Add(REFPKEYColumn)
                    .Add(IDXColumn)

                    .Add(VALUEColumn)
                    .Add(VALUEFICColumn)
                    .Add(VALUEQMODEColumn)
                    .Add(VALUEINFOCONDPARAMColumn)

                    .Add(VALUEDBColumn)
                    ' The three extra columns come last, after the shared eight, so they take the
                    ' final three positions in Columns.
                    .Add(VALUE1Column)
                    .Add(VALUE2Column)
                    .Add(VALUE3Column)
                End With
            End Sub

            ''' <summary>
            ''' Copies the row's RowIdentifier into the base's primary key column and returns the
            ''' row itself. Because of this, NewRow can wrap the constructor call directly.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row returned here is a CLASSIFICATION_BERRow tied to this table, with its
            ''' primary key already filled by InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CLASSIFICATION_BERRow(Me))
            End Function

            ''' <summary>
            ''' Returns the same concrete row type that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(CLASSIFICATION_BERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports this as a data child table, which fits its construction under a
            ''' BIBLIMPOST03Table parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DataChildTable
                End Get
            End Property

            Public Partial Class CLASSIFICATION_BERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The row holds no column values itself. Each property below reads or writes
                ''' through the base's Get and Set, using a column field of the owning table.
                ''' </summary>
                Public Sub New(table As CLASSIFICATION_BERTable)
                    MyBase.New(table)
                End Sub

#Region "Columns"

                ''' <summary>
                ''' Every property casts _container to CLASSIFICATION_BERTable to reach its column
                ''' field. If the container is not that type, the CType conversion throws at run
                ''' time.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CLASSIFICATION_BERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CLASSIFICATION_BERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CLASSIFICATION_BERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CLASSIFICATION_BERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only property typed Integer, matching IDXColumn; every other property goes
                ''' through Get(Of String) and Set(Of String).
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, CLASSIFICATION_BERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, CLASSIFICATION_BERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CLASSIFICATION_BERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CLASSIFICATION_BERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CLASSIFICATION_BERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CLASSIFICATION_BERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CLASSIFICATION_BERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CLASSIFICATION_BERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CLASSIFICATION_BERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CLASSIFICATION_BERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CLASSIFICATION_BERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CLASSIFICATION_BERTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1, VALUE2 and VALUE3 follow the same pattern as the shared properties and
                ''' are the only row members that CLASSIFICATION_IDRow lacks.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CLASSIFICATION_BERTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CLASSIFICATION_BERTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CLASSIFICATION_BERTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CLASSIFICATION_BERTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CLASSIFICATION_BERTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CLASSIFICATION_BERTable).VALUE3Column, value)
                    End Set
                End Property

#End Region

            End Class

        End Class
#End Region

#Region "Views"

#End Region

#Region "Read & Update & Delete"

#End Region


    End Class
End Namespace
