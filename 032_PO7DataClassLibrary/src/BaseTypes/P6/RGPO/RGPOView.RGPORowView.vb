' Defines a child table type, RGKO__IDTable, nested in the partial RGPOView class, and adds typed
' column accessors to the partial RGPORowView class. The table builds eight typed columns in its
' constructor and registers them in a fixed order. It then creates rows whose primary-key cell is
' filled from the row's own identifier. RGKO__IDRow and RGPORowView hold no values of their own.
' Each property casts the row's _container to the concrete owner type and passes that owner's
' column object to the generic Get or Set helpers. The column fields must therefore be assigned
' before AddColumns runs, and rows must be created by a container of the matching type.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ColumnInfosDump
Imports System.ComponentModel
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.DataTypes
Imports PO7DataClassLibrary.BaseTypes.P6.RGPO
Imports PO7DataClassLibrary.BaseTypes.GENINFO

Namespace BaseTypes.P6.RGPO

		Partial Public Class RGPOView
			Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' Table registered under the name "RGKO__ID" and reported as a Sub table. Its public
		''' constructor ties it to an RGKO__RGKOST01Table parent, while the protected one builds a
		''' parentless instance for Clone.
		''' </summary>
		Public Class RGKO__IDTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' PKEYColumn is the only column here created with IsPKey = True. Every column field is
			''' ReadOnly, so it is assigned only in a constructor. Rows reach these same instances
			''' through their container to read and write cells.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			''' <summary>
			''' IDXColumn is the table's only Integer column; the other seven are String columns.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

			''' <summary>
			''' Parameterless constructor is Protected, so outside code goes through the
			''' parent-taking constructor; inside the class it serves Clone.
			''' </summary>
			Protected Sub New()
				MyBase.New("RGKO__ID")

				' The columns are created before AddColumns because AddColumns reads these fields;
				' moving this block below AddColumns would pass Nothing to Columns.Add.
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True} 
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY") 
				IDXColumn = New ModelColumn(Of Integer)("IDX") 
				VALUEColumn = New ModelColumn(Of String)("VALUE") 
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC") 
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE") 
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM") 
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB") 

				' AddColumns runs before InitClass, so the Columns collection already holds all
				' eight columns by the time InitClass is called.
				AddColumns()
				InitClass()


			End Sub

			''' <summary>
			''' Constructor used when the table is built under its parent. It passes the same
			''' "RGKO__ID" name plus the parent to the base constructor.
			''' </summary>
			Public Sub New(parentTable As RGKO__RGKOST01Table)
				MyBase.New("RGKO__ID", parentTable)

				' This block repeats the column setup of the protected constructor, so any column
				' added, removed or renamed must be changed in both constructors to keep clones
				' and parented tables alike.
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True} 
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY") 
				IDXColumn = New ModelColumn(Of Integer)("IDX") 
				VALUEColumn = New ModelColumn(Of String)("VALUE") 
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC") 
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE") 
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM") 
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB") 

				AddColumns()
				InitClass()


			End Sub

			''' <summary>
			''' Clone builds a fresh instance through the protected constructor, so the copy has its
			''' own column objects, and hands it to InitClone to finish. The result is typed as the
			''' base ObroFen.Data.ModelTable.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New RGKO__IDTable())
			End Function

			''' <summary>
			''' Columns are added in declaration order: PKEY, REFPKEY, IDX, VALUE, VALUEFIC,
			''' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. Code that reads columns by position depends
			''' on this order. Adding the same column object twice would repeat a field assignment
			''' made once in each constructor.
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
			''' Each new row gets its primary-key cell set to its RowIdentifier before it is
			''' returned, so no row leaves NewRow with that cell unset. The same row object comes
			''' back, which lets NewRow return the result of this call directly.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates the row bound to this table, then runs InitRow on it, so every row from this
			''' method already carries its key. Building an RGKO__IDRow directly skips that step.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New RGKO__IDRow(Me))
			End Function

			''' <summary>
			''' Must name the same type that NewRow instantiates; RGKO__IDRow is used for both.
			''' </summary>
			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(RGKO__IDRow)
				End Get
			End Property


			''' <summary>
			''' Reports this table as a Sub table, consistent with the parent table passed to the
			''' public constructor.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return enumTableKind.Sub
				End Get
			End Property

			''' <summary>
			''' Row type of RGKO__IDTable. Each property works through the owning table's column
			''' object, and the row holds no field of its own.
			''' </summary>
			Public Class RGKO__IDRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' The table passed here becomes the container that every property casts back to
				''' RGKO__IDTable. A row created against any other container type makes each
				''' accessor throw an InvalidCastException from DirectCast.
				''' </summary>
				Public Sub New(table As RGKO__IDTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' Reads and writes the cell of the column marked IsPKey. InitRow has already
				''' filled it with the RowIdentifier, so setting it replaces that generated key.
				''' </summary>
				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, RGKO__IDTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, RGKO__IDTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' String accessor for the REFPKEY column, resolved through the container on each
				''' call like every property in this class.
				''' </summary>
				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, RGKO__IDTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, RGKO__IDTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Integer accessor. Get and Set are called with Of Integer, matching the
				''' ModelColumn(Of Integer) declared for IDX.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(_container, RGKO__IDTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(DirectCast(_container, RGKO__IDTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' The VALUE and VALUEFIC to VALUEDB accessors follow the same pattern: cast the
				''' container, pick the column field, and call the generic helper with String.
				''' </summary>
				Public Property VALUE As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, RGKO__IDTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, RGKO__IDTable).VALUEColumn, value)
					End Set
				End Property

				''' <summary>
				''' Accessor for the VALUEFIC column, the fifth one registered by AddColumns.
				''' </summary>
				Public Property VALUEFIC As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, RGKO__IDTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, RGKO__IDTable).VALUEFICColumn, value)
					End Set
				End Property

				''' <summary>
				''' Accessor for the VALUEQMODE column, registered between VALUEFIC and
				''' VALUEINFOCONDPARAM.
				''' </summary>
				Public Property VALUEQMODE As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, RGKO__IDTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, RGKO__IDTable).VALUEQMODEColumn, value)
					End Set
				End Property

				''' <summary>
				''' Accessor for the VALUEINFOCONDPARAM column.
				''' </summary>
				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, RGKO__IDTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, RGKO__IDTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' Accessor for the VALUEDB column, the last one in the table's column order.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, RGKO__IDTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, RGKO__IDTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class

		End Class


		Partial Public Class RGPORowView
			Inherits ObroFen.Data.ModelRowView

		''' <summary>
		''' The RGPORowView accessors cast _container to RGPOView and use that view's column field
		''' of the same name plus "Column". Each DisplayName drops the RGPO_ prefix, so here the
		''' label is "ANZZEI" while the property is RGPO_ANZZEI. This is the only Double accessor in
		''' the class.
		''' </summary>
		<DisplayName("ANZZEI")>
		Public Property RGPO_ANZZEI As Double
		    Get
		        Return Me.Get(Of Double)(DirectCast(Me._container, RGPOView).RGPO_ANZZEIColumn)
		    End Get
		    Set
		        Me.Set(Of Double)(DirectCast(Me._container, RGPOView).RGPO_ANZZEIColumn, value)
		    End Set
		End Property

		''' <summary>
		''' Date accessor. The generic type on Get and Set must match the view column's type, or
		''' reads and writes go through a mismatched typed call.
		''' </summary>
		<DisplayName("AUSGDATUM")>
		Public Property RGPO_AUSGDATUM As Date
		    Get
		        Return Me.Get(Of Date)(DirectCast(Me._container, RGPOView).RGPO_AUSGDATUMColumn)
		    End Get
		    Set
		        Me.Set(Of Date)(DirectCast(Me._container, RGPOView).RGPO_AUSGDATUMColumn, value)
		    End Set
		End Property

		<DisplayName("COSTINDEX")>
		Public Property RGPO_COSTINDEX As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGPO_COSTINDEXColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGPO_COSTINDEXColumn, value)
		    End Set
		End Property

		''' <summary>
		''' The DisplayName keeps the umlaut of the column name, so code that looks up a property by
		''' display label must match "DATUMÄN1" exactly.
		''' </summary>
		<DisplayName("DATUMÄN1")>
		Public Property RGPO_DATUMÄN1 As Date
		    Get
		        Return Me.Get(Of Date)(DirectCast(Me._container, RGPOView).RGPO_DATUMÄN1Column)
		    End Get
		    Set
		        Me.Set(Of Date)(DirectCast(Me._container, RGPOView).RGPO_DATUMÄN1Column, value)
		    End Set
		End Property

		<DisplayName("DATUMÄN2")>
		Public Property RGPO_DATUMÄN2 As Date
		    Get
		        Return Me.Get(Of Date)(DirectCast(Me._container, RGPOView).RGPO_DATUMÄN2Column)
		    End Get
		    Set
		        Me.Set(Of Date)(DirectCast(Me._container, RGPOView).RGPO_DATUMÄN2Column, value)
		    End Set
		End Property

		<DisplayName("DATUMÄN3")>
		Public Property RGPO_DATUMÄN3 As Date
		    Get
		        Return Me.Get(Of Date)(DirectCast(Me._container, RGPOView).RGPO_DATUMÄN3Column)
		    End Get
		    Set
		        Me.Set(Of Date)(DirectCast(Me._container, RGPOView).RGPO_DATUMÄN3Column, value)
		    End Set
		End Property

		<DisplayName("DATUMZU")>
		Public Property RGPO_DATUMZU As Date
		    Get
		        Return Me.Get(Of Date)(DirectCast(Me._container, RGPOView).RGPO_DATUMZUColumn)
		    End Get
		    Set
		        Me.Set(Of Date)(DirectCast(Me._container, RGPOView).RGPO_DATUMZUColumn, value)
		    End Set
		End Property

		<DisplayName("GEBOBEZ")>
		Public Property RGPO_GEBOBEZ As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGPO_GEBOBEZColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGPO_GEBOBEZColumn, value)
		    End Set
		End Property

		''' <summary>
		''' Integer accessor. In this class RGPO_GUTGESCHRIEBEN, RGPO_OPERSTELLEN, RGPO_OPERSTELLT,
		''' RGPO_STORNIERT and RGPO_STORNO use Integer.
		''' </summary>
		<DisplayName("GUTGESCHRIEBEN")>
		Public Property RGPO_GUTGESCHRIEBEN As Integer
		    Get
		        Return Me.Get(Of Integer)(DirectCast(Me._container, RGPOView).RGPO_GUTGESCHRIEBENColumn)
		    End Get
		    Set
		        Me.Set(Of Integer)(DirectCast(Me._container, RGPOView).RGPO_GUTGESCHRIEBENColumn, value)
		    End Set
		End Property

		<DisplayName("LKOSKY")>
		Public Property RGPO_LKOSKY As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGPO_LKOSKYColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGPO_LKOSKYColumn, value)
		    End Set
		End Property

		''' <summary>
		''' Decimal accessor. The amount columns MWSTBETRAG, NETTOSTFREI and NETTOSTPFL, their OP
		''' counterparts, and POSBETRAG and OPPOSBETRAG all go through Get(Of Decimal) here.
		''' </summary>
		<DisplayName("MWSTBETRAG")>
		Public Property RGPO_MWSTBETRAG As Decimal
		    Get
		        Return Me.Get(Of Decimal)(DirectCast(Me._container, RGPOView).RGPO_MWSTBETRAGColumn)
		    End Get
		    Set
		        Me.Set(Of Decimal)(DirectCast(Me._container, RGPOView).RGPO_MWSTBETRAGColumn, value)
		    End Set
		End Property

		<DisplayName("NETTOSTFREI")>
		Public Property RGPO_NETTOSTFREI As Decimal
		    Get
		        Return Me.Get(Of Decimal)(DirectCast(Me._container, RGPOView).RGPO_NETTOSTFREIColumn)
		    End Get
		    Set
		        Me.Set(Of Decimal)(DirectCast(Me._container, RGPOView).RGPO_NETTOSTFREIColumn, value)
		    End Set
		End Property

		<DisplayName("NETTOSTPFL")>
		Public Property RGPO_NETTOSTPFL As Decimal
		    Get
		        Return Me.Get(Of Decimal)(DirectCast(Me._container, RGPOView).RGPO_NETTOSTPFLColumn)
		    End Get
		    Set
		        Me.Set(Of Decimal)(DirectCast(Me._container, RGPOView).RGPO_NETTOSTPFLColumn, value)
		    End Set
		End Property

		<DisplayName("OPERSTELLEN")>
		Public Property RGPO_OPERSTELLEN As Integer
		    Get
		        Return Me.Get(Of Integer)(DirectCast(Me._container, RGPOView).RGPO_OPERSTELLENColumn)
		    End Get
		    Set
		        Me.Set(Of Integer)(DirectCast(Me._container, RGPOView).RGPO_OPERSTELLENColumn, value)
		    End Set
		End Property

		<DisplayName("OPERSTELLT")>
		Public Property RGPO_OPERSTELLT As Integer
		    Get
		        Return Me.Get(Of Integer)(DirectCast(Me._container, RGPOView).RGPO_OPERSTELLTColumn)
		    End Get
		    Set
		        Me.Set(Of Integer)(DirectCast(Me._container, RGPOView).RGPO_OPERSTELLTColumn, value)
		    End Set
		End Property

		''' <summary>
		''' The OP-prefixed amounts are separate view columns from the unprefixed ones. Setting
		''' RGPO_OPMWSTBETRAG, for example, writes only its own column.
		''' </summary>
		<DisplayName("OPMWSTBETRAG")>
		Public Property RGPO_OPMWSTBETRAG As Decimal
		    Get
		        Return Me.Get(Of Decimal)(DirectCast(Me._container, RGPOView).RGPO_OPMWSTBETRAGColumn)
		    End Get
		    Set
		        Me.Set(Of Decimal)(DirectCast(Me._container, RGPOView).RGPO_OPMWSTBETRAGColumn, value)
		    End Set
		End Property

		<DisplayName("OPNETTOSTFREI")>
		Public Property RGPO_OPNETTOSTFREI As Decimal
		    Get
		        Return Me.Get(Of Decimal)(DirectCast(Me._container, RGPOView).RGPO_OPNETTOSTFREIColumn)
		    End Get
		    Set
		        Me.Set(Of Decimal)(DirectCast(Me._container, RGPOView).RGPO_OPNETTOSTFREIColumn, value)
		    End Set
		End Property

		<DisplayName("OPNETTOSTPFL")>
		Public Property RGPO_OPNETTOSTPFL As Decimal
		    Get
		        Return Me.Get(Of Decimal)(DirectCast(Me._container, RGPOView).RGPO_OPNETTOSTPFLColumn)
		    End Get
		    Set
		        Me.Set(Of Decimal)(DirectCast(Me._container, RGPOView).RGPO_OPNETTOSTPFLColumn, value)
		    End Set
		End Property

		<DisplayName("OPPOSBETRAG")>
		Public Property RGPO_OPPOSBETRAG As Decimal
		    Get
		        Return Me.Get(Of Decimal)(DirectCast(Me._container, RGPOView).RGPO_OPPOSBETRAGColumn)
		    End Get
		    Set
		        Me.Set(Of Decimal)(DirectCast(Me._container, RGPOView).RGPO_OPPOSBETRAGColumn, value)
		    End Set
		End Property

		''' <summary>
		''' String accessor for the view's PKEY column, labelled "PKEY" without the RGPO_ prefix.
		''' </summary>
		<DisplayName("PKEY")>
		Public Property RGPO_PKEY As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGPO_PKEYColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGPO_PKEYColumn, value)
		    End Set
		End Property

		<DisplayName("POSBETRAG")>
		Public Property RGPO_POSBETRAG As Decimal
		    Get
		        Return Me.Get(Of Decimal)(DirectCast(Me._container, RGPOView).RGPO_POSBETRAGColumn)
		    End Get
		    Set
		        Me.Set(Of Decimal)(DirectCast(Me._container, RGPOView).RGPO_POSBETRAGColumn, value)
		    End Set
		End Property

		<DisplayName("POSTXT")>
		Public Property RGPO_POSTXT As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGPO_POSTXTColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGPO_POSTXTColumn, value)
		    End Set
		End Property

		''' <summary>
		''' String accessor for the view's RGKO column.
		''' </summary>
		<DisplayName("RGKO")>
		Public Property RGPO_RGKO As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGPO_RGKOColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGPO_RGKOColumn, value)
		    End Set
		End Property

		<DisplayName("SECINFO")>
		Public Property RGPO_SECINFO As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGPO_SECINFOColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGPO_SECINFOColumn, value)
		    End Set
		End Property

		<DisplayName("STATUS")>
		Public Property RGPO_STATUS As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGPO_STATUSColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGPO_STATUSColumn, value)
		    End Set
		End Property

		''' <summary>
		''' Date accessor for STATUSDAT, separate from the String STATUS accessor.
		''' </summary>
		<DisplayName("STATUSDAT")>
		Public Property RGPO_STATUSDAT As Date
		    Get
		        Return Me.Get(Of Date)(DirectCast(Me._container, RGPOView).RGPO_STATUSDATColumn)
		    End Get
		    Set
		        Me.Set(Of Date)(DirectCast(Me._container, RGPOView).RGPO_STATUSDATColumn, value)
		    End Set
		End Property

		<DisplayName("STORNIERT")>
		Public Property RGPO_STORNIERT As Integer
		    Get
		        Return Me.Get(Of Integer)(DirectCast(Me._container, RGPOView).RGPO_STORNIERTColumn)
		    End Get
		    Set
		        Me.Set(Of Integer)(DirectCast(Me._container, RGPOView).RGPO_STORNIERTColumn, value)
		    End Set
		End Property

		<DisplayName("STORNO")>
		Public Property RGPO_STORNO As Integer
		    Get
		        Return Me.Get(Of Integer)(DirectCast(Me._container, RGPOView).RGPO_STORNOColumn)
		    End Get
		    Set
		        Me.Set(Of Integer)(DirectCast(Me._container, RGPOView).RGPO_STORNOColumn, value)
		    End Set
		End Property

		<DisplayName("TAXANLASS")>
		Public Property RGPO_TAXANLASS As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGPO_TAXANLASSColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGPO_TAXANLASSColumn, value)
		    End Set
		End Property

		<DisplayName("TAXKY")>
		Public Property RGPO_TAXKY As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGPO_TAXKYColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGPO_TAXKYColumn, value)
		    End Set
		End Property

		''' <summary>
		''' The three USERÄN accessors pair by number with the DATUMÄN Date accessors but read and
		''' write separate columns.
		''' </summary>
		<DisplayName("USERÄN1")>
		Public Property RGPO_USERÄN1 As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGPO_USERÄN1Column)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGPO_USERÄN1Column, value)
		    End Set
		End Property

		<DisplayName("USERÄN2")>
		Public Property RGPO_USERÄN2 As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGPO_USERÄN2Column)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGPO_USERÄN2Column, value)
		    End Set
		End Property

		<DisplayName("USERÄN3")>
		Public Property RGPO_USERÄN3 As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGPO_USERÄN3Column)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGPO_USERÄN3Column, value)
		    End Set
		End Property

		<DisplayName("USERZU")>
		Public Property RGPO_USERZU As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGPO_USERZUColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGPO_USERZUColumn, value)
		    End Set
		End Property

		<DisplayName("VZREFKY")>
		Public Property RGPO_VZREFKY As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGPO_VZREFKYColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGPO_VZREFKYColumn, value)
		    End Set
		End Property

		<DisplayName("ZTRGICD")>
		Public Property RGPO_ZTRGICD As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGPO_ZTRGICDColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGPO_ZTRGICDColumn, value)
		    End Set
		End Property

		''' <summary>
		''' Here the property name and the label differ: GEBONR_VALUE is labelled "GEBONR_DESC",
		''' while GEBONR_VALUEDB is labelled "GEBONR". Binding by display name and binding by
		''' property name therefore reach different columns.
		''' </summary>
		<DisplayName("GEBONR_DESC")>
		Public Property GEBONR_VALUE As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).GEBONR_VALUEColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).GEBONR_VALUEColumn, value)
		    End Set
		End Property

		''' <summary>
		''' Labelled with the bare name "GEBONR" although it reads the VALUEDB column, so a lookup
		''' by that label returns this property rather than GEBONR_VALUE.
		''' </summary>
		<DisplayName("GEBONR")>
		Public Property GEBONR_VALUEDB As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).GEBONR_VALUEDBColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).GEBONR_VALUEDBColumn, value)
		    End Set
		End Property

		''' <summary>
		''' GEBONR_VALUEFIC, GEBONR_VALUEINFOCONDPARAM and GEBONR_VALUEQMODE keep their property
		''' names as labels, unlike the VALUE and VALUEDB pair above.
		''' </summary>
		<DisplayName("GEBONR_VALUEFIC")>
		Public Property GEBONR_VALUEFIC As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).GEBONR_VALUEFICColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).GEBONR_VALUEFICColumn, value)
		    End Set
		End Property

		<DisplayName("GEBONR_VALUEINFOCONDPARAM")>
		Public Property GEBONR_VALUEINFOCONDPARAM As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).GEBONR_VALUEINFOCONDPARAMColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).GEBONR_VALUEINFOCONDPARAMColumn, value)
		    End Set
		End Property

		<DisplayName("GEBONR_VALUEQMODE")>
		Public Property GEBONR_VALUEQMODE As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).GEBONR_VALUEQMODEColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).GEBONR_VALUEQMODEColumn, value)
		    End Set
		End Property

		''' <summary>
		''' The GRUID group repeats the GEBONR label scheme, VALUE shown as "GRUID_DESC" and VALUEDB
		''' as "GRUID", and covers VALUE, VALUEDB, VALUEFIC and VALUEINFOCONDPARAM.
		''' </summary>
		<DisplayName("GRUID_DESC")>
		Public Property GRUID_VALUE As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).GRUID_VALUEColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).GRUID_VALUEColumn, value)
		    End Set
		End Property

		<DisplayName("GRUID")>
		Public Property GRUID_VALUEDB As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).GRUID_VALUEDBColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).GRUID_VALUEDBColumn, value)
		    End Set
		End Property

		<DisplayName("GRUID_VALUEFIC")>
		Public Property GRUID_VALUEFIC As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).GRUID_VALUEFICColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).GRUID_VALUEFICColumn, value)
		    End Set
		End Property

		''' <summary>
		''' Last accessor of the class. Like the others, it depends on the row's container being an
		''' RGPOView for the DirectCast to succeed.
		''' </summary>
		<DisplayName("GRUID_VALUEINFOCONDPARAM")>
		Public Property GRUID_VALUEINFOCONDPARAM As String
		    Get
		        Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).GRUID_VALUEINFOCONDPARAMColumn)
		    End Get
		    Set
		        Me.Set(Of String)(DirectCast(Me._container, RGPOView).GRUID_VALUEINFOCONDPARAMColumn, value)
		    End Set
		End Property

		End Class


		End Class

End Namespace
