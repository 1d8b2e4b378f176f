' Declares typed in-memory tables nested inside RGKOView, each built on the ObroFen ModelTable
' base with a fixed set of ModelColumn fields. Every table shares the same core columns: a string
' PKEY key, a string REFPKEY, an integer IDX and several string VALUE columns, with some tables
' adding VALUE1 or VALUE2 columns. A table built with its parent RGKOTable registers its columns,
' then runs InitClass. New rows come from NewRow, which builds the matching typed row and fills
' its key from the row's RowIdentifier. The typed row classes read and write cells through the
' owning table's column fields, so a row only works while its container is its own table type.
Imports PatConstants
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Generic


Namespace BaseTypes.P6.RGKO
	Partial Public Class RGKOView
		Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class EMPFLANDSLTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The only column flagged IsPKey in this table; string columns default to Nothing and
            ''' every column here is given an empty filter array, so no ModelColumnFilter applies to
            ''' any of them.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' IDX is the one non-string core column and defaults to 0 rather than Nothing, so an
            ''' unset index reads as 0 and not as a missing value.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' The base receives the table name "EMPFLANDSL" and the parent RGKOTable first;
            ''' AddColumns must run before InitClass so that InitClass sees a table whose columns
            ''' are already registered.
            ''' </summary>
            Public Sub New(ByVal parentTable As RGKOTable)
                MyBase.New("EMPFLANDSL", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone builds a fresh instance through the parameterless constructor and lets the
            ''' base InitClone copy state into it, so the clone gets its own column set from that
            ''' constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New EMPFLANDSLTable())
            End Function

            ''' <summary>
            ''' Registers every column field declared above with the base Columns collection; a
            ''' field declared above but left out of this method would not be registered as a column
            ''' of the table.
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
                ' The "ColFunction" extended property is attached right after the column is added
                ' and before InitClass runs; the tag values are plain strings read elsewhere, and
                ' VALUE1 and VALUE2 carry different tags.
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
            End Sub

            ''' <summary>
            ''' Writes the row's RowIdentifier into the base's PrimaryKeyColumn, so a row that
            ''' passes through here starts with a filled key instead of a Nothing PKEY; the same row
            ''' object is returned.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Each new row is the typed EMPFLANDSLRow bound to this table and goes through
            ''' InitRow, so callers never receive a row whose key is still unset.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New EMPFLANDSLRow(Me))
            End Function

            ''' <summary>
            ''' Reports the same row class that NewRow creates, so code that checks RowType and code
            ''' that calls NewRow agree on one type.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(EMPFLANDSLRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks the table as enumTableKind.Compounded; the shown tables in this file all
            ''' return this same kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Compounded
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties give named access to the cells of an EMPFLANDSLTable row.
            ''' </summary>
            Public Class EMPFLANDSLRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As EMPFLANDSLTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each property casts _container to EMPFLANDSLTable to reach the column field;
                ''' CType throws an InvalidCastException if the container is any other table type.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, EMPFLANDSLTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, EMPFLANDSLTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, EMPFLANDSLTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, EMPFLANDSLTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The generic Set(Of Integer) must match the column's declared Integer type, so
                ''' IDX stays an Integer end to end.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, EMPFLANDSLTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, EMPFLANDSLTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, EMPFLANDSLTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, EMPFLANDSLTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, EMPFLANDSLTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, EMPFLANDSLTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, EMPFLANDSLTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, EMPFLANDSLTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, EMPFLANDSLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, EMPFLANDSLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, EMPFLANDSLTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, EMPFLANDSLTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' In this table VALUE1 is a string column, unlike MWSTSLTable where VALUE1 is a
                ''' Double.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](CType(_container, EMPFLANDSLTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, EMPFLANDSLTable).VALUE1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE2 exists only in this table among the ones shown here.
                ''' </summary>
                Public Property VALUE2 As String
                    Get
                        Return [Get](CType(_container, EMPFLANDSLTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, EMPFLANDSLTable).VALUE2Column, value)
                    End Set
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Same core columns and row handling as EMPFLANDSLTable, plus one numeric VALUE1 column.
        ''' </summary>
        Public Class MWSTSLTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' VALUE1 here is a Double defaulting to 0.0, so an unset value reads as zero rather
            ''' than as Nothing.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of Double)("VALUE1", 0.0, New ModelColumnFilter() {})

            ''' <summary>
            ''' The protected parameterless constructor passes only the name "MWSTSL" and no parent
            ''' table; Clone relies on it to create the empty copy.
            ''' </summary>
            Protected Sub New()
                MyBase.New("MWSTSL")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The parented constructor follows the same order as the protected one, adding columns
            ''' before InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As RGKOTable)
                MyBase.New("MWSTSL", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The new table comes from the protected constructor, so it starts without a parent
            ''' table before InitClone fills it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New MWSTSLTable())
            End Function

            ''' <summary>
            ''' Same registration as the other tables, with VALUE1 added last and then tagged.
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
                ' Only VALUE1 carries a "ColFunction" tag in this table; its string differs from
                ' the tags used in EMPFLANDSLTable.
                VALUE1Column.ExtendedProperties("ColFunction") = "DESC"
            End Sub

            ''' <summary>
            ''' Sets the key from RowIdentifier exactly as the other tables do, so key handling is
            ''' the same across them.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Rows are created typed and keyed in one step through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MWSTSLRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(MWSTSLRow)
                End Get
            End Property

            ''' <summary>
            ''' Compounded, matching the other tables in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Compounded
                End Get
            End Property

            ''' <summary>
            ''' Typed row for MWSTSLTable; its accessors cast _container to MWSTSLTable and fail if
            ''' the row sits in another table type.
            ''' </summary>
            Public Class MWSTSLRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As MWSTSLTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, MWSTSLTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MWSTSLTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, MWSTSLTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MWSTSLTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, MWSTSLTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, MWSTSLTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, MWSTSLTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MWSTSLTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, MWSTSLTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MWSTSLTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, MWSTSLTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MWSTSLTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, MWSTSLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MWSTSLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, MWSTSLTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MWSTSLTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and written as Double through Set(Of Double), matching the column's type; a
                ''' string-based VALUE1 from EMPFLANDSLTable would not fit here.
                ''' </summary>
                Public Property VALUE1 As Double
                    Get
                        Return [Get](CType(_container, MWSTSLTable).VALUE1Column)
                    End Get
                    Set(ByVal value As Double)
                        [Set](Of Double)(CType(_container, MWSTSLTable).VALUE1Column, value)
                    End Set
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Holds only the shared core columns, with no VALUE1 or VALUE2 and no "ColFunction" tags.
        ''' </summary>
        Public Class RGTYPTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Primary key column again; InitRow fills it from RowIdentifier when NewRow creates a
            ''' row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Parentless constructor used by Clone; it still registers columns before InitClass,
            ''' as the parented one does.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RGTYP")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Passes the name "RGTYP" and the parent RGKOTable to the base before adding columns.
            ''' </summary>
            Public Sub New(ByVal parentTable As RGKOTable)
                MyBase.New("RGTYP", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the protected constructor and is filled by InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New RGTYPTable())
            End Function

            ''' <summary>
            ''' Registers the eight core columns only; nothing is attached to ExtendedProperties
            ''' here.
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
            ''' Same key initialisation as the other tables: the base primary key column receives
            ''' the row's RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a keyed RGTYPRow bound to this table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RGTYPRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(RGTYPRow)
                End Get
            End Property

            ''' <summary>
            ''' Compounded, like the other tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Compounded
                End Get
            End Property

            ''' <summary>
            ''' Typed row for RGTYPTable; each accessor casts _container to RGTYPTable to reach its
            ''' column field.
            ''' </summary>
            Public Class RGTYPRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As RGTYPTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, RGTYPTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGTYPTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, RGTYPTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGTYPTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX goes through the Integer overloads so its type matches the Integer column.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, RGTYPTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, RGTYPTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, RGTYPTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGTYPTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, RGTYPTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGTYPTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, RGTYPTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGTYPTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, RGTYPTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGTYPTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, RGTYPTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGTYPTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


		Partial Public Class SPRSLTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' SPRSLTable declares the same eight core columns as RGTYPTable, with PKEY as the
			''' IsPKey column.
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
			Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

			''' <summary>
			''' Parentless constructor with the name "SPRSL"; it calls AddColumns and InitClass in
			''' the same order as the other tables.
			''' </summary>
			Protected Sub New()
				MyBase.New("SPRSL")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Passes "SPRSL" and the parent RGKOTable to the base, then adds columns before
			''' InitClass.
			''' </summary>
			Public Sub New(ByVal parentTable As RGKOTable)
				MyBase.New("SPRSL", parentTable)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Clone builds its copy from the protected constructor, so the copy has no parent
			''' table until InitClone fills it.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return Me.InitClone(New SPRSLTable())
			End Function

		End Class

	End Class
End Namespace
