Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections
Imports System.Xml.Serialization
Imports ObroFen.Data.Serialization
Imports System.Xml.Schema
Imports System.Windows
Imports System.Windows.Markup
Imports System.Diagnostics.CodeAnalysis

Namespace BaseTypes.PO.ADRS
Partial Public Class ADRSView
    Inherits ObroFen.Data.Specialized.ModelView
    Partial Public Class ADRSTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Stamps the primary-key column with initialPrimaryKeyValue and returns the same row
        ''' instance. Every row that comes out of NewRow therefore has its key filled in before the
        ''' caller sees it.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' This writes through Item and PrimaryKeyColumn instead of the typed PKEY setter. That
            ' lets it run on the base ModelRow type, before the row is treated as an ADRSRow.
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Every row this table hands out is an ADRSRow bound to this table. The typed accessors
        ''' below cast their container back to ADRSTable and depend on that.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Dim result As New ADRSRow(Me)
            ' Going through InitRow is what presets the key. Building an ADRSRow directly with New
            ' skips that step.
            Return InitRow(result)
        End Function

        ''' <summary>
        ''' Keep this in step with NewRow; both must name ADRSRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(ADRSRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' The kind is given as the raw value 0, not as a named member. If the members of
                ' enumTableKind are renumbered or reordered, the compiler will not flag this line,
                ' and the table will report whichever member then holds 0.
                Return CType(0, PatConstants.enumTableKind)
            End Get
        End Property

        Partial Public Class ADRSRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The constructor takes an ADRSTable, not any ModelTable, because every accessor below
            ''' casts _container to ADRSTable.
            ''' </summary>
            Public Sub New(table As ADRSTable)
                MyBase.New(table)
            End Sub

#Region "Property accessors for column ADRSTABELLE.PKEY"
            ''' <summary>
            ''' The persistent primary key of the record. Automatically set if adding 
            ''' a row using the table's NewRow() method.
            ''' </summary>
            Public Property PKEY As System.String
                Get
                    ' Each accessor looks up its column through the owning table on every call.
                    ' CType throws InvalidCastException if _container is not an ADRSTable.
                    Return [Get](Of System.String)(CType(_container, ADRSTable).PKEYColumn)
                End Get
                Set(value As System.String)
                    ' Child rows are found by matching their REFPKEY against this value. Changing
                    ' PKEY on a record that already has children hides those children from the
                    ' ADRSSTxx accessors, unless their REFPKEY is changed to match.
                    [Set](Of System.String)(CType(_container, ADRSTable).PKEYColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.BEZEICHNUNG"
            Public Property BEZEICHNUNG As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).BEZEICHNUNGColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).BEZEICHNUNGColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.ALTERPKEY"
            Public Property ALTERPKEY As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).ALTERPKEYColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).ALTERPKEYColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.UZPRAEFIX"
            Public Property UZPRAEFIX As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).UZPRAEFIXColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).UZPRAEFIXColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.LENLFDNR"
            Public Property LENLFDNR As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, ADRSTable).LENLFDNRColumn)
                End Get
                Set(value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, ADRSTable).LENLFDNRColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.ADRMEMO"
            Public Property ADRMEMO As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).ADRMEMOColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).ADRMEMOColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.PERBEZ"
            Public Property PERBEZ As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).PERBEZColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).PERBEZColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.LIEFADR"
            Public Property LIEFADR As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).LIEFADRColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).LIEFADRColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.LIEFSTRASSE"
            Public Property LIEFSTRASSE As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).LIEFSTRASSEColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).LIEFSTRASSEColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.LIEFPLZ"
            Public Property LIEFPLZ As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).LIEFPLZColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).LIEFPLZColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.LIEFORT"
            Public Property LIEFORT As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).LIEFORTColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).LIEFORTColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.POSTADR"
            Public Property POSTADR As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).POSTADRColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).POSTADRColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.POSTFACH"
            Public Property POSTFACH As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).POSTFACHColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).POSTFACHColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.POSTPLZ"
            Public Property POSTPLZ As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).POSTPLZColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).POSTPLZColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.POSTORT"
            Public Property POSTORT As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).POSTORTColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).POSTORTColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.PATTERN"
            Public Property PATTERN As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, ADRSTable).PATTERNColumn)
                End Get
                Set(value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, ADRSTable).PATTERNColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.STANDALONE"
            Public Property STANDALONE As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, ADRSTable).STANDALONEColumn)
                End Get
                Set(value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, ADRSTable).STANDALONEColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.ORGUNIT"
            Public Property ORGUNIT As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, ADRSTable).ORGUNITColumn)
                End Get
                Set(value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, ADRSTable).ORGUNITColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.CLERK"
            Public Property CLERK As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, ADRSTable).CLERKColumn)
                End Get
                Set(value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, ADRSTable).CLERKColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.PERSARTUNTERBEZ"
            Public Property PERSARTUNTERBEZ As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).PERSARTUNTERBEZColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).PERSARTUNTERBEZColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.IDCODE"
            Public Property IDCODE As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).IDCODEColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).IDCODEColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.CLERKDUEDATE"
            Public Property CLERKDUEDATE As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, ADRSTable).CLERKDUEDATEColumn)
                End Get
                Set(value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, ADRSTable).CLERKDUEDATEColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.MWST"
            Public Property MWST As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, ADRSTable).MWSTColumn)
                End Get
                Set(value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, ADRSTable).MWSTColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.AUFBREGSLTAX"
            Public Property AUFBREGSLTAX As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).AUFBREGSLTAXColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).AUFBREGSLTAXColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.AUFBREGSL"
            Public Property AUFBREGSL As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).AUFBREGSLColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).AUFBREGSLColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.EUSTEUERID"
            Public Property EUSTEUERID As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).EUSTEUERIDColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).EUSTEUERIDColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.TAXZHLZIEL"
            ''' <summary>
            ''' This column is Double, so values such as 0.1 are stored as binary floating point and
            ''' are not exact. Direct equality tests against decimal literals can fail.
            ''' </summary>
            Public Property TAXZHLZIEL As System.Double
                Get
                    Return [Get](Of System.Double)(CType(_container, ADRSTable).TAXZHLZIELColumn)
                End Get
                Set(value As System.Double)
                    [Set](Of System.Double)(CType(_container, ADRSTable).TAXZHLZIELColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.TAXZHLZIELRGDT"
            Public Property TAXZHLZIELRGDT As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, ADRSTable).TAXZHLZIELRGDTColumn)
                End Get
                Set(value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, ADRSTable).TAXZHLZIELRGDTColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.TAXZHLZIELMAX"
            Public Property TAXZHLZIELMAX As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, ADRSTable).TAXZHLZIELMAXColumn)
                End Get
                Set(value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, ADRSTable).TAXZHLZIELMAXColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.ALLGZHLZIEL"
            ''' <summary>
            ''' Double, like TAXZHLZIEL; the same caution on exact comparison applies.
            ''' </summary>
            Public Property ALLGZHLZIEL As System.Double
                Get
                    Return [Get](Of System.Double)(CType(_container, ADRSTable).ALLGZHLZIELColumn)
                End Get
                Set(value As System.Double)
                    [Set](Of System.Double)(CType(_container, ADRSTable).ALLGZHLZIELColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.DEBITNR"
            Public Property DEBITNR As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).DEBITNRColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).DEBITNRColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.KREDITNRBEI"
            Public Property KREDITNRBEI As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).KREDITNRBEIColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).KREDITNRBEIColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.VST"
            Public Property VST As System.Int32
                Get
                    Return [Get](Of System.Int32)(CType(_container, ADRSTable).VSTColumn)
                End Get
                Set(value As System.Int32)
                    [Set](Of System.Int32)(CType(_container, ADRSTable).VSTColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.KREEUSTEUERID"
            Public Property KREEUSTEUERID As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).KREEUSTEUERIDColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).KREEUSTEUERIDColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.KRESKONTOPZ"
            ''' <summary>
            ''' Decimal keeps base-10 values exact, unlike the Double columns in this row. Mixing it
            ''' with them in arithmetic converts one side and can lose precision.
            ''' </summary>
            Public Property KRESKONTOPZ As System.Decimal
                Get
                    Return [Get](Of System.Decimal)(CType(_container, ADRSTable).KRESKONTOPZColumn)
                End Get
                Set(value As System.Decimal)
                    [Set](Of System.Decimal)(CType(_container, ADRSTable).KRESKONTOPZColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.KREZHLZIEL"
            ''' <summary>
            ''' Double, like the other ZHLZIEL columns; compare with a tolerance, not with equality.
            ''' </summary>
            Public Property KREZHLZIEL As System.Double
                Get
                    Return [Get](Of System.Double)(CType(_container, ADRSTable).KREZHLZIELColumn)
                End Get
                Set(value As System.Double)
                    [Set](Of System.Double)(CType(_container, ADRSTable).KREZHLZIELColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.KREDITNR"
            Public Property KREDITNR As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).KREDITNRColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).KREDITNRColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.DEBITNRBEI"
            Public Property DEBITNRBEI As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).DEBITNRBEIColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).DEBITNRBEIColumn, value)
                End Set
            End Property
#End Region

#Region "Property accessors for column ADRSTABELLE.ADRSXAML"
            Public Property ADRSXAML As System.String
                Get
                    Return [Get](Of System.String)(CType(_container, ADRSTable).ADRSXAMLColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(CType(_container, ADRSTable).ADRSXAMLColumn, value)
                End Set
            End Property
#End Region

            ''' <summary>
            ''' Accessor to a child row of type ADRSST09. Accesses the row at the given 
            ''' index within the collection of ADRSST09 child rows. If the row with the 
            ''' given index doesn't exist yet and <paramref name="ensureRow"> is set to 
            ''' true, it gets created. This is mostly useful during updates, where e. g. 
            ''' while reading data from an external source intermediate rows might not 
            ''' exist yet. Otherwise, the method returns null if the given row is 
            ''' outside the valid index range.
            ''' </summary>
            ''' <param name="rowIndex">The index of the row following the ordering defined by 
            ''' the ADRSST09's primary key index to retrieve.</param>
            ''' <param name="ensureRow">Set to true to force the creation of the row if it 
            ''' doesn't exist</param>
            ''' <returns>The row at the given index or null is not found and 
            ''' <paramref name="ensureRow"> is set to false (the default).</returns>
            Default Public ReadOnly Property ADRSST09_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ADRSST09View.ADRSST09Table.ADRSST09Row
                Get
                    ' ADRSST09_Row is the Default property, so row(i) and row(i, True) on an
                    ' ADRSRow reach this accessor. VB allows only one default property per class,
                    ' so the other child tables are reached only by their names. The child table
                    ' is looked up by the string "ADRSST09", and the CType throws if the table
                    ' registered under that name is of another type.
                    Dim childTable As ADRSST09View.ADRSST09Table = CType(GetSafeChildTableProperties("ADRSST09"), ADRSST09View.ADRSST09Table)
                    ' The children are the rows in the REFPKEY index whose value equals this
                    ' record's PKEY. Count is read on the next line without a null check, so this
                    ' relies on Rows returning a collection, possibly empty, for a key with no
                    ' children.
                    Dim rowCollection As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    ' An index below Count is served from existing rows and never creates
                    ' anything, whatever ensureRow says.
                    If rowCollection.Count > rowIndex Then
                        Return CType(rowCollection.Item(rowIndex), ADRSST09View.ADRSST09Table.ADRSST09Row)
                    ElseIf ensureRow Then
                        Dim result As ADRSST09View.ADRSST09Table.ADRSST09Row = Nothing
                        ' The loop fills every gap up to the requested slot, not only that slot.
                        ' For example, with 2 existing children and rowIndex 4, it adds rows with
                        ' IDX 2, 3 and 4 and returns the last one. Do … Loop While runs the body
                        ' at least once, which is correct here because Count <= rowIndex on entry.
                        Do
                            result = CType(childTable.NewRow(), ADRSST09View.ADRSST09Table.ADRSST09Row)
                            ' A fresh GUID in "N" format (32 hex digits, no hyphens) replaces
                            ' whatever key the child table's NewRow preset. Each pass draws a new
                            ' one, so rows created in one call do not share a key.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' The end condition counts only rows filed under this PKEY. REFPKEY
                            ' therefore has to hold it before AddRow, or the new row does not
                            ' count toward rowIndex.
                            result.REFPKEY = PKEY
                            ' IDX is read before AddRow, so it equals the new row's zero-based
                            ' position. Reading Count after the add would number from 1 and leave
                            ' IDX one ahead of the row's index here.
                            result.IDX = rowCollection.Count
                            ' The loop re-reads rowCollection.Count, so it ends only if AddRow
                            ' makes the new row appear in this same collection object. If the
                            ' collection did not grow, the loop would keep adding rows.
                            childTable.AddRow(result)
                        Loop While rowCollection.Count <= rowIndex
                        ' result is the last row created, and its IDX equals rowIndex. Rows
                        ' created earlier in the loop stay in the child table as blank entries
                        ' apart from PKEY, REFPKEY and IDX.
                        Return result
                    End If
                    ' Reached for any index past the end when ensureRow is False; callers must
                    ' handle Nothing.
                    Return Nothing
                End Get
            End Property

            ''' <summary>
            ''' Returns an enumeration of the child rows of type ADRSST09 in the order 
            ''' defined by the primary key index on the ADRSST09 table.
            ''' </summary>
            Public ReadOnly Property ADRSST09_Rows As IEnumerable(Of ADRSST09View.ADRSST09Table.ADRSST09Row)
                Get
                    ' This is the read-only counterpart of the indexed accessor and never creates
                    ' rows. Its order is whatever the REFPKEY index gives for this PKEY, the same
                    ' order the indexed accessor counts in.
                    Dim childTable As ADRSST09View.ADRSST09Table = CType(GetSafeChildTableProperties("ADRSST09"), ADRSST09View.ADRSST09Table)
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of ADRSST09View.ADRSST09Table.ADRSST09Row)()
                End Get
            End Property

            ''' <summary>
            ''' Accessor to a child row of type ADRSST06. Accesses the row at the given 
            ''' index within the collection of ADRSST06 child rows. If the row with the 
            ''' given index doesn't exist yet and <paramref name="ensureRow"> is set to 
            ''' true, it gets created. This is mostly useful during updates, where e. g. 
            ''' while reading data from an external source intermediate rows might not 
            ''' exist yet. Otherwise, the method returns null if the given row is 
            ''' outside the valid index range.
            ''' </summary>
            ''' <param name="rowIndex">The index of the row following the ordering defined by 
            ''' the ADRSST06's primary key index to retrieve.</param>
            ''' <param name="ensureRow">Set to true to force the creation of the row if it 
            ''' doesn't exist</param>
            ''' <returns>The row at the given index or null is not found and 
            ''' <paramref name="ensureRow"> is set to false (the default).</returns>
            Public ReadOnly Property ADRSST06_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ADRSST06View.ADRSST06Table.ADRSST06Row
                Get
                    ' This is the same lookup as the ADRSST09 accessor, but it is not the default
                    ' property, so it is reached only by name, as row.ADRSST06_Row(i). The CType
                    ' throws if the table registered as "ADRSST06" is of another type.
                    Dim childTable As ADRSST06View.ADRSST06Table = CType(GetSafeChildTableProperties("ADRSST06"), ADRSST06View.ADRSST06Table)
                    Dim rowCollection As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    ' Existing rows win: an index below Count returns the stored row and ignores
                    ' ensureRow.
                    If rowCollection.Count > rowIndex Then
                        Return CType(rowCollection.Item(rowIndex), ADRSST06View.ADRSST06Table.ADRSST06Row)
                    ElseIf ensureRow Then
                        Dim result As ADRSST06View.ADRSST06Table.ADRSST06Row = Nothing
                        ' The loop pads up to rowIndex. For example, with no children and rowIndex
                        ' 2, it creates three rows with IDX 0, 1 and 2 and returns the one with
                        ' IDX 2.
                        Do
                            result = CType(childTable.NewRow(), ADRSST06View.ADRSST06Table.ADRSST06Row)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY must be set before AddRow so the REFPKEY index files the row
                            ' under this record and the loop's Count grows.
                            result.REFPKEY = PKEY
                            ' IDX is taken before AddRow, so numbering stays zero-based and
                            ' gapless.
                            result.IDX = rowCollection.Count
                            childTable.AddRow(result)
                        Loop While rowCollection.Count <= rowIndex
                        Return result
                    End If
                    Return Nothing
                End Get
            End Property

            ''' <summary>
            ''' Returns an enumeration of the child rows of type ADRSST06 in the order 
            ''' defined by the primary key index on the ADRSST06 table.
            ''' </summary>
            Public ReadOnly Property ADRSST06_Rows As IEnumerable(Of ADRSST06View.ADRSST06Table.ADRSST06Row)
                Get
                    Dim childTable As ADRSST06View.ADRSST06Table = CType(GetSafeChildTableProperties("ADRSST06"), ADRSST06View.ADRSST06Table)
                    ' Enumerates without creating rows; use ADRSST06_Row with ensureRow True to
                    ' create them.
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of ADRSST06View.ADRSST06Table.ADRSST06Row)()
                End Get
            End Property

            ''' <summary>
            ''' Accessor to a child row of type ADRSST07. Accesses the row at the given 
            ''' index within the collection of ADRSST07 child rows. If the row with the 
            ''' given index doesn't exist yet and <paramref name="ensureRow"> is set to 
            ''' true, it gets created. This is mostly useful during updates, where e. g. 
            ''' while reading data from an external source intermediate rows might not 
            ''' exist yet. Otherwise, the method returns null if the given row is 
            ''' outside the valid index range.
            ''' </summary>
            ''' <param name="rowIndex">The index of the row following the ordering defined by 
            ''' the ADRSST07's primary key index to retrieve.</param>
            ''' <param name="ensureRow">Set to true to force the creation of the row if it 
            ''' doesn't exist</param>
            ''' <returns>The row at the given index or null is not found and 
            ''' <paramref name="ensureRow"> is set to false (the default).</returns>
            Public ReadOnly Property ADRSST07_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ADRSST07View.ADRSST07Table.ADRSST07Row
                Get
                    ' Reached by name only. The CType throws if the table registered as "ADRSST07"
                    ' is of another type.
                    Dim childTable As ADRSST07View.ADRSST07Table = CType(GetSafeChildTableProperties("ADRSST07"), ADRSST07View.ADRSST07Table)
                    Dim rowCollection As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    ' A stored row at this index is returned as is; ensureRow has no effect then.
                    If rowCollection.Count > rowIndex Then
                        Return CType(rowCollection.Item(rowIndex), ADRSST07View.ADRSST07Table.ADRSST07Row)
                    ElseIf ensureRow Then
                        Dim result As ADRSST07View.ADRSST07Table.ADRSST07Row = Nothing
                        ' With one existing child and rowIndex 1, exactly one row is added, with
                        ' IDX 1, and returned.
                        Do
                            result = CType(childTable.NewRow(), ADRSST07View.ADRSST07Table.ADRSST07Row)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' This ties the new row to this record through the REFPKEY index.
                            ' Without it, the row would not be counted and the loop would not
                            ' reach rowIndex.
                            result.REFPKEY = PKEY
                            result.IDX = rowCollection.Count
                            childTable.AddRow(result)
                        Loop While rowCollection.Count <= rowIndex
                        Return result
                    End If
                    ' Out-of-range index with ensureRow False.
                    Return Nothing
                End Get
            End Property

            ''' <summary>
            ''' Returns an enumeration of the child rows of type ADRSST07 in the order 
            ''' defined by the primary key index on the ADRSST07 table.
            ''' </summary>
            Public ReadOnly Property ADRSST07_Rows As IEnumerable(Of ADRSST07View.ADRSST07Table.ADRSST07Row)
                Get
                    Dim childTable As ADRSST07View.ADRSST07Table = CType(GetSafeChildTableProperties("ADRSST07"), ADRSST07View.ADRSST07Table)
                    ' Read-only; adds nothing to the ADRSST07 table.
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of ADRSST07View.ADRSST07Table.ADRSST07Row)()
                End Get
            End Property

            ''' <summary>
            ''' Accessor to a child row of type ADRSST08. Accesses the row at the given 
            ''' index within the collection of ADRSST08 child rows. If the row with the 
            ''' given index doesn't exist yet and <paramref name="ensureRow"> is set to 
            ''' true, it gets created. This is mostly useful during updates, where e. g. 
            ''' while reading data from an external source intermediate rows might not 
            ''' exist yet. Otherwise, the method returns null if the given row is 
            ''' outside the valid index range.
            ''' </summary>
            ''' <param name="rowIndex">The index of the row following the ordering defined by 
            ''' the ADRSST08's primary key index to retrieve.</param>
            ''' <param name="ensureRow">Set to true to force the creation of the row if it 
            ''' doesn't exist</param>
            ''' <returns>The row at the given index or null is not found and 
            ''' <paramref name="ensureRow"> is set to false (the default).</returns>
            Public ReadOnly Property ADRSST08_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ADRSST08View.ADRSST08Table.ADRSST08Row
                Get
                    ' Reached by name only. The CType throws if the table registered as "ADRSST08"
                    ' is of another type.
                    Dim childTable As ADRSST08View.ADRSST08Table = CType(GetSafeChildTableProperties("ADRSST08"), ADRSST08View.ADRSST08Table)
                    Dim rowCollection As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rowCollection.Count > rowIndex Then
                        Return CType(rowCollection.Item(rowIndex), ADRSST08View.ADRSST08Table.ADRSST08Row)
                    ElseIf ensureRow Then
                        Dim result As ADRSST08View.ADRSST08Table.ADRSST08Row = Nothing
                        ' With no children and rowIndex 0, the body runs once and the single new
                        ' row, with IDX 0, is returned.
                        Do
                            result = CType(childTable.NewRow(), ADRSST08View.ADRSST08Table.ADRSST08Row)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            ' IDX is read before the add, so it matches the row's zero-based
                            ' position among this record's ADRSST08 children.
                            result.IDX = rowCollection.Count
                            ' Termination depends on this add showing up in rowCollection.Count on
                            ' the next check.
                            childTable.AddRow(result)
                        Loop While rowCollection.Count <= rowIndex
                        Return result
                    End If
                    ' Out-of-range index with ensureRow False.
                    Return Nothing
                End Get
            End Property

            ''' <summary>
            ''' Returns an enumeration of the child rows of type ADRSST08 in the order 
            ''' defined by the primary key index on the ADRSST08 table.
            ''' </summary>
            Public ReadOnly Property ADRSST08_Rows As IEnumerable(Of ADRSST08View.ADRSST08Table.ADRSST08Row)
                Get
                    Dim childTable As ADRSST08View.ADRSST08Table = CType(GetSafeChildTableProperties("ADRSST08"), ADRSST08View.ADRSST08Table)
                    ' Enumerates existing ADRSST08 children only.
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of ADRSST08View.ADRSST08Table.ADRSST08Row)()
                End Get
            End Property

            ''' <summary>
            ''' Accessor to a child row of type ADRSST03. Accesses the row at the given 
            ''' index within the collection of ADRSST03 child rows. If the row with the 
            ''' given index doesn't exist yet and <paramref name="ensureRow"> is set to 
            ''' true, it gets created. This is mostly useful during updates, where e. g. 
            ''' while reading data from an external source intermediate rows might not 
            ''' exist yet. Otherwise, the method returns null if the given row is 
            ''' outside the valid index range.
            ''' </summary>
            ''' <param name="rowIndex">The index of the row following the ordering defined by 
            ''' the ADRSST03's primary key index to retrieve.</param>
            ''' <param name="ensureRow">Set to true to force the creation of the row if it 
            ''' doesn't exist</param>
            ''' <returns>The row at the given index or null is not found and 
            ''' <paramref name="ensureRow"> is set to false (the default).</returns>
            Public ReadOnly Property ADRSST03_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ADRSST03View.ADRSST03Table.ADRSST03Row
                Get
                    ' Reached by name only. The CType throws if the table registered as "ADRSST03"
                    ' is of another type.
                    Dim childTable As ADRSST03View.ADRSST03Table = CType(GetSafeChildTableProperties("ADRSST03"), ADRSST03View.ADRSST03Table)
                    Dim rowCollection As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    ' An index inside the current range is answered from existing rows and creates
                    ' nothing.
                    If rowCollection.Count > rowIndex Then
                        Return CType(rowCollection.Item(rowIndex), ADRSST03View.ADRSST03Table.ADRSST03Row)
                    ElseIf ensureRow Then
                        Dim result As ADRSST03View.ADRSST03Table.ADRSST03Row = Nothing
                        Do
                            result = CType(childTable.NewRow(), ADRSST03View.ADRSST03Table.ADRSST03Row)
                            ' Each pass assigns its own new GUID, replacing any key preset by
                            ' NewRow.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            result.IDX = rowCollection.Count
                            ' Count is re-read after this add, and the loop continues while it is
                            ' still at or below rowIndex.
                            childTable.AddRow(result)
                        Loop While rowCollection.Count <= rowIndex
                        ' Returns the row with IDX equal to rowIndex; the padding rows made before
                        ' it remain in the table.
                        Return result
                    End If
                    Return Nothing
                End Get
            End Property

            ''' <summary>
            ''' Returns an enumeration of the child rows of type ADRSST03 in the order 
            ''' defined by the primary key index on the ADRSST03 table.
            ''' </summary>
            Public ReadOnly Property ADRSST03_Rows As IEnumerable(Of ADRSST03View.ADRSST03Table.ADRSST03Row)
                Get
                    Dim childTable As ADRSST03View.ADRSST03Table = CType(GetSafeChildTableProperties("ADRSST03"), ADRSST03View.ADRSST03Table)
                    ' Read-only view of this record's ADRSST03 children.
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of ADRSST03View.ADRSST03Table.ADRSST03Row)()
                End Get
            End Property

            ''' <summary>
            ''' Accessor to a child row of type ADRSST04. Accesses the row at the given 
            ''' index within the collection of ADRSST04 child rows. If the row with the 
            ''' given index doesn't exist yet and <paramref name="ensureRow"> is set to 
            ''' true, it gets created. This is mostly useful during updates, where e. g. 
            ''' while reading data from an external source intermediate rows might not 
            ''' exist yet. Otherwise, the method returns null if the given row is 
            ''' outside the valid index range.
            ''' </summary>
            ''' <param name="rowIndex">The index of the row following the ordering defined by 
            ''' the ADRSST04's primary key index to retrieve.</param>
            ''' <param name="ensureRow">Set to true to force the creation of the row if it 
            ''' doesn't exist</param>
            ''' <returns>The row at the given index or null is not found and 
            ''' <paramref name="ensureRow"> is set to false (the default).</returns>
            Public ReadOnly Property ADRSST04_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ADRSST04View.ADRSST04Table.ADRSST04Row
                Get
                    ' Reached by name only. The CType throws if the table registered as "ADRSST04"
                    ' is of another type.
                    Dim childTable As ADRSST04View.ADRSST04Table = CType(GetSafeChildTableProperties("ADRSST04"), ADRSST04View.ADRSST04Table)
                    Dim rowCollection As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rowCollection.Count > rowIndex Then
                        Return CType(rowCollection.Item(rowIndex), ADRSST04View.ADRSST04Table.ADRSST04Row)
                    ElseIf ensureRow Then
                        Dim result As ADRSST04View.ADRSST04Table.ADRSST04Row = Nothing
                        Do
                            ' With 3 children and rowIndex 5, this creates rows with IDX 3, 4 and
                            ' 5.
                            result = CType(childTable.NewRow(), ADRSST04View.ADRSST04Table.ADRSST04Row)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY is set before the add so the index lists this row under the
                            ' current PKEY.
                            result.REFPKEY = PKEY
                            ' IDX equals Count before the add, which is the new row's zero-based
                            ' position.
                            result.IDX = rowCollection.Count
                            childTable.AddRow(result)
                        Loop While rowCollection.Count <= rowIndex
                        Return result
                    End If
                    ' Out-of-range index with ensureRow False.
                    Return Nothing
                End Get
            End Property

            ''' <summary>
            ''' Returns an enumeration of the child rows of type ADRSST04 in the order 
            ''' defined by the primary key index on the ADRSST04 table.
            ''' </summary>
            Public ReadOnly Property ADRSST04_Rows As IEnumerable(Of ADRSST04View.ADRSST04Table.ADRSST04Row)
                Get
                    Dim childTable As ADRSST04View.ADRSST04Table = CType(GetSafeChildTableProperties("ADRSST04"), ADRSST04View.ADRSST04Table)
                    ' Read-only; adds nothing to the ADRSST04 table.
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of ADRSST04View.ADRSST04Table.ADRSST04Row)()
                End Get
            End Property

            ''' <summary>
            ''' Accessor to a child row of type ADRSST01. Accesses the row at the given 
            ''' index within the collection of ADRSST01 child rows. If the row with the 
            ''' given index doesn't exist yet and <paramref name="ensureRow"> is set to 
            ''' true, it gets created. This is mostly useful during updates, where e. g. 
            ''' while reading data from an external source intermediate rows might not 
            ''' exist yet. Otherwise, the method returns null if the given row is 
            ''' outside the valid index range.
            ''' </summary>
            ''' <param name="rowIndex">The index of the row following the ordering defined by 
            ''' the ADRSST01's primary key index to retrieve.</param>
            ''' <param name="ensureRow">Set to true to force the creation of the row if it 
            ''' doesn't exist</param>
            ''' <returns>The row at the given index or null is not found and 
            ''' <paramref name="ensureRow"> is set to false (the default).</returns>
            Public ReadOnly Property ADRSST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ADRSST01View.ADRSST01Table.ADRSST01Row
                Get
                    ' Reached by name only. The CType throws if the table registered as "ADRSST01"
                    ' is of another type.
                    Dim childTable As ADRSST01View.ADRSST01Table = CType(GetSafeChildTableProperties("ADRSST01"), ADRSST01View.ADRSST01Table)
                    Dim rowCollection As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rowCollection.Count > rowIndex Then
                        Return CType(rowCollection.Item(rowIndex), ADRSST01View.ADRSST01Table.ADRSST01Row)
                    ElseIf ensureRow Then
                        Dim result As ADRSST01View.ADRSST01Table.ADRSST01Row = Nothing
                        Do
                            ' Gaps are filled one row per pass until Count exceeds rowIndex.
                            result = CType(childTable.NewRow(), ADRSST01View.ADRSST01Table.ADRSST01Row)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            ' IDX is read before the add; moving this below AddRow would shift
                            ' numbering by one.
                            result.IDX = rowCollection.Count
                            childTable.AddRow(result)
                        Loop While rowCollection.Count <= rowIndex
                        ' Returns the last row created, whose IDX equals rowIndex.
                        Return result
                    End If
                    Return Nothing
                End Get
            End Property

            ''' <summary>
            ''' Returns an enumeration of the child rows of type ADRSST01 in the order 
            ''' defined by the primary key index on the ADRSST01 table.
            ''' </summary>
            Public ReadOnly Property ADRSST01_Rows As IEnumerable(Of ADRSST01View.ADRSST01Table.ADRSST01Row)
                Get
                    Dim childTable As ADRSST01View.ADRSST01Table = CType(GetSafeChildTableProperties("ADRSST01"), ADRSST01View.ADRSST01Table)
                    ' Enumerates existing ADRSST01 children only.
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of ADRSST01View.ADRSST01Table.ADRSST01Row)()
                End Get
            End Property

            ''' <summary>
            ''' Accessor to a child row of type ADRSST05. Accesses the row at the given 
            ''' index within the collection of ADRSST05 child rows. If the row with the 
            ''' given index doesn't exist yet and <paramref name="ensureRow"> is set to 
            ''' true, it gets created. This is mostly useful during updates, where e. g. 
            ''' while reading data from an external source intermediate rows might not 
            ''' exist yet. Otherwise, the method returns null if the given row is 
            ''' outside the valid index range.
            ''' </summary>
            ''' <param name="rowIndex">The index of the row following the ordering defined by 
            ''' the ADRSST05's primary key index to retrieve.</param>
            ''' <param name="ensureRow">Set to true to force the creation of the row if it 
            ''' doesn't exist</param>
            ''' <returns>The row at the given index or null is not found and 
            ''' <paramref name="ensureRow"> is set to false (the default).</returns>
            Public ReadOnly Property ADRSST05_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ADRSST05View.ADRSST05Table.ADRSST05Row
                Get
                    ' Reached by name only. The CType throws if the table registered as "ADRSST05"
                    ' is of another type.
                    Dim childTable As ADRSST05View.ADRSST05Table = CType(GetSafeChildTableProperties("ADRSST05"), ADRSST05View.ADRSST05Table)
                    Dim rowCollection As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rowCollection.Count > rowIndex Then
                        Return CType(rowCollection.Item(rowIndex), ADRSST05View.ADRSST05Table.ADRSST05Row)
                    ElseIf ensureRow Then
                        Dim result As ADRSST05View.ADRSST05Table.ADRSST05Row = Nothing
                        Do
                            ' Pads with new rows up to rowIndex. For example, with 1 child and
                            ' rowIndex 3, it adds rows with IDX 1, 2 and 3.
                            result = CType(childTable.NewRow(), ADRSST05View.ADRSST05Table.ADRSST05Row)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            ' IDX is read before the add, so the returned row's IDX equals
                            ' rowIndex.
                            result.IDX = rowCollection.Count
                            childTable.AddRow(result)
                        Loop While rowCollection.Count <= rowIndex
                        Return result
                    End If
                    ' Out-of-range index with ensureRow False.
                    Return Nothing
                End Get
            End Property

            ''' <summary>
            ''' Returns an enumeration of the child rows of type ADRSST05 in the order 
            ''' defined by the primary key index on the ADRSST05 table.
            ''' </summary>
            Public ReadOnly Property ADRSST05_Rows As IEnumerable(Of ADRSST05View.ADRSST05Table.ADRSST05Row)
                Get
                    Dim childTable As ADRSST05View.ADRSST05Table = CType(GetSafeChildTableProperties("ADRSST05"), ADRSST05View.ADRSST05Table)
                    ' Read-only; adds nothing to the ADRSST05 table.
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of ADRSST05View.ADRSST05Table.ADRSST05Row)()
                End Get
            End Property

            ''' <summary>
            ''' Accessor to a child row of type ADRSST02. Accesses the row at the given 
            ''' index within the collection of ADRSST02 child rows. If the row with the 
            ''' given index doesn't exist yet and <paramref name="ensureRow"> is set to 
            ''' true, it gets created. This is mostly useful during updates, where e. g. 
            ''' while reading data from an external source intermediate rows might not 
            ''' exist yet. Otherwise, the method returns null if the given row is 
            ''' outside the valid index range.
            ''' </summary>
            ''' <param name="rowIndex">The index of the row following the ordering defined by 
            ''' the ADRSST02's primary key index to retrieve.</param>
            ''' <param name="ensureRow">Set to true to force the creation of the row if it 
            ''' doesn't exist</param>
            ''' <returns>The row at the given index or null is not found and 
            ''' <paramref name="ensureRow"> is set to false (the default).</returns>
            Public ReadOnly Property ADRSST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ADRSST02View.ADRSST02Table.ADRSST02Row
                Get
                    ' Reached by name only. The CType throws if the table registered as "ADRSST02"
                    ' is of another type.
                    Dim childTable As ADRSST02View.ADRSST02Table = CType(GetSafeChildTableProperties("ADRSST02"), ADRSST02View.ADRSST02Table)
                    Dim rowCollection As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rowCollection.Count > rowIndex Then
                        Return CType(rowCollection.Item(rowIndex), ADRSST02View.ADRSST02Table.ADRSST02Row)
                    ElseIf ensureRow Then
                        Dim result As ADRSST02View.ADRSST02Table.ADRSST02Row = Nothing
                        Do
                            ' Creates one row per pass until Count is greater than rowIndex. For
                            ' example, with no children and rowIndex 1, it adds rows with IDX 0
                            ' and 1.
                            result = CType(childTable.NewRow(), ADRSST02View.ADRSST02Table.ADRSST02Row)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY is set before AddRow, so the new row counts toward this
                            ' record's ADRSST02 children.
                            result.REFPKEY = PKEY
                            result.IDX = rowCollection.Count
                            childTable.AddRow(result)
                        Loop While rowCollection.Count <= rowIndex
                        Return result
                    End If
                    ' Out-of-range index with ensureRow False.
                    Return Nothing
                End Get
            End Property

            ''' <summary>
            ''' Returns an enumeration of the child rows of type ADRSST02 in the order 
            ''' defined by the primary key index on the ADRSST02 table.
            ''' </summary>
            Public ReadOnly Property ADRSST02_Rows As IEnumerable(Of ADRSST02View.ADRSST02Table.ADRSST02Row)
                Get
                    Dim childTable As ADRSST02View.ADRSST02Table = CType(GetSafeChildTableProperties("ADRSST02"), ADRSST02View.ADRSST02Table)
                    ' Enumerates existing ADRSST02 children only.
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of ADRSST02View.ADRSST02Table.ADRSST02Row)()
                End Get
            End Property

        End Class

    End Class

End Class
End Namespace
