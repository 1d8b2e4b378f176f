' Gives one RTYP record typed read and write access to its own columns and to the child tables
' that hang off it. The child tables are GEBONR/GRU list entries and single text values such as
' AUFBREGSL, BSTEXT and the author fields. Each child lookup fetches the table by name and then
' uses an index on the child's REFPKEY column to find rows whose REFPKEY equals this row's PKEY.
' The single-value accessors create their child row on first access, even from a getter, so
' reading can add rows. AUFBREGSLTable defines the column set, construction order, row creation
' and cloning for one of those single-value child tables.
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.CompilerServices
Imports PatConstants
Imports PO7DataClassLibrary.Common.ViewModel
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.mgr3
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Tools
Imports StringHlp


Namespace BaseTypes.P6.RTYP

    Partial Public Class RTYPView

        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class RTYPTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class RTYPRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Each scalar property casts _container to RTYPTable to reach the column object
                ''' and then goes through the base Get/Set, so a row whose container is not an
                ''' RTYPTable fails on the cast. The column object also decides storage and change
                ''' tracking.
                ''' </summary>
                Public Property DATUMÄN3() As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, RTYPTable).DATUMÄN3Column)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(CType(_container, RTYPTable).DATUMÄN3Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' Text column accessed by its own column object. Nothing is converted or trimmed
                ''' here, so what is stored comes back as is.
                ''' </summary>
                Public Property USERÄN3() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RTYPTable).USERÄN3Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RTYPTable).USERÄN3Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' Date column. The value type Date is passed straight to Get/Set, so the base
                ''' ModelRow decides what a missing value turns into.
                ''' </summary>
                Public Property DATUMZU() As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, RTYPTable).DATUMZUColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(CType(_container, RTYPTable).DATUMZUColumn, value)
                    End Set
                End Property
                Public Property USERZU() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RTYPTable).USERZUColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RTYPTable).USERZUColumn, value)
                    End Set
                End Property
                Public Property BEZEICHNUNG() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RTYPTable).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RTYPTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property
                Public Property HINBEA() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RTYPTable).HINBEAColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RTYPTable).HINBEAColumn, value)
                    End Set
                End Property
                Public Property ABFR() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RTYPTable).ABFRColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RTYPTable).ABFRColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer column. The integer properties below follow the same pattern and do no
                ''' range checks; any Integer value is passed through to the column.
                ''' </summary>
                Public Property DLGRGBEARB() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RTYPTable).DLGRGBEARBColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, RTYPTable).DLGRGBEARBColumn, value)
                    End Set
                End Property
                Public Property DLGTXTAUSGA() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RTYPTable).DLGTXTAUSGAColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, RTYPTable).DLGTXTAUSGAColumn, value)
                    End Set
                End Property
                Public Property RGKOPIEREN() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RTYPTable).RGKOPIERENColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, RTYPTable).RGKOPIERENColumn, value)
                    End Set
                End Property
                Public Property WFLTABID() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RTYPTable).WFLTABIDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RTYPTable).WFLTABIDColumn, value)
                    End Set
                End Property
                Public Property ISTTAX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RTYPTable).ISTTAXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, RTYPTable).ISTTAXColumn, value)
                    End Set
                End Property
                Public Property WFLTABMON() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RTYPTable).WFLTABMONColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, RTYPTable).WFLTABMONColumn, value)
                    End Set
                End Property
                Public Property ABRZTDLG() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RTYPTable).ABRZTDLGColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, RTYPTable).ABRZTDLGColumn, value)
                    End Set
                End Property
                Public Property ISTKNDCDRG() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RTYPTable).ISTKNDCDRGColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, RTYPTable).ISTKNDCDRGColumn, value)
                    End Set
                End Property
                Public Property DELNULLPOS() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RTYPTable).DELNULLPOSColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, RTYPTable).DELNULLPOSColumn, value)
                    End Set
                End Property
                Public Property WFLTABKWE() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RTYPTable).WFLTABKWEColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, RTYPTable).WFLTABKWEColumn, value)
                    End Set
                End Property
                Public Property DLGRGKOPF() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RTYPTable).DLGRGKOPFColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, RTYPTable).DLGRGKOPFColumn, value)
                    End Set
                End Property
                Public Property NURLKOS() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RTYPTable).NURLKOSColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, RTYPTable).NURLKOSColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child list row at position rowIndex among the BV_GEBONRBER rows
                ''' whose REFPKEY equals this PKEY. If ensureRow is True, missing rows are appended
                ''' until the position exists. Otherwise it returns Nothing when the position is
                ''' past the end.
                ''' </summary>
                Default Public ReadOnly Property BV_GEBONRBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_GEBONRBERView.BV_GEBONRBERTable.BV_GEBONRBERRow
                    Get
                        Dim result As BV_GEBONRBERView.BV_GEBONRBERTable.BV_GEBONRBERRow
                        Dim childTable As BV_GEBONRBERView.BV_GEBONRBERTable
                        Dim childRows As ModelRowCollection
                        ' The child table is resolved by its name string, so the name must match
                        ' the one the child table was registered under.
                        childTable = CType(MyBase.GetSafeChildTableProperties("BV_GEBONRBER"), BV_GEBONRBERView.BV_GEBONRBERTable)
                        ' This is a live lookup through the index on REFPKEY, and the fill loop
                        ' below depends on this collection growing as rows are added to the table.
                        childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        ' The position is into the index's row collection, not a search on IDX.
                        ' For 3 existing rows, rowIndex 0 to 2 hits this branch.
                        If (childRows.Count > rowIndex) Then
                            result = CType(childRows(rowIndex), BV_GEBONRBERView.BV_GEBONRBERTable.BV_GEBONRBERRow)
                        ElseIf (ensureRow = True) Then
                            ' The loop pads with new rows until the count exceeds rowIndex, and
                            ' the last row added lands exactly at rowIndex. For example, with 1
                            ' existing row and rowIndex 3, rows with IDX 1, 2 and 3 are added and
                            ' the IDX 3 row is returned.
                            Do
                                result = CType(childTable.NewRow, BV_GEBONRBERView.BV_GEBONRBERTable.BV_GEBONRBERRow)
                                ' The "N" format gives a 32-digit hex GUID with no hyphens, and it
                                ' becomes the child's own key.
                                result.PKEY = System.Guid.NewGuid.ToString("N")
                                ' Linking REFPKEY to this row's PKEY is what makes the new row
                                ' show up in the index lookup above. Without it the loop would
                                ' never see the count grow.
                                result.REFPKEY = PKEY
                                ' IDX takes the count before AddRow, so each new row's IDX equals
                                ' the position it will occupy.
                                result.IDX = childRows.Count
                                childTable.AddRow(result)
                            Loop While (childRows.Count <= rowIndex)
                        Else
                            result = Nothing
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates every BV_GEBONRBER child of this row through the same REFPKEY index.
                ''' Unlike the default property it never creates rows and yields nothing when there
                ''' are no children.
                ''' </summary>
                Public ReadOnly Property BV_GEBONRBER_Rows() As IEnumerable(Of BV_GEBONRBERView.BV_GEBONRBERTable.BV_GEBONRBERRow)
                    Get
                        Dim childTable As BV_GEBONRBERView.BV_GEBONRBERTable = CType(MyBase.GetSafeChildTableProperties("BV_GEBONRBER"), BV_GEBONRBERView.BV_GEBONRBERTable)
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_GEBONRBERView.BV_GEBONRBERTable.BV_GEBONRBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' The getter uses the non-creating lookup and returns Nothing for a position past
                ''' the end. The setter creates padding rows as needed. For example, setting index 2
                ''' on a row with no children adds rows IDX 0, 1 and 2 and writes GEBONR only on the
                ''' IDX 2 row.
                ''' </summary>
                Public Property GEBONREl(ByVal index As Integer) As String
                    Get
                        Dim row As BV_GEBONRBERView.BV_GEBONRBERTable.BV_GEBONRBERRow = BV_GEBONRBER_Row(index, False)
                        If (row Is Nothing) Then
                            Return Nothing
                        Else
                            Return row.GEBONR
                        End If
                    End Get
                    Set(ByVal value As String)
                        ' The padding rows created on the way keep their GEBONR at whatever a new
                        ' row holds, because only the row at index is written.
                        BV_GEBONRBER_Row(index, True).GEBONR = value
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes GRU on the same child rows as GEBONREl, so GEBONREl(1) and
                ''' GRUEl(1) address one shared BV_GEBONRBER row.
                ''' </summary>
                Public Property GRUEl(ByVal index As Integer) As String
                    Get
                        Dim row As BV_GEBONRBERView.BV_GEBONRBERTable.BV_GEBONRBERRow = BV_GEBONRBER_Row(index, False)
                        If (row Is Nothing) Then
                            Return Nothing
                        Else
                            Return row.GRU
                        End If
                    End Get
                    Set(ByVal value As String)
                        BV_GEBONRBER_Row(index, True).GRU = value
                    End Set
                End Property

                ''' <summary>
                ''' Returns the single AUFBREGSL child of this row, creating and adding one if none
                ''' exists. If several exist, only the first in the index is used. Because creation
                ''' happens in a getter, any read of AUFBREGSL or AUFBREGSL_DESC can add a row to
                ''' the child table.
                ''' </summary>
                Public ReadOnly Property AUFBREGSL_Row() As AUFBREGSLTable.AUFBREGSLRow
                    Get
                        Dim result As AUFBREGSLTable.AUFBREGSLRow
                        Dim childTable As AUFBREGSLTable
                        Dim childRows As ModelRowCollection
                        childTable = CType(MyBase.GetSafeChildTableProperties("AUFBREGSL"), RTYPView.AUFBREGSLTable)
                        childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        ' Any non-zero count takes the first row. Extra rows beyond it are never
                        ' reached through this property.
                        If (childRows.Count <> 0) Then
                            result = CType(childRows(0), AUFBREGSLTable.AUFBREGSLRow)
                        Else
                            ' The created row gets PKEY and REFPKEY but no IDX, unlike the list
                            ' rows above, because only one row per parent is expected here.
                            result = CType(childTable.NewRow, AUFBREGSLTable.AUFBREGSLRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns the child's VALUEDB. The setter writes the new value into
                ''' both VALUEDB and VALUE, but only when CommonFunctions.Compare.String reports
                ''' that it differs from the current VALUEDB. An assignment of an equal value
                ''' therefore leaves both columns, and VALUE in particular, untouched.
                ''' </summary>
                Public Property AUFBREGSL() As String
                    Get
                        Return AUFBREGSL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With AUFBREGSL_Row
                            ' The comparison is made against VALUEDB only, so a differing VALUE is
                            ' not corrected when VALUEDB already matches.
                            If (CommonFunctions.Compare.String(.VALUEDB, value) = False) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE rather than VALUEDB. The two are equal after a changing assignment
                ''' through AUFBREGSL, but they can differ if VALUE is written on the child row
                ''' directly.
                ''' </summary>
                Public ReadOnly Property AUFBREGSL_DESC() As String
                    Get
                        Return AUFBREGSL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Follows the same find-or-create rule as AUFBREGSL_Row, applied to the BSTEXT
                ''' child table, and is keyed by this row's PKEY.
                ''' </summary>
                Public ReadOnly Property BSTEXT_Row() As BSTEXTTable.BSTEXTRow
                    Get
                        Dim result As BSTEXTTable.BSTEXTRow
                        Dim childTable As BSTEXTTable
                        Dim childRows As ModelRowCollection
                        childTable = CType(MyBase.GetSafeChildTableProperties("BSTEXT"), RTYPView.BSTEXTTable)
                        childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If (childRows.Count <> 0) Then
                            result = CType(childRows(0), BSTEXTTable.BSTEXTRow)
                        Else
                            result = CType(childTable.NewRow, BSTEXTTable.BSTEXTRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' The getter reads VALUEDB from the BSTEXT child. The setter mirrors a changed
                ''' value into VALUE as well, so BSTEXT_DESC follows it.
                ''' </summary>
                Public Property BSTEXT() As String
                    Get
                        Return BSTEXT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With BSTEXT_Row
                            If (CommonFunctions.Compare.String(.VALUEDB, value) = False) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE on the BSTEXT child, so the first call also creates that child when
                ''' it is missing.
                ''' </summary>
                Public ReadOnly Property BSTEXT_DESC() As String
                    Get
                        Return BSTEXT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create for the BSTEXTNACH child. Reads of BSTEXTNACH or BSTEXTNACH_DESC
                ''' go through here and can add its row.
                ''' </summary>
                Public ReadOnly Property BSTEXTNACH_Row() As BSTEXTNACHTable.BSTEXTNACHRow
                    Get
                        Dim result As BSTEXTNACHTable.BSTEXTNACHRow
                        Dim childTable As BSTEXTNACHTable
                        Dim childRows As ModelRowCollection
                        childTable = CType(MyBase.GetSafeChildTableProperties("BSTEXTNACH"), RTYPView.BSTEXTNACHTable)
                        childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If (childRows.Count <> 0) Then
                            result = CType(childRows(0), BSTEXTNACHTable.BSTEXTNACHRow)
                        Else
                            result = CType(childTable.NewRow, BSTEXTNACHTable.BSTEXTNACHRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Stores into VALUEDB and VALUE of the BSTEXTNACH child only when the new text
                ''' differs from VALUEDB.
                ''' </summary>
                Public Property BSTEXTNACH() As String
                    Get
                        Return BSTEXTNACH_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With BSTEXTNACH_Row
                            If (CommonFunctions.Compare.String(.VALUEDB, value) = False) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Exposes VALUE of the BSTEXTNACH child, which matches VALUEDB unless VALUE was
                ''' changed on the child row itself.
                ''' </summary>
                Public ReadOnly Property BSTEXTNACH_DESC() As String
                    Get
                        Return BSTEXTNACH_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create for the BSTEXTRGKO child, with the same first-row rule when more
                ''' than one child row exists.
                ''' </summary>
                Public ReadOnly Property BSTEXTRGKO_Row() As BSTEXTRGKOTable.BSTEXTRGKORow
                    Get
                        Dim result As BSTEXTRGKOTable.BSTEXTRGKORow
                        Dim childTable As BSTEXTRGKOTable
                        Dim childRows As ModelRowCollection
                        childTable = CType(MyBase.GetSafeChildTableProperties("BSTEXTRGKO"), RTYPView.BSTEXTRGKOTable)
                        childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If (childRows.Count <> 0) Then
                            result = CType(childRows(0), BSTEXTRGKOTable.BSTEXTRGKORow)
                        Else
                            result = CType(childTable.NewRow, BSTEXTRGKOTable.BSTEXTRGKORow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns VALUEDB of the BSTEXTRGKO child. The setter only writes when
                ''' the value differs and then sets both columns.
                ''' </summary>
                Public Property BSTEXTRGKO() As String
                    Get
                        Return BSTEXTRGKO_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With BSTEXTRGKO_Row
                            If (CommonFunctions.Compare.String(.VALUEDB, value) = False) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the BSTEXTRGKO child, creating the child on first use.
                ''' </summary>
                Public ReadOnly Property BSTEXTRGKO_DESC() As String
                    Get
                        Return BSTEXTRGKO_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create for the FORMBRIEF child. A newly created row gets a fresh GUID
                ''' PKEY and REFPKEY set to this row's PKEY.
                ''' </summary>
                Public ReadOnly Property FORMBRIEF_Row() As FORMBRIEFTable.FORMBRIEFRow
                    Get
                        Dim result As FORMBRIEFTable.FORMBRIEFRow
                        Dim childTable As FORMBRIEFTable
                        Dim childRows As ModelRowCollection
                        childTable = CType(MyBase.GetSafeChildTableProperties("FORMBRIEF"), RTYPView.FORMBRIEFTable)
                        childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If (childRows.Count <> 0) Then
                            result = CType(childRows(0), FORMBRIEFTable.FORMBRIEFRow)
                        Else
                            result = CType(childTable.NewRow, FORMBRIEFTable.FORMBRIEFRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' The getter reads FORMBRIEF's VALUEDB. A differing assignment copies the text
                ''' into VALUE too.
                ''' </summary>
                Public Property FORMBRIEF() As String
                    Get
                        Return FORMBRIEF_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With FORMBRIEF_Row
                            If (CommonFunctions.Compare.String(.VALUEDB, value) = False) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the FORMBRIEF child.
                ''' </summary>
                Public ReadOnly Property FORMBRIEF_DESC() As String
                    Get
                        Return FORMBRIEF_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create for the RGSTATUS child, keyed on REFPKEY equal to this row's
                ''' PKEY.
                ''' </summary>
                Public ReadOnly Property RGSTATUS_Row() As RGSTATUSTable.RGSTATUSRow
                    Get
                        Dim result As RGSTATUSTable.RGSTATUSRow
                        Dim childTable As RGSTATUSTable
                        Dim childRows As ModelRowCollection
                        childTable = CType(MyBase.GetSafeChildTableProperties("RGSTATUS"), RTYPView.RGSTATUSTable)
                        childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If (childRows.Count <> 0) Then
                            result = CType(childRows(0), RGSTATUSTable.RGSTATUSRow)
                        Else
                            result = CType(childTable.NewRow, RGSTATUSTable.RGSTATUSRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' The getter reads RGSTATUS's VALUEDB. The setter writes VALUEDB and VALUE
                ''' together, and only on change.
                ''' </summary>
                Public Property RGSTATUS() As String
                    Get
                        Return RGSTATUS_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RGSTATUS_Row
                            If (CommonFunctions.Compare.String(.VALUEDB, value) = False) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the RGSTATUS child, creating the row if it is absent.
                ''' </summary>
                Public ReadOnly Property RGSTATUS_DESC() As String
                    Get
                        Return RGSTATUS_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create for the USERDATAENIDBER child, which backs LastModifiedBy below.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
                        Dim childTable As USERDATAENIDBERTable
                        Dim childRows As ModelRowCollection
                        childTable = CType(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), RTYPView.USERDATAENIDBERTable)
                        childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If (childRows.Count <> 0) Then
                            result = CType(childRows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            result = CType(childTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Despite its name, the value lives in the USERDATAENIDBER child table, not in a
                ''' column of RTYP. Reading it creates that child row when missing, and a changed
                ''' value is written to both VALUEDB and VALUE.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With USERDATAENIDBER_Row
                            If (CommonFunctions.Compare.String(.VALUEDB, value) = False) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the USERDATAENIDBER child row.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create for the USERDATZUIDBER child, which backs Author below.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
                        Dim childTable As USERDATZUIDBERTable
                        Dim childRows As ModelRowCollection
                        childTable = CType(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), RTYPView.USERDATZUIDBERTable)
                        childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If (childRows.Count <> 0) Then
                            result = CType(childRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            result = CType(childTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Author is stored in the USERDATZUIDBER child table, using the same read-VALUEDB
                ''' and write-both-on-change rule as the other single-value children.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With USERDATZUIDBER_Row
                            If (CommonFunctions.Compare.String(.VALUEDB, value) = False) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the USERDATZUIDBER child row.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

            End Class
        End Class

        Partial Public Class AUFBREGSLTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is flagged as the primary key. RTYPRow assigns it a 32-digit GUID string when
            ''' it creates the row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY holds the owning RTYP row's PKEY, and the parent looks rows up through an
            ''' index on this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is declared here, but the AUFBREGSL rows created by RTYPRow never set it, so it
            ''' keeps its new-row value.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            ''' <summary>
            ''' VALUEDB is the column the parent's AUFBREGSL property reads and compares against.
            ''' VALUE is kept in step with it on each changing write.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' This parentless constructor is the one Clone uses.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AUFBREGSL")
                ' Columns are added before InitClass runs, so they are already in place during
                ' initialisation.
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Creates the table attached to an RTYPTable parent, using the same table name and the
            ''' same column setup order as the protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As RTYPTable)
                MyBase.New("AUFBREGSL", parentTable)
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Builds an empty AUFBREGSLTable through the protected constructor and hands it to
            ''' InitClone, which fills in the rest.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New AUFBREGSLTable)
            End Function

            ''' <summary>
            ''' Adds the eight column objects in a fixed order. Both constructors rely on this
            ''' running before InitClass.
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
            ''' Seeds the primary key column with the row's RowIdentifier. The RTYPRow accessors
            ''' that create AUFBREGSL rows then overwrite PKEY with a fresh GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates and initialises a row without adding it to the table. The caller must still
            ''' call AddRow, as RTYPRow does after setting PKEY and REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AUFBREGSLRow(Me))
            End Function

            ''' <summary>
            ''' Reports AUFBREGSLRow as the row type this table produces, matching what NewRow
            ''' builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(AUFBREGSLRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as an index table, meaning its rows hang off a parent row through
            ''' REFPKEY rather than standing alone.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.kindIndexTable
                End Get
            End Property

            Partial Public Class AUFBREGSLRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed in becomes the row's container, which the typed properties
                ''' below cast back to AUFBREGSLTable.
                ''' </summary>
                Public Sub New(ByVal table As AUFBREGSLTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The typed accessors cast _container to AUFBREGSLTable, so they only work on rows
                ''' whose container is an AUFBREGSLTable.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AUFBREGSLTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, AUFBREGSLTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Changing REFPKEY moves the row to another parent in the parent's index lookup,
                ''' provided the index follows the column's value.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AUFBREGSLTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, AUFBREGSLTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer position column, left unset on the single-value rows that RTYPRow
                ''' creates.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, AUFBREGSLTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, AUFBREGSLTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is the text shown by the parent's AUFBREGSL_DESC. The parent's setter
                ''' writes it alongside VALUEDB.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AUFBREGSLTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, AUFBREGSLTable).VALUEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Text column with no logic attached. Nothing in the parent's accessors reads or
                ''' writes it.
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AUFBREGSLTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, AUFBREGSLTable).VALUEFICColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Plain text column, not touched by the parent's accessors.
                ''' </summary>
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AUFBREGSLTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, AUFBREGSLTable).VALUEQMODEColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
