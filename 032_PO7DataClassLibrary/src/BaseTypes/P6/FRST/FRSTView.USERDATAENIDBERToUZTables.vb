' Defines three typed tables nested in FRSTView (USERDATAENIDBER, USERDATZUIDBER and UZ), each a
' ModelTable with a fixed, ordered set of named ModelColumn objects that produces rows of its own
' ModelRow subclass. Each table is built in the same order: the name and an optional parent
' FRSTTable go to the base constructor, the columns are added, and then InitClass runs. New rows
' come from NewRow, which wraps a typed row around the table and passes it through InitRow to copy
' the row's RowIdentifier into the primary key column. Typed row properties read and write values
' by casting the row's container back to its table and using that table's column object as the
' key.
Option Strict Off
Option Explicit On

Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.FRST

#Region "Tables"
    Partial Public Class FRSTView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            'Spalten
#Region "Columns"

            'New Init
            Public Sub New(ByVal parentTable As FRSTView.FRSTTable)

                ' The name and parent FRSTTable go to the base first; AddColumns and InitClass
                ' follow, so InitClass only runs once all thirteen columns are in Columns.
                MyBase.New("USERDATAENIDBER", parentTable)

                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' The copy starts from New USERDATAENIDBERTable(), a table built without a parent
            ''' FRSTTable, and the base InitClone turns that fresh instance into the returned clone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New USERDATAENIDBERTable())

            End Function

            ''' <summary>
            ''' Adds the same thirteen column names in the same order as
            ''' USERDATZUIDBERTable.AddColumns; the order of these Add calls decides the order of
            ''' this table's Columns, and reordering here affects this table only.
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

#End Region

#Region "New/Init [Row]"

            ''' <summary>
            ''' Gives each new row its key by writing the row's RowIdentifier into the base's
            ''' PrimaryKeyColumn, so a fresh row's key equals its identifier until something
            ''' overwrites it, for example through the PKEY property.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' Only rows made through NewRow pass through InitRow; a USERDATAENIDBERRow constructed
            ''' directly with New skips the key assignment.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New USERDATAENIDBERRow(Me))

            End Function

#End Region

#Region "RowType, TableKind"

            ''' <summary>
            ''' Reports the same row class that NewRow instantiates, so code that checks RowType and
            ''' code that calls NewRow agree on the row type.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' All three tables in this file return the same TableKind value.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Zwischen1
                End Get
            End Property

#End Region

        End Class 'USERDATAENIDBERTable

        ''' <summary>
        ''' Declared as a whole class rather than a partial one; it holds its column fields, both
        ''' constructors and its row class together, and its thirteen columns mirror those of
        ''' USERDATAENIDBERTable.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            'Spalten
#Region "Columns"
            ''' <summary>
            ''' These column fields belong to each instance: every table object, including every
            ''' clone, gets its own ModelColumn objects, created by VB right after MyBase.New
            ''' returns and before AddColumns runs. PKEY is the only column here flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column; it gets 0 as its second constructor argument where
            ''' the string columns get Nothing, and the row's IDX property uses Integer for Get and
            ''' Set to match.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) =
                    New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("VALUEDB", Nothing)

            'New Init
            Protected Sub New()

                ' Clone uses this form; it passes only the name, so the resulting table has no
                ' parent FRSTTable.
                MyBase.New("USERDATZUIDBER")

                AddColumns()

                InitClass()

            End Sub

            Public Sub New(ByVal parentTable As FRSTView.FRSTTable)

                ' The field initializers have run by the time AddColumns is called, so none of the
                ' column fields it adds are Nothing.
                MyBase.New("USERDATZUIDBER", parentTable)

                AddColumns()

                ' InitClass comes last so it sees the complete column list.
                InitClass()

            End Sub

            ''' <summary>
            ''' Builds the copy from the parameterless constructor, so the clone has its own fresh
            ''' column objects and no parent; InitClone then fills and returns it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New USERDATZUIDBERTable())

            End Function

            ''' <summary>
            ''' The order of Add calls is the order of Columns: PKEY first, then REFPKEY and IDX,
            ''' then the five ID columns and the five VALUE columns in matching suffix order.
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
#End Region

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column, so every row from NewRow
            ''' starts with PKEY equal to its identifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' Creates the typed row bound to this table and runs it through InitRow before handing
            ''' it out.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New USERDATZUIDBERRow(Me))

            End Function

            ' Create a typed Row
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed here becomes the row's container, which every property below
                ''' casts back to USERDATZUIDBERTable.
                ''' </summary>
                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)

                End Sub

#Region "Columns"

                ''' <summary>
                ''' Every property follows this pattern: _container is cast to USERDATZUIDBERTable
                ''' and that table's column object is passed to the base Get or Set. A container of
                ''' another type makes CType throw InvalidCastException, and a Nothing container
                ''' gives a NullReferenceException on the field access.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The type argument Integer has to match the ModelColumn(Of Integer) declared for
                ''' IDX; the other properties use String for the same reason.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The setter parameter named Value belongs only to this setter and does not
                ''' conflict with the VALUE property itself.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

