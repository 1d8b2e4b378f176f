' Defines three sibling tables nested in AKTEView, ERFVIELZW3HEAD, ERFVIELZW4HEAD and
' ERFVIELZW5HEAD, each with the same eleven columns: a string primary key, a REFPKEY string, an
' integer IDX and eight string value columns. Every constructor registers the columns in a fixed
' order through AddColumns and only then calls InitClass, and AddColumns tags VALUE1 to VALUE3
' with a ColFunction extended property. The 3 and 4 tables also build their own typed rows in
' NewRow, which passes each new row through InitRow so that its primary key cell is filled from
' the row's RowIdentifier. The typed row properties read and write cells by casting back to the
' owning table and using that table's column objects.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.PO.AKTE

    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class ERFVIELZW3HEADTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Spaltendefinitionen"
            ''' <summary>
            ''' Column objects are instance fields, so each table instance, clones included, owns
            ''' its own set. VB runs these initializers right after MyBase.New and before the rest
            ''' of the constructor body, which is why AddColumns can already use them. Only PKEY is
            ''' flagged with IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the one non-string column, so the row property for it is typed Integer rather
            ''' than String.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
            Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1")
            Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2")
            Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3")
#End Region

            ''' <summary>
            ''' Parameterless and protected, so outside code cannot build a parentless table
            ''' directly; Clone uses it to get a blank instance of the same type before InitClone
            ''' fills it.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ERFVIELZW3HEAD")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The usual entry point, which ties the table to its AKTETable parent under the fixed
            ''' name ERFVIELZW3HEAD. AddColumns must run before InitClass so that the columns are
            ''' already in Columns when InitClass runs.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)
                MyBase.New("ERFVIELZW3HEAD", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the copy through the protected constructor, so the new instance gets fresh
            ''' column objects and no parent; whatever InitClone copies over is decided in the base
            ''' class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ERFVIELZW3HEADTable())
            End Function

            ''' <summary>
            ''' The order of the Add calls sets the column order of the table. The ColFunction tag
            ''' is written right after each of the three columns is added, and only these three get
            ''' one.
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
                ' The tag strings QMODE and INFOCONDPARAM match the suffixes of the VALUEQMODE and
                ' VALUEINFOCONDPARAM columns, but nothing in this file links the tagged column to
                ' its namesake.
                VALUE1Column.ExtendedProperties.Item("ColFunction") = "CONTEXT"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties.Item("ColFunction") = "QMODE"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties.Item("ColFunction") = "INFOCONDPARAM"
            End Sub

            ''' <summary>
            ''' Called from NewRow for every row this table creates, so no row leaves NewRow with an
            ''' empty key cell. For example, a row whose RowIdentifier is "R1" comes back with "R1"
            ''' in its PrimaryKeyColumn cell.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns the base ModelRowBase type, so callers that want the typed properties must
            ''' cast the result to ERFVIELZW3HEADRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERFVIELZW3HEADRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow builds; if the two drift apart, code that
            ''' relies on RowType will expect a type other than the one it actually gets.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERFVIELZW3HEADRow)
                End Get
            End Property

            ''' <summary>
            ''' Fixed per class rather than per instance, and the ERFVIELZW4HEAD table returns the
            ''' same kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.LETZTE_GCAV_TABELLE_LTB
                End Get
            End Property

            ''' <summary>
            ''' Typed wrapper whose properties all share one pattern: cast _container to
            ''' ERFVIELZW3HEADTable, take the matching column object, and hand it to the base Get or
            ''' Set.
            ''' </summary>
            Public Class ERFVIELZW3HEADRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ERFVIELZW3HEADTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' DirectCast throws if the row's container is not an ERFVIELZW3HEADTable,
                        ' so the row must only be used with the table type it was built for.
                        Return [Get](DirectCast(_container, ERFVIELZW3HEADTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW3HEADTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW3HEADTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW3HEADTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Typed through ModelColumn(Of Integer), so the value comes back as an Integer
                ''' instead of a string.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW3HEADTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, ERFVIELZW3HEADTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW3HEADTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW3HEADTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW3HEADTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW3HEADTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW3HEADTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW3HEADTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW3HEADTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW3HEADTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW3HEADTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW3HEADTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE1 to VALUE3 are the columns that AddColumns tags with ColFunction CONTEXT,
                ''' QMODE and INFOCONDPARAM respectively.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW3HEADTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW3HEADTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW3HEADTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW3HEADTable).VALUE2Column, value)
                    End Set
                End Property
                Public Property VALUE3() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW3HEADTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW3HEADTable).VALUE3Column, value)
                    End Set
                End Property
            End Class

        End Class


        ''' <summary>
        ''' Same layout and logic as ERFVIELZW3HEADTable, differing only in table name and class
        ''' names; changes to one usually have to be copied to the other to keep them alike.
        ''' </summary>
        Public Class ERFVIELZW4HEADTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Spaltendefinitionen"
            ''' <summary>
            ''' One object per column per table instance, set up before AddColumns runs; only PKEY
            ''' carries IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
            Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1")
            Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2")
            Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3")
#End Region

            ''' <summary>
            ''' Protected so that only Clone and subclasses can create a parentless instance.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ERFVIELZW4HEAD")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Registers the columns before InitClass, the same order the 3 and 5 tables use.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)
                MyBase.New("ERFVIELZW4HEAD", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the parentless constructor, so it has its own column set
            ''' rather than sharing this table's columns.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ERFVIELZW4HEADTable())
            End Function

            ''' <summary>
            ''' Column order here is PKEY, REFPKEY, IDX, then the value columns, the same order as
            ''' the sibling tables.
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
                ' Each ColFunction tag is set right after its column is added, so every tagged
                ' column is already in Columns.
                VALUE1Column.ExtendedProperties.Item("ColFunction") = "CONTEXT"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties.Item("ColFunction") = "QMODE"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties.Item("ColFunction") = "INFOCONDPARAM"
            End Sub

            ''' <summary>
            ''' Copies the row's RowIdentifier into its primary key cell, so each row from NewRow
            ''' starts with a key already set.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Wraps the typed row in InitRow; building an ERFVIELZW4HEADRow directly skips that
            ''' step and leaves its key cell unset.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERFVIELZW4HEADRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERFVIELZW4HEADRow)
                End Get
            End Property

            ''' <summary>
            ''' Same table kind as ERFVIELZW3HEAD.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.LETZTE_GCAV_TABELLE_LTB
                End Get
            End Property

            ''' <summary>
            ''' Typed accessors over the row cells; each one looks up its column through the owning
            ''' ERFVIELZW4HEADTable.
            ''' </summary>
            Public Class ERFVIELZW4HEADRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ERFVIELZW4HEADTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' The cast fails with an exception if this row's container is some other
                        ' table type.
                        Return [Get](DirectCast(_container, ERFVIELZW4HEADTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW4HEADTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW4HEADTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW4HEADTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The integer IDX cell, read and written through the Integer-typed column.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW4HEADTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, ERFVIELZW4HEADTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW4HEADTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW4HEADTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW4HEADTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW4HEADTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW4HEADTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW4HEADTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW4HEADTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW4HEADTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW4HEADTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW4HEADTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE1 is the column tagged CONTEXT by AddColumns.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW4HEADTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW4HEADTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW4HEADTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW4HEADTable).VALUE2Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE3 is the column tagged INFOCONDPARAM by AddColumns.
                ''' </summary>
                Public Property VALUE3() As String
                    Get
                        Return [Get](DirectCast(_container, ERFVIELZW4HEADTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ERFVIELZW4HEADTable).VALUE3Column, value)
                    End Set
                End Property
            End Class

        End Class


        Partial Public Class ERFVIELZW5HEADTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Spaltendefinitionen"
            ''' <summary>
            ''' Same eleven columns as the two tables above, with PKEY again the only one flagged as
            ''' primary key.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
            Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1")
            Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2")
            Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3")
#End Region

            ''' <summary>
            ''' Used by Clone to get a parentless instance; columns are still added before
            ''' InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ERFVIELZW5HEAD")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table to its AKTETable parent under the name ERFVIELZW5HEAD.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)
                MyBase.New("ERFVIELZW5HEAD", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Starts the copy from a fresh parentless instance of this type and leaves the rest to
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ERFVIELZW5HEADTable())
            End Function

            ''' <summary>
            ''' Same column order and ColFunction tags as the 3 and 4 tables, so all three share one
            ''' shape.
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
                VALUE1Column.ExtendedProperties.Item("ColFunction") = "CONTEXT"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties.Item("ColFunction") = "QMODE"
                Columns.Add(VALUE3Column)
                ' The last step of AddColumns, so all eleven columns and all three tags are in
                ' place before the constructor calls InitClass.
                VALUE3Column.ExtendedProperties.Item("ColFunction") = "INFOCONDPARAM"
            End Sub

        End Class


    End Class

End Namespace
