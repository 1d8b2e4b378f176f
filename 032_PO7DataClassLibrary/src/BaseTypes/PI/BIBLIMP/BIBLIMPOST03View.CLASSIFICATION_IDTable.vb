' Defines CLASSIFICATION_ID as a child model table nested in BIBLIMPOST03View, with eight typed
' columns and a nested row class that reads and writes them as properties. A table is built either
' without a parent through the protected constructor, which Clone uses, or attached to a
' BIBLIMPOST03Table parent. Both paths register the columns first and then call InitClass. NewRow
' creates a row and passes it through InitRow, so the row's primary key already holds its
' RowIdentifier. Each row property casts the row's container back to this table type to reach its
' column field.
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
        Partial Public Class CLASSIFICATION_IDTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
            ''' <summary>
            ''' PKEY is the only column here flagged IsPKey. In VB, field initializers run right
            ''' after MyBase.New, so every column field already exists when the constructor body
            ''' calls AddColumns.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")

            ''' <summary>
            ''' IDX is the only non-string column; the row's IDX property reads and writes it as
            ''' Integer.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")

            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

#End Region

            ''' <summary>
            ''' Protected, so a parentless table can only be created from inside the class
            ''' hierarchy, as Clone does. AddColumns runs before InitClass, so InitClass is called
            ''' on a table whose Columns already holds all eight columns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CLASSIFICATION_ID")

                Call AddColumns()

                Call InitClass()
            End Sub

            ''' <summary>
            ''' Passes the parent to the base as a ModelTable, then follows the same setup order as
            ''' the parameterless constructor.
            ''' </summary>
            Public Sub New(parentTable As BIBLIMPOST03Table)
                MyBase.New("CLASSIFICATION_ID", CType(parentTable, ObroFen.Data.Specialized.ModelTable))

                Call AddColumns()

                Call Me.InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh parentless instance through the protected constructor and returns
            ''' whatever InitClone makes of it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return Me.InitClone(New CLASSIFICATION_IDTable)

            End Function

            ''' <summary>
            ''' Adds each column field in declaration order, which is the order they take in
            ''' Columns. A column field declared above but left out here would not belong to the
            ''' table.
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
                End With
            End Sub

            ''' <summary>
            ''' Stores the row's own RowIdentifier in the base's primary key column and returns the
            ''' same row object, which lets NewRow return the call's result directly.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row made here is a CLASSIFICATION_IDRow bound to this table, and it comes back
            ''' with its key already set by InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CLASSIFICATION_IDRow(Me))
            End Function

            ''' <summary>
            ''' Matches the concrete type that NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(CLASSIFICATION_IDRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks the table as a data child table, which agrees with the constructor that takes
            ''' a parent table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DataChildTable
                End Get
            End Property

            Public Partial Class CLASSIFICATION_IDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The row keeps no column data of its own; every property below goes through the
                ''' base's Get and Set with a column from the owning table.
                ''' </summary>
                Public Sub New(table As CLASSIFICATION_IDTable)
                    MyBase.New(table)
                End Sub

#Region "Columns"

                ''' <summary>
                ''' Each property casts _container to CLASSIFICATION_IDTable to reach the matching
                ''' column field. If the container is some other table type, CType throws.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CLASSIFICATION_IDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CLASSIFICATION_IDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CLASSIFICATION_IDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CLASSIFICATION_IDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Unlike the string properties, this property uses Get(Of Integer) and Set(Of
                ''' Integer), matching IDXColumn's type.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, CLASSIFICATION_IDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, CLASSIFICATION_IDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEDBColumn, value)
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