#End Region

            End Class

            ''' <summary>
            ''' Matches the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' The same TableKind as the other two tables in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Zwischen1
                End Get
            End Property

        End Class 'USERDATZUIDBERTable

        Partial Public Class UZTable
            Inherits ObroFen.Data.Specialized.ModelTable

            'Spalten
#Region "Columns"
            ''' <summary>
            ''' UZ has eleven columns. It shares PKEY, REFPKEY, IDX and the five VALUE* columns with
            ''' the other two tables, has no ID* columns, and adds VALUE1 to VALUE3. As in
            ''' USERDATZUIDBERTable, each instance builds its own column objects.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) =
                    New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) =
                    New ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As ModelColumn(Of String) =
                    New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As ModelColumn(Of String) =
                    New ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As ModelColumn(Of String) =
                    New ModelColumn(Of String)("VALUE3", Nothing)

            'New Init
            Protected Sub New()

                ' Parameterless form used by Clone; without a parent argument the table is created
                ' stand-alone.
                MyBase.New("UZ")

                AddColumns()

                InitClass()

            End Sub

            Public Sub New(ByVal parentTable As FRSTView.FRSTTable)

                ' Same sequence as the other tables: base constructor, then AddColumns, then
                ' InitClass, so InitClass sees all eleven columns.
                MyBase.New("UZ", parentTable)

                AddColumns()

                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' The clone starts as a parentless UZTable with its own column objects before
                ' InitClone completes it.
                Return InitClone(New UZTable())

            End Function

            ''' <summary>
            ''' Columns are added in declaration order, with VALUE1 to VALUE3 placed after VALUEDB.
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
                Columns.Add(VALUE1Column)
                Columns.Add(VALUE2Column)
                Columns.Add(VALUE3Column)

            End Sub
#End Region

            ''' <summary>
            ''' The row's key is taken from its RowIdentifier, just as in the other two tables.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' The returned row is a UZRow already passed through InitRow, so its primary key
            ''' column holds its identifier.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New UZRow(Me))

            End Function

            ' Create a typed Row
            Partial Public Class UZRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Binds the row to its UZTable, which becomes the row's container.
                ''' </summary>
                Public Sub New(ByVal table As UZTable)
                    MyBase.New(table)

                End Sub

            End Class

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' Kept in step with NewRow, which creates UZRow instances.
                    Return GetType(UZRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' UZ reports the same TableKind as USERDATAENIDBER and USERDATZUIDBER.
                    Return PatConstants.enumTableKind.Zwischen1
                End Get
            End Property

        End Class 'UZTable

    End Class 'FRSTView

#End Region


#Region "RowClasses"

    Partial Public Class FRSTView

        Partial Public Class USERDATAENIDBERTable

            ''' <summary>
            ''' Row class for USERDATAENIDBERTable, placed in a second partial block of that table;
            ''' its properties cast the container to USERDATAENIDBERTable, so it only works on rows
            ''' that belong to such a table.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed here is what every property below casts _container back to.
                ''' </summary>
                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)

                End Sub

#Region "Spalten"

                ''' <summary>
                ''' Each property passes USERDATAENIDBERTable's own column object to the base Get or
                ''' Set, so values are keyed by the column instance of the row's table. A container
                ''' of any other type makes CType throw.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only property typed Integer, matching the table's ModelColumn(Of
                ''' Integer) for that column.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE and the four VALUE* properties below follow the same cast-and-key pattern
                ''' as the ID* properties above.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the last of the thirteen properties, matching the last column that
                ''' AddColumns adds.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

#End Region

            End Class

        End Class 'USERDATAENIDBERTable

    End Class 'FRSTView

#End Region

End Namespace
