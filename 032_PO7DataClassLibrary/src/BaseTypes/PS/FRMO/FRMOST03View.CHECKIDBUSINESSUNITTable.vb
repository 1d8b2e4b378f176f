' Declares the typed column layout and row accessors for the CHECKIDBUSINESSUNIT table inside
' FRMOST03View, and adds string properties VALUE12 to VALUE23 to the sibling CHECKIDAREARow. The
' table keeps its columns as public read-only ModelColumn fields. Its constructors register those
' columns in a fixed order through AddColumns and tag VALUE1 to VALUE23 with a ColFunction
' extended property. NewRow binds a new CHECKIDBUSINESSUNITRow to the table, and InitRow stamps
' the row's RowIdentifier into the primary key column. Every row property casts the row's
' _container back to its table type and reads or writes through that table's column field, so a
' row only works while it belongs to a table of the matching type.
Imports System
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.FRMO


    Partial Public Class FRMOST03View
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class CHECKIDAREATable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class CHECKIDAREARow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Like every property in these row classes, VALUE12 keeps no storage of its own:
                ''' the getter and setter look up the column object on the containing
                ''' CHECKIDAREATable and hand it to the base row's [Get] and [Set].
                ''' </summary>
                Public Property VALUE12() As String
                    Get
                        ' CType throws InvalidCastException if _container holds anything other
                        ' than a CHECKIDAREATable, so this row must stay attached to that table
                        ' type.
                        Return [Get](CType(_container, CHECKIDAREATable).VALUE12Column)
                    End Get
                    Set(ByVal value As String)
                        ' The value goes straight to [Set] with no trimming or checks in this
                        ' property; any conversion or validation is left to [Set].
                        [Set](CType(_container, CHECKIDAREATable).VALUE12Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same pass-through as VALUE12. Each property from here to VALUE23 is bound to the
                ''' column whose number matches its name, so renaming or reordering a property must
                ''' keep that pairing.
                ''' </summary>
                Public Property VALUE13() As String
                    Get
                        Return [Get](CType(_container, CHECKIDAREATable).VALUE13Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDAREATable).VALUE13Column, value)
                    End Set
                End Property

                Public Property VALUE14() As String
                    Get
                        Return [Get](CType(_container, CHECKIDAREATable).VALUE14Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDAREATable).VALUE14Column, value)
                    End Set
                End Property

                Public Property VALUE15() As String
                    Get
                        Return [Get](CType(_container, CHECKIDAREATable).VALUE15Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDAREATable).VALUE15Column, value)
                    End Set
                End Property

                Public Property VALUE16() As String
                    Get
                        Return [Get](CType(_container, CHECKIDAREATable).VALUE16Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDAREATable).VALUE16Column, value)
                    End Set
                End Property

                Public Property VALUE17() As String
                    Get
                        Return [Get](CType(_container, CHECKIDAREATable).VALUE17Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDAREATable).VALUE17Column, value)
                    End Set
                End Property

                Public Property VALUE18() As String
                    Get
                        Return [Get](CType(_container, CHECKIDAREATable).VALUE18Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDAREATable).VALUE18Column, value)
                    End Set
                End Property

                Public Property VALUE19() As String
                    Get
                        Return [Get](CType(_container, CHECKIDAREATable).VALUE19Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDAREATable).VALUE19Column, value)
                    End Set
                End Property

                Public Property VALUE20() As String
                    Get
                        Return [Get](CType(_container, CHECKIDAREATable).VALUE20Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDAREATable).VALUE20Column, value)
                    End Set
                End Property

                Public Property VALUE21() As String
                    Get
                        Return [Get](CType(_container, CHECKIDAREATable).VALUE21Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDAREATable).VALUE21Column, value)
                    End Set
                End Property

                Public Property VALUE22() As String
                    Get
                        Return [Get](CType(_container, CHECKIDAREATable).VALUE22Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDAREATable).VALUE22Column, value)
                    End Set
                End Property

                Public Property VALUE23() As String
                    Get
                        Return [Get](CType(_container, CHECKIDAREATable).VALUE23Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDAREATable).VALUE23Column, value)
                    End Set
                End Property


            End Class

        End Class

        Partial Public Class CHECKIDBUSINESSUNITTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Protected and parameterless, so only this class and derived ones can build a table
            ''' without a parent; Clone relies on it.
            ''' </summary>
            Protected Sub New()
                ' Uses the same table name as the public constructor, so a clone and a parented
                ' instance carry the same name.
                MyBase.New("CHECKIDBUSINESSUNIT")

                ' In VB, instance field initializers have run once MyBase.New returns, so the
                ' column fields passed to Columns.Add here are already constructed.
                AddColumns()
                ' InitClass is called only after the column list is complete, so it sees all 31
                ' columns.
                InitClass()
            End Sub

            ''' <summary>
            ''' Binds the table to a parent FRMOST03Table through the base constructor; otherwise
            ''' the setup is identical to the protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As FRMOST03Table)
                MyBase.New("CHECKIDBUSINESSUNIT", parentTable)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the protected constructor, so it is created with no parent
            ''' table, and InitClone receives it already holding the full column list.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CHECKIDBUSINESSUNITTable())
            End Function

            ''' <summary>
            ''' Registers eight unnumbered columns (PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE,
            ''' VALUEINFOCONDPARAM, VALUEDB) and then VALUE1 to VALUE23, which is 8 + 23 = 31
            ''' columns in all. Each numbered column gets its ColFunction tag right after it is
            ''' added.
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
                ' The tag is a string stored in the column's ExtendedProperties under the key
                ' ColFunction. Each numbered column gets exactly one tag, and the eight columns
                ' added before VALUE1 get none.
                VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "INSTEADOFNULL"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE4Column)
                VALUE4Column.ExtendedProperties("ColFunction") = "SQMODE"
                Columns.Add(VALUE5Column)
                VALUE5Column.ExtendedProperties("ColFunction") = "LKEY"
                Columns.Add(VALUE6Column)
                VALUE6Column.ExtendedProperties("ColFunction") = "VFCNTX"
                Columns.Add(VALUE7Column)
                VALUE7Column.ExtendedProperties("ColFunction") = "VFMODE"
                Columns.Add(VALUE8Column)
                VALUE8Column.ExtendedProperties("ColFunction") = "WITHDATE"
                Columns.Add(VALUE9Column)
                VALUE9Column.ExtendedProperties("ColFunction") = "WITHREFERENCE"
                Columns.Add(VALUE10Column)
                VALUE10Column.ExtendedProperties("ColFunction") = "PROTECT"
                Columns.Add(VALUE11Column)
                VALUE11Column.ExtendedProperties("ColFunction") = "ATRTYPE"
                Columns.Add(VALUE12Column)
                VALUE12Column.ExtendedProperties("ColFunction") = "UNITID"
                Columns.Add(VALUE13Column)
                VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"
                Columns.Add(VALUE14Column)
                VALUE14Column.ExtendedProperties("ColFunction") = "UNITMIN"
                Columns.Add(VALUE15Column)
                VALUE15Column.ExtendedProperties("ColFunction") = "UNITMAX"
                Columns.Add(VALUE16Column)
                VALUE16Column.ExtendedProperties("ColFunction") = "USEUNITMIN"
                Columns.Add(VALUE17Column)
                VALUE17Column.ExtendedProperties("ColFunction") = "USEUNITMAX"
                Columns.Add(VALUE18Column)
                VALUE18Column.ExtendedProperties("ColFunction") = "CURRENCYID"
                Columns.Add(VALUE19Column)
                VALUE19Column.ExtendedProperties("ColFunction") = "ISATTRIBUTE"
                Columns.Add(VALUE20Column)
                VALUE20Column.ExtendedProperties("ColFunction") = "COLORGRADIENT"
                Columns.Add(VALUE21Column)
                VALUE21Column.ExtendedProperties("ColFunction") = "UNITIDVALUE"
                Columns.Add(VALUE22Column)
                VALUE22Column.ExtendedProperties("ColFunction") = "WITHCOLORSCALE"
                Columns.Add(VALUE23Column)
                VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"

            End Sub

            ''' <summary>
            ''' NewRow calls this on each fresh row. It fills the base's PrimaryKeyColumn with the
            ''' row's own RowIdentifier, so a new row has a key before any caller sets one.
            ''' PKEYColumn is the only column here flagged IsPKey.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                ' Returns the same row it was given, so NewRow can combine construction and
                ' initialization in one expression.
                Return result
            End Function

            ''' <summary>
            ''' Creates the row bound to Me, which the row properties later cast back to
            ''' CHECKIDBUSINESSUNITTable, and runs InitRow before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CHECKIDBUSINESSUNITRow(Me))
            End Function

            ''' <summary>
            ''' Reports the row class that goes with this table, which is the same type NewRow
            ''' constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(CHECKIDBUSINESSUNITRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies the table as EYEDATA in PatConstants.enumTableKind; the value is fixed
            ''' and does not depend on the parent table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.EYEDATA
                End Get
            End Property

            ''' <summary>
            ''' The only column flagged IsPKey. Like every string column in this table, it is given
            ''' Nothing as its second constructor argument.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With
                    {
                       .IsPKey = True
                       }
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the one Integer column, and it is given 0 where the string columns are given
            ''' Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 through VALUE23 are all plain string columns. In this class they differ only
            ''' by the ColFunction tag that AddColumns puts on each.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3", Nothing)
            Public ReadOnly VALUE4Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE4", Nothing)
            Public ReadOnly VALUE5Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE5", Nothing)
            Public ReadOnly VALUE6Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE6", Nothing)
            Public ReadOnly VALUE7Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE7", Nothing)
            Public ReadOnly VALUE8Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE8", Nothing)
            Public ReadOnly VALUE9Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE9", Nothing)
            Public ReadOnly VALUE10Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE10", Nothing)
            Public ReadOnly VALUE11Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE11", Nothing)
            Public ReadOnly VALUE12Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE12", Nothing)
            Public ReadOnly VALUE13Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE13", Nothing)
            Public ReadOnly VALUE14Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE14", Nothing)
            Public ReadOnly VALUE15Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE15", Nothing)
            Public ReadOnly VALUE16Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE16", Nothing)
            Public ReadOnly VALUE17Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE17", Nothing)
            Public ReadOnly VALUE18Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE18", Nothing)
            Public ReadOnly VALUE19Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE19", Nothing)
            Public ReadOnly VALUE20Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE20", Nothing)
            Public ReadOnly VALUE21Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE21", Nothing)
            Public ReadOnly VALUE22Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE22", Nothing)
            Public ReadOnly VALUE23Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE23", Nothing)
            Partial Public Class CHECKIDBUSINESSUNITRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' A row takes the table it belongs to. That table becomes the _container that
                ''' every property below casts back to CHECKIDBUSINESSUNITTable.
                ''' </summary>
                Public Sub New(ByVal table As CHECKIDBUSINESSUNITTable)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' PKEY reads and writes PKEYColumn, the column flagged IsPKey in the table's field
                ''' declarations.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' As in CHECKIDAREARow, the cast throws InvalidCastException if _container
                        ' is not a CHECKIDBUSINESSUNITTable.
                        Return [Get](CType(_container, CHECKIDBUSINESSUNITTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDBUSINESSUNITTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, CHECKIDBUSINESSUNITTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDBUSINESSUNITTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX goes through a ModelColumn(Of Integer), so the getter and setter work with
                ''' Integer values with no conversion in this code.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, CHECKIDBUSINESSUNITTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, CHECKIDBUSINESSUNITTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VB names are case-insensitive, so a setter parameter called value would share
                ''' the property's name VALUE; newValue keeps the two apart.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, CHECKIDBUSINESSUNITTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](CType(_container, CHECKIDBUSINESSUNITTable).VALUEColumn, newValue)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, CHECKIDBUSINESSUNITTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDBUSINESSUNITTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, CHECKIDBUSINESSUNITTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDBUSINESSUNITTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, CHECKIDBUSINESSUNITTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDBUSINESSUNITTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, CHECKIDBUSINESSUNITTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDBUSINESSUNITTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE1 and VALUE2 carry the NULLALLOWED and INSTEADOFNULL tags, but these
                ''' accessors pass values through like any other string column.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return [Get](CType(_container, CHECKIDBUSINESSUNITTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDBUSINESSUNITTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2() As String
                    Get
                        Return [Get](CType(_container, CHECKIDBUSINESSUNITTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDBUSINESSUNITTable).VALUE2Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE3 carries the GALBETO tag and VALUE4 the SQMODE tag. The properties pass
                ''' values through unchanged.
                ''' </summary>
                Public Property VALUE3() As String
                    Get
                        Return [Get](CType(_container, CHECKIDBUSINESSUNITTable).VALUE3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDBUSINESSUNITTable).VALUE3Column, value)
                    End Set
                End Property
                Public Property VALUE4() As String
                    Get
                        Return [Get](CType(_container, CHECKIDBUSINESSUNITTable).VALUE4Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, CHECKIDBUSINESSUNITTable).VALUE4Column, value)
                    End Set
                End Property

            End Class
        End Class

    End Class


End Namespace
