' Typed table classes nested in the P5AKTEView model view, whose rows expose each column as a
' strongly typed property. STATUSTX, STATUSTXID and VGART share one layout of eight columns. Each
' is built the same way: the base constructor receives the table name, the column objects are
' registered, and then InitClass runs. NewRow creates the matching typed row and fills its primary
' key from the row's identifier. Every row property reads and writes through a column object held
' by the owning table, so it only works while the row's container is that table type.
' STATUSSACHRow gains two text properties here, and AKTEEX01ST01Table declares its own column set,
' including a Date column.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports System
Imports StringHlp
Imports ETWLogging

Namespace BaseTypes.PW.AKTE

	Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

		Partial Public Class STATUSSACHTable
			Inherits ObroFen.Data.Specialized.ModelTable

			#Region "SSTable Constructor"

#End Region

			' SSTable specific functions

#Region "SSTable Row added properties"


#End Region


			Partial Public Class STATUSSACHRow
				Inherits ObroFen.Data.ModelRow

				' SSTable specific functions
#Region "Row added properties"

#End Region

#Region "Get/Set VALUEINFOCONDPARAM (TextLine)"

				''' <summary>
				''' The column object lives on the table, not on the row, so the getter and setter
				''' reach it by casting the row's container to STATUSSACHTable. If the row is held
				''' by any other table type, CType throws InvalidCastException instead of returning
				''' Nothing.
				''' </summary>
				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(CType(_container, STATUSSACHTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(CType(_container, STATUSSACHTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set VALUEDB (TextLine)"

				''' <summary>
				''' Uses the same container lookup as VALUEINFOCONDPARAM. Both properties depend on
				''' STATUSSACHTable exposing the matching column fields.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return Me.Get(CType(_container, STATUSSACHTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(CType(_container, STATUSSACHTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region

			End Class
			' End Row Class

		End Class
		' End Ref Table Class

		Partial Public Class STATUSTXTable
			Inherits ObroFen.Data.Specialized.ModelTable

			#Region "SSTable Constructor"
			''' <summary>
			''' The parameterless form gives the table only its name and no parent. Clone uses it,
			''' so a clone gets the full column set without being tied to a P5AKTETable.
			''' </summary>
			Protected Sub New()
                ' no object variable allowed to define !!!!!!!
                MyBase.New("STATUSTX")
                ' Spezialcode
                ' no object variable allowed to define !!!!!!!
                ' Spalten der Tabelle/View
                AddColumns()
                ' InitClass comes after AddColumns, so it runs with all eight columns already
                ' registered.
                InitClass()
            End Sub

			''' <summary>
			''' MyBase.New has to be the first statement, so nothing can be computed into a local
			''' before it. Instance field initializers run right after the base call returns, so
			''' every column field already holds its object when AddColumns reads it.
			''' </summary>
			Public Sub New(ByVal parentTable As P5AKTETable)

                ' no object variable allowed to define !!!!!!!
                MyBase.New("STATUSTX", parentTable)
                ' Spezialcode
                ' no object variable allowed to define !!!!!!!
                ' Spalten der Tabelle/View
                AddColumns()
                InitClass()
            End Sub

			''' <summary>
			''' The copy gets its columns from its own constructor; only Expressions and
			''' ExtendedProperties are carried over. This method copies no rows and no parent link.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim newTable As New STATUSTXTable
				Expressions.CopyTo(newTable.Expressions)
				ExtendedProperties.CopyTo(newTable.ExtendedProperties)
				Return newTable
			End Function

			''' <summary>
			''' Columns are registered in this order, and each field is added once, so each column
			''' appears once in Columns. A new column needs both a field and a line here, or its row
			''' property will refer to a column the table never registered.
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
            ''' Stamps the row's primary-key column, which is PKEYColumn since it is the only column
            ''' here flagged IsPKey, with the row's own RowIdentifier. A fresh row therefore never
            ''' starts with an empty key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' This is the only path shown that runs InitRow. A row made directly with New
            ''' STATUSTXRow(table) skips it and gets no key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New STATUSTXRow(Me))
            End Function

            ''' <summary>
            ''' Reports the concrete row class, so code working through the base type can recognise
            ''' rows of this table.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(STATUSTXRow)
                End Get
            End Property
			''' <summary>
			''' The table is marked as a view rather than a plain table. The other view tables in
			''' this file return the same kind.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get 
					Return enumTableKind.View
				End Get
			End Property
			#End Region

#Region "Add KEY-Property PKEY"
			''' <summary>
			''' IsPKey marks this as the column InitRow fills. REFPKEY and IDX carry no such flag,
			''' even though their regions are labelled KEY.
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
#End Region

#Region "Add KEY-Property REFPKEY"
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
#End Region

#Region "Add KEY-Property IDX"
			''' <summary>
			''' IDX is the only non-string column in this layout, so IDX is read back as an Integer
			''' rather than as text.
			''' </summary>
			Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
#End Region

#Region "Add KEY-Property VALUE"
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
#End Region

#Region "Add KEY-Property VALUEFIC"
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
#End Region

#Region "Add KEY-Property VALUEQMODE"
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
#End Region

#Region "Add KEY-Property VALUEINFOCONDPARAM"
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
#End Region

#Region "Add KEY-Property VALUEDB"
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
#End Region


			Public Partial Class STATUSTXRow
				Inherits ObroFen.Data.ModelRow

#Region "Row Constructor"
				''' <summary>
				''' Binds the row to its table. The property accessors below rely on that table
				''' being a STATUSTXTable.
				''' </summary>
				Public Sub New(table As STATUSTXTable)
					MyBase.New(table)
				End Sub
				#End Region

#Region "Get/Set PKEY (Key)"

				''' <summary>
				''' Setting PKEY replaces the identifier InitRow wrote, so a caller can give a row
				''' an explicit key after NewRow.
				''' </summary>
				Public Property PKEY As String
					Get 		
						Return Me.Get(CType(_container, STATUSTXTable).PKEYColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, STATUSTXTable).PKEYColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set REFPKEY (Key)"

				Public Property REFPKEY As String
					Get 		
						Return Me.Get(CType(_container, STATUSTXTable).REFPKEYColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, STATUSTXTable).REFPKEYColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set IDX (Key)"

				''' <summary>
				''' The value passes through the Integer-typed column, so callers get a number and
				''' never parse text.
				''' </summary>
				Public Property IDX As Integer
					Get 		
						Return Me.Get(CType(_container, STATUSTXTable).IDXColumn)
					End Get
					Set(value As Integer)		
						Me.Set(CType(_container, STATUSTXTable).IDXColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set VALUE (TextLine)"

				Public Property VALUE As String
					Get 		
						Return Me.Get(CType(_container, STATUSTXTable).VALUEColumn)
					End Get
					Set(newValue As String)		
						Me.Set(CType(_container, STATUSTXTable).VALUEColumn, newValue)
					End Set
				End Property
#End Region
#Region "Get/Set VALUEFIC (Enum)"

				''' <summary>
				''' The region calls this an Enum, but the column and property are both String, so
				''' any text is accepted and no enum conversion happens here.
				''' </summary>
				Public Property VALUEFIC As String
					Get 		
						Return Me.Get(CType(_container, STATUSTXTable).VALUEFICColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, STATUSTXTable).VALUEFICColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set VALUEQMODE (Enum)"

				Public Property VALUEQMODE As String
					Get 		
						Return Me.Get(CType(_container, STATUSTXTable).VALUEQMODEColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, STATUSTXTable).VALUEQMODEColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set VALUEINFOCONDPARAM (TextLine)"

				Public Property VALUEINFOCONDPARAM As String
					Get 		
						Return Me.Get(CType(_container, STATUSTXTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, STATUSTXTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set VALUEDB (TextLine)"

				Public Property VALUEDB As String
					Get 		
						Return Me.Get(CType(_container, STATUSTXTable).VALUEDBColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, STATUSTXTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region

			End Class
			' End Row Class

		End Class
		' End Ref Table Class

		Partial Public Class STATUSTXIDTable
			Inherits ObroFen.Data.Specialized.ModelTable

			#Region "SSTable Constructor"
			''' <summary>
			''' STATUSTXID repeats the STATUSTX layout column for column. Only the table name passed
			''' to the base and the row class differ.
			''' </summary>
			Protected Sub New()
                ' no object variable allowed to define !!!!!!!
                MyBase.New("STATUSTXID")
                ' Spezialcode
                ' no object variable allowed to define !!!!!!!
                ' Spalten der Tabelle/View
                AddColumns()
                InitClass()
            End Sub

			''' <summary>
			''' Follows the same order as the STATUSTX constructor: base call with "STATUSTXID" and
			''' the parent, then the column registration, then InitClass.
			''' </summary>
			Public Sub New(ByVal parentTable As P5AKTETable)

                ' no object variable allowed to define !!!!!!!
                MyBase.New("STATUSTXID", parentTable)
                ' Spezialcode
                ' no object variable allowed to define !!!!!!!
                ' Spalten der Tabelle/View
                AddColumns()
                InitClass()
            End Sub

			''' <summary>
			''' A clone carries Expressions and ExtendedProperties but has no parent and no rows
			''' from this table.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim newTable As New STATUSTXIDTable
				Expressions.CopyTo(newTable.Expressions)
				ExtendedProperties.CopyTo(newTable.ExtendedProperties)
				Return newTable
			End Function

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
            ''' As in STATUSTX, each row created through NewRow starts with its primary key equal to
            ''' its RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a STATUSTXIDRow bound to this table. The row accessors below cast to
            ''' STATUSTXIDTable, so a row bound to a STATUSTXTable would fail here even though the
            ''' columns look the same.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New STATUSTXIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(STATUSTXIDRow)
                End Get
            End Property
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get 
					Return enumTableKind.View
				End Get
			End Property
			#End Region

#Region "Add KEY-Property PKEY"
			''' <summary>
			''' The column objects are per table instance. Rows of two STATUSTXID tables therefore
			''' use different column objects with the same names.
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
#End Region

#Region "Add KEY-Property REFPKEY"
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
#End Region

#Region "Add KEY-Property IDX"
			Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
#End Region

#Region "Add KEY-Property VALUE"
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
#End Region

#Region "Add KEY-Property VALUEFIC"
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
#End Region

#Region "Add KEY-Property VALUEQMODE"
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
#End Region

#Region "Add KEY-Property VALUEINFOCONDPARAM"
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
#End Region

#Region "Add KEY-Property VALUEDB"
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
#End Region


			Public Partial Class STATUSTXIDRow
				Inherits ObroFen.Data.ModelRow

#Region "Row Constructor"
				''' <summary>
				''' The container passed here is what each accessor below casts to STATUSTXIDTable.
				''' </summary>
				Public Sub New(table As STATUSTXIDTable)
					MyBase.New(table)
				End Sub
				#End Region

#Region "Get/Set PKEY (Key)"

				''' <summary>
				''' Writing PKEY overrides the key that InitRow set from the row identifier.
				''' </summary>
				Public Property PKEY As String
					Get 		
						Return Me.Get(CType(_container, STATUSTXIDTable).PKEYColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, STATUSTXIDTable).PKEYColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set REFPKEY (Key)"

				Public Property REFPKEY As String
					Get 		
						Return Me.Get(CType(_container, STATUSTXIDTable).REFPKEYColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, STATUSTXIDTable).REFPKEYColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set IDX (Key)"

				''' <summary>
				''' The getter returns the Integer stored through IDXColumn.
				''' </summary>
				Public Property IDX As Integer
					Get 		
						Return Me.Get(CType(_container, STATUSTXIDTable).IDXColumn)
					End Get
					Set(value As Integer)		
						Me.Set(CType(_container, STATUSTXIDTable).IDXColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set VALUE (TextLine)"

				Public Property VALUE As String
					Get 		
						Return Me.Get(CType(_container, STATUSTXIDTable).VALUEColumn)
					End Get
					Set(newValue As String)		
						Me.Set(CType(_container, STATUSTXIDTable).VALUEColumn, newValue)
					End Set
				End Property
#End Region
#Region "Get/Set VALUEFIC (Enum)"

				Public Property VALUEFIC As String
					Get 		
						Return Me.Get(CType(_container, STATUSTXIDTable).VALUEFICColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, STATUSTXIDTable).VALUEFICColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set VALUEQMODE (Enum)"

				Public Property VALUEQMODE As String
					Get 		
						Return Me.Get(CType(_container, STATUSTXIDTable).VALUEQMODEColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, STATUSTXIDTable).VALUEQMODEColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set VALUEINFOCONDPARAM (TextLine)"

				Public Property VALUEINFOCONDPARAM As String
					Get 		
						Return Me.Get(CType(_container, STATUSTXIDTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, STATUSTXIDTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set VALUEDB (TextLine)"

				Public Property VALUEDB As String
					Get 		
						Return Me.Get(CType(_container, STATUSTXIDTable).VALUEDBColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, STATUSTXIDTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region

			End Class
			' End Row Class

		End Class
		' End Ref Table Class

		Partial Public Class VGARTTable
			Inherits ObroFen.Data.Specialized.ModelTable

			#Region "SSTable Constructor"
			''' <summary>
			''' Third table with the shared eight-column layout, named "VGART"; it differs from the
			''' other two only in name and row class. The parameterless form exists for Clone.
			''' </summary>
			Protected Sub New()
                ' no object variable allowed to define !!!!!!!
                MyBase.New("VGART")
                ' Spezialcode
                ' no object variable allowed to define !!!!!!!
                ' Spalten der Tabelle/View
                AddColumns()
                InitClass()
            End Sub

			''' <summary>
			''' Attaches the VGART view to a P5AKTETable parent, then registers columns and calls
			''' InitClass in the same order as its siblings.
			''' </summary>
			Public Sub New(ByVal parentTable As P5AKTETable)

                ' no object variable allowed to define !!!!!!!
                MyBase.New("VGART", parentTable)
                ' Spezialcode
                ' no object variable allowed to define !!!!!!!
                ' Spalten der Tabelle/View
                AddColumns()
                InitClass()
            End Sub

			''' <summary>
			''' The copy comes from the parameterless constructor, so it has columns but no parent.
			''' Only Expressions and ExtendedProperties are transferred.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim newTable As New VGARTTable
				Expressions.CopyTo(newTable.Expressions)
				ExtendedProperties.CopyTo(newTable.ExtendedProperties)
				Return newTable
			End Function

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
            ''' Writes the row identifier into the primary-key column before the row is handed back
            ''' to the caller.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Keeps key stamping central: every VGARTRow made here passes through InitRow first.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VGARTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(VGARTRow)
                End Get
            End Property
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get 
					Return enumTableKind.View
				End Get
			End Property
			#End Region

#Region "Add KEY-Property PKEY"
			''' <summary>
			''' The only column here marked IsPKey, and so the one InitRow fills.
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
#End Region

#Region "Add KEY-Property REFPKEY"
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
#End Region

#Region "Add KEY-Property IDX"
			Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
#End Region

#Region "Add KEY-Property VALUE"
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
#End Region

#Region "Add KEY-Property VALUEFIC"
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
#End Region

#Region "Add KEY-Property VALUEQMODE"
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
#End Region

#Region "Add KEY-Property VALUEINFOCONDPARAM"
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
#End Region

#Region "Add KEY-Property VALUEDB"
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
#End Region


			Public Partial Class VGARTRow
				Inherits ObroFen.Data.ModelRow

#Region "Row Constructor"
				''' <summary>
				''' A VGARTRow must live in a VGARTTable, because every accessor casts its container
				''' to that type.
				''' </summary>
				Public Sub New(table As VGARTTable)
					MyBase.New(table)
				End Sub
				#End Region

#Region "Get/Set PKEY (Key)"

				Public Property PKEY As String
					Get 		
						Return Me.Get(CType(_container, VGARTTable).PKEYColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, VGARTTable).PKEYColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set REFPKEY (Key)"

				Public Property REFPKEY As String
					Get 		
						Return Me.Get(CType(_container, VGARTTable).REFPKEYColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, VGARTTable).REFPKEYColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set IDX (Key)"

				''' <summary>
				''' Uses the Integer-typed IDXColumn, so values are typed numbers, not strings.
				''' </summary>
				Public Property IDX As Integer
					Get 		
						Return Me.Get(CType(_container, VGARTTable).IDXColumn)
					End Get
					Set(value As Integer)		
						Me.Set(CType(_container, VGARTTable).IDXColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set VALUE (TextLine)"

				Public Property VALUE As String
					Get 		
						Return Me.Get(CType(_container, VGARTTable).VALUEColumn)
					End Get
					Set(newValue As String)		
						Me.Set(CType(_container, VGARTTable).VALUEColumn, newValue)
					End Set
				End Property
#End Region
#Region "Get/Set VALUEFIC (Enum)"

				Public Property VALUEFIC As String
					Get 		
						Return Me.Get(CType(_container, VGARTTable).VALUEFICColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, VGARTTable).VALUEFICColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set VALUEQMODE (Enum)"

				Public Property VALUEQMODE As String
					Get 		
						Return Me.Get(CType(_container, VGARTTable).VALUEQMODEColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, VGARTTable).VALUEQMODEColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set VALUEINFOCONDPARAM (TextLine)"

				Public Property VALUEINFOCONDPARAM As String
					Get 		
						Return Me.Get(CType(_container, VGARTTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, VGARTTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
#End Region
#Region "Get/Set VALUEDB (TextLine)"

				''' <summary>
				''' Like every accessor in this class, this resolves the column through the
				''' container cast, so it fails with InvalidCastException if the row sits in a
				''' different table type.
				''' </summary>
				Public Property VALUEDB As String
					Get 		
						Return Me.Get(CType(_container, VGARTTable).VALUEDBColumn)
					End Get
					Set(value As String)		
						Me.Set(CType(_container, VGARTTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region

			End Class
			' End Row Class

		End Class
		' End Ref Table Class


        Partial Public Class AKTEEX01ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "SSTable Constructor"

            ''' <summary>
            ''' Only a protected parameterless constructor appears here. It names the table without
            ''' a parent, then registers columns and calls InitClass in the same order as the tables
            ''' above.
            ''' </summary>
            Protected Sub New()
                ' no object variable allowed to define !!!!!!!
                MyBase.New("AKTEEX01ST01")
                ' Spezialcode
                ' no object variable allowed to define !!!!!!!
                ' Spalten der Tabelle/View
                AddColumns()
                ' InitClass runs last, once the columns have been added.
                InitClass()
            End Sub

#End Region


#Region "Add KEY-Property PKEY"
            ''' <summary>
            ''' PKEY is flagged IsPKey, as in the other tables of this view.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
#End Region

#Region "Add KEY-Property USERDATZUIDBER"
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
#End Region

#Region "Add KEY-Property USERDATAENIDBER"
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
#End Region

#Region "Add KEY-Property REFPKEY"
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
#End Region

#Region "Add KEY-Property REFPKEYMAIN"
            ''' <summary>
            ''' Declared next to REFPKEY as a separate string column; the two hold independent
            ''' values.
            ''' </summary>
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
#End Region

#Region "Add KEY-Property IDX"
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
#End Region

#Region "Add KEY-Property DATUM"
            ''' <summary>
            ''' DATUM is the only Date column in this file, so its values stay typed as dates rather
            ''' than text.
            ''' </summary>
            Public ReadOnly DATUMColumn As New ModelColumn(Of Date)("DATUM")
#End Region

#Region "Add KEY-Property NOTIZ"
            ''' <summary>
            ''' The last column declared for this table. As elsewhere, the field is created when the
            ''' instance is built, right after the base constructor returns.
            ''' </summary>
            Public ReadOnly NOTIZColumn As New ModelColumn(Of String)("NOTIZ")
#End Region

        End Class
        ' End Table Class

#Region "Table and Row of Base/View"


#End Region

    End Class
	' End View class

End Namespace
