' Defines typed tables nested in SKTOView that report their kind as a view. SECZUOTable and
' USERDATAENIDBERTable, and the PABUSOLLKTOTable constructor shown here, create their ModelColumn
' objects, register them in Columns through AddColumns, and then call InitClass. NewRow builds the
' table's own row class and passes it through InitRow, which copies the row's RowIdentifier into
' the primary key column, so rows made this way start with a key. Each row class reads and writes
' its columns through typed properties that cast the row's container back to the owning table and
' use that table's column objects.
Option Explicit On

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports System.ComponentModel
Imports StringHlp
Imports Lib04
Imports PO7DataClassLibrary.Interfaces
Imports PO7DataClassLibrary.BaseTypes.P6

Namespace BaseTypes.P6.SKTO

    Partial Public Class SKTOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class PABUSOLLKTOTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Builds the PABUSOLLKTO table under the given SKTOTable. It assigns its column
            ''' fields, registers them, and then initialises the class, in that order.
            ''' </summary>
            Public Sub New(parentTable As SKTOTable)
                MyBase.New("PABUSOLLKTO", parentTable)

                ' The second ModelColumn argument is Nothing for every text column here. Only IDX
                ' uses a non-Nothing value (0), because it is the one Integer column.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                ' PKEY is the only column flagged as key. InitRow later fills the base's
                ' PrimaryKeyColumn with each new row's RowIdentifier.
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Must follow every column assignment above. AddColumns hands each field to
                ' Columns.Add, and a field not yet assigned would still be Nothing at that point.
                AddColumns()
                ' Runs only once Columns already holds all eight columns.
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns whatever InitClone produces from a fresh PABUSOLLKTOTable built without a
            ''' parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New PABUSOLLKTOTable())
            End Function

            ''' <summary>
            ''' Registers the column objects in a fixed sequence: key, reference key, IDX, then the
            ''' VALUE group. Columns receives them in exactly this order, so reordering these calls
            ''' reorders the table's columns.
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

            ''' <summary>
            ''' Writes the row's RowIdentifier into the base's PrimaryKeyColumn and returns the same
            ''' row object, so NewRow can hand it straight back.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a PABUSOLLKTORow bound to this table and runs it through InitRow before
            ''' returning it as a ModelRowBase.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New PABUSOLLKTORow(Me))
            End Function

            ''' <summary>
            ''' Reports PABUSOLLKTORow as the row class, matching the type NewRow actually
            ''' constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(PABUSOLLKTORow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a view rather than another table kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.View
                End Get
            End Property

            ''' <summary>
            ''' Typed row for PABUSOLLKTOTable. Every property casts _container to PABUSOLLKTOTable,
            ''' so a row whose container is a different table type raises InvalidCastException on
            ''' first access.
            ''' </summary>
            Public Class PABUSOLLKTORow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As PABUSOLLKTOTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Reads through the table's PKEYColumn object rather than by column name.
                        ' The value comes back as String via the generic Get.
                        Return Me.[Get](Of String)(CType(_container, PABUSOLLKTOTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' Writes through the same column object the getter uses. For a row made by
                        ' NewRow, this replaces the RowIdentifier that InitRow placed here.
                        Me.[Set](Of String)(CType(_container, PABUSOLLKTOTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, PABUSOLLKTOTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, PABUSOLLKTOTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        ' IDX is read as Integer, unlike the other properties, to match its
                        ' ModelColumn(Of Integer) definition.
                        Return Me.[Get](Of Integer)(CType(_container, PABUSOLLKTOTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(CType(_container, PABUSOLLKTOTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB below follow the
                ''' same cast-then-Get/Set pattern, each bound to its own column field.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, PABUSOLLKTOTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, PABUSOLLKTOTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, PABUSOLLKTOTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, PABUSOLLKTOTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, PABUSOLLKTOTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, PABUSOLLKTOTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, PABUSOLLKTOTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, PABUSOLLKTOTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, PABUSOLLKTOTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, PABUSOLLKTOTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Table named SECZUO with the same eight columns as PABUSOLLKTOTable. Its column fields
        ''' are declared here as ReadOnly.
        ''' </summary>
        Public Class SECZUOTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ReadOnly fields can only be assigned in a constructor. That is why both constructors
            ''' below repeat the full set of column assignments.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless form used by Clone. It gives the base only the table name, so no
            ''' parent SKTOTable is attached.
            ''' </summary>
            Protected Sub New()
                ' The name passed here must stay equal to the one in the public constructor, so
                ' that clones carry the same table name as the original.
                MyBase.New("SECZUO")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Same ordering rule as the public constructor: columns first, then AddColumns,
                ' then InitClass.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds SECZUO under the given SKTOTable. Apart from the parent argument, the column
            ''' setup is identical to the protected constructor.
            ''' </summary>
            Public Sub New(parentTable As SKTOTable)
                MyBase.New("SECZUO", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                ' PKEY is marked as key here too. InitRow relies on the base's PrimaryKeyColumn to
                ' place the RowIdentifier.
                PKEYColumn.IsPKey = True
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
            ''' Uses the protected parameterless constructor, so the instance passed to InitClone
            ''' starts without a parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New SECZUOTable())
            End Function

            ''' <summary>
            ''' Registers the eight columns in the same order as in PABUSOLLKTOTable, so both tables
            ''' share one column layout.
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

            ''' <summary>
            ''' Same key seeding as the other tables: the new row's RowIdentifier becomes its
            ''' primary key value.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Only rows created through this method receive the key from InitRow. A SECZUORow
            ''' built directly with New skips that step.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New SECZUORow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Kept in step with NewRow, which constructs SECZUORow.
                    Return GetType(SECZUORow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Classifies SECZUO as a view, like the other tables here.
                    Return enumTableKind.View
                End Get
            End Property

            ''' <summary>
            ''' Typed row for SECZUOTable. Each accessor casts _container to SECZUOTable before
            ''' using its column fields.
            ''' </summary>
            Public Class SECZUORow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As SECZUOTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Returns the PKEY value as String through the table's PKEYColumn.
                        Return Me.[Get](Of String)(CType(_container, SECZUOTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, SECZUOTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, SECZUOTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, SECZUOTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        ' Integer access for IDX, matching the ModelColumn(Of Integer) created
                        ' with argument 0.
                        Return Me.[Get](Of Integer)(CType(_container, SECZUOTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(CType(_container, SECZUOTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, SECZUOTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, SECZUOTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, SECZUOTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, SECZUOTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, SECZUOTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, SECZUOTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, SECZUOTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, SECZUOTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, SECZUOTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, SECZUOTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Table named USERDATAENIDBER. It adds an ID group of five text columns, ID, IDFIC,
        ''' IDQMODE, IDINFOCONDPARAM and IDDB, in front of the same VALUE group used by the other
        ''' tables.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' The ID group mirrors the VALUE group suffix for suffix: FIC, QMODE, INFOCONDPARAM
            ''' and DB.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless form used by Clone. It sets up all thirteen columns without attaching
            ''' a parent SKTOTable.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                ' PKEY stays the only key column, even though this table also has a column named
                ' ID.
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns runs only after all thirteen ReadOnly fields hold column objects.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds USERDATAENIDBER under the given SKTOTable, with the same thirteen column
            ''' assignments as the protected constructor.
            ''' </summary>
            Public Sub New(parentTable As SKTOTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Registers the columns, then initialises the class, in the same order as the
                ' other tables.
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone receives a parentless USERDATAENIDBERTable made by the protected
                ' constructor.
                Return InitClone(New USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' Registers key, reference key and IDX first, then the ID group, then the VALUE group.
            ''' Columns keeps that order.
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
            ''' Seeds the primary key with the row's RowIdentifier and returns the same row
            ''' instance.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Wraps a fresh USERDATAENIDBERRow in InitRow so its key is set before the caller
                ' sees it.
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Must name the same row class that NewRow constructs.
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Reports this table as a view.
                    Return enumTableKind.View
                End Get
            End Property

            ''' <summary>
            ''' Typed row for USERDATAENIDBERTable. Its thirteen properties each cast _container to
            ''' USERDATAENIDBERTable, so using the row with any other container type fails the cast.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        ' ID is read through IDColumn. It is separate from PKEY, which holds the
                        ' row key.
                        Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        ' Setting ID leaves PKEY untouched. The two are stored in different column
                        ' objects.
                        Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        ' VALUE and its four sibling properties below use the VALUE column fields,
                        ' not the ID ones, even though the suffixes match.
                        Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' USERDATZUIDBERTable declares the same thirteen ReadOnly column fields, in the same
            ''' order, as USERDATAENIDBERTable.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        End Class

    End Class

'/
'/ ************ Changes ************
'/ 30.10.2011 ID 7063  Created Clone function for view collection object
'/
End Namespace
