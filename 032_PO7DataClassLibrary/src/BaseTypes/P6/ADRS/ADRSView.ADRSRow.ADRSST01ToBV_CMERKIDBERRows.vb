' Adds typed accessors to the nested ADRSRow type, both for its own columns and for several child
' tables linked to it by key. Each scalar property reads or writes one column of the owning
' ADRSTable through the row's generic Get and Set. Child rows are found through an index on the
' child table's REFPKEY column, matched against this row's PKEY. The _Row accessors return the
' child at a position and, when asked, append blank children until that position exists, while the
' _Rows accessors enumerate the children. The El and Id properties build on the _Row accessors, so
' reading through them never creates rows and writing always does.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.P6.ADRS

    Partial Public Class ADRSView
        Inherits ObroFen.Data.Specialized.ModelView


        Partial Public Class ADRSTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class ADRSRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Every scalar property below follows one pattern. The row's _container is cast to
                ''' ADRSView.ADRSTable to reach the column object, and the value passes through the
                ''' generic Get or Set. The type argument used is the property's own type, so it
                ''' decides how the column value is read and written.
                ''' </summary>
                Public Property ZUWVORNAME As String
                    Get
                        ' DirectCast throws InvalidCastException if the row's container is some
                        ' other table type; a container of Nothing makes the member access on the
                        ' cast result fail with NullReferenceException instead.
                        Return Me.[Get](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).ZUWVORNAMEColumn)
                    End Get
                    Set(ByVal value As String)
                        ' The setter passes the value to Set unchanged; this property itself does
                        ' no trimming, range or length check.
                        Me.[Set](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).ZUWVORNAMEColumn, value)
                    End Set
                End Property

                Public Property ZUWBLAND As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).ZUWBLANDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).ZUWBLANDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Date is a value type, so unlike the String properties this one always yields a
                ''' Date value rather than a null reference.
                ''' </summary>
                Public Property LZHLGDATUM As Date
                    Get
                        Return Me.[Get](Of Date)(DirectCast(Me._container, ADRSView.ADRSTable).LZHLGDATUMColumn)
                    End Get
                    Set(ByVal value As Date)
                        Me.[Set](Of Date)(DirectCast(Me._container, ADRSView.ADRSTable).LZHLGDATUMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and written as Decimal through Get(Of Decimal), the same generic path the
                ''' Integer and String properties use with their own types.
                ''' </summary>
                Public Property LZHLGBETR As Decimal
                    Get
                        Return Me.[Get](Of Decimal)(DirectCast(Me._container, ADRSView.ADRSTable).LZHLGBETRColumn)
                    End Get
                    Set(ByVal value As Decimal)
                        Me.[Set](Of Decimal)(DirectCast(Me._container, ADRSView.ADRSTable).LZHLGBETRColumn, value)
                    End Set
                End Property

                Public Property CHARSET As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).CHARSETColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).CHARSETColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer columns like this one go through Get(Of Integer), so the result is never
                ''' a null reference.
                ''' </summary>
                Public Property ZUSERINNZEIT As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).ZUSERINNZEITColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).ZUSERINNZEITColumn, value)
                    End Set
                End Property

                Public Property MAHNMITRG As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).MAHNMITRGColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).MAHNMITRGColumn, value)
                    End Set
                End Property

                Public Property DTAEXTRABEGUENNAME As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).DTAEXTRABEGUENNAMEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).DTAEXTRABEGUENNAMEColumn, value)
                    End Set
                End Property

                Public Property DTAEXTRABEGUENSTRASSE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).DTAEXTRABEGUENSTRASSEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).DTAEXTRABEGUENSTRASSEColumn, value)
                    End Set
                End Property

                Public Property DTAEXTRABEGUENPLZORT As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).DTAEXTRABEGUENPLZORTColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).DTAEXTRABEGUENPLZORTColumn, value)
                    End Set
                End Property

                Public Property ZUWTITEL As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).ZUWTITELColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).ZUWTITELColumn, value)
                    End Set
                End Property

                Public Property KRESKONTOPZ As Decimal
                    Get
                        Return Me.[Get](Of Decimal)(DirectCast(Me._container, ADRSView.ADRSTable).KRESKONTOPZColumn)
                    End Get
                    Set(ByVal value As Decimal)
                        Me.[Set](Of Decimal)(DirectCast(Me._container, ADRSView.ADRSTable).KRESKONTOPZColumn, value)
                    End Set
                End Property

                Public Property TAXZHLZIELMAX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).TAXZHLZIELMAXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).TAXZHLZIELMAXColumn, value)
                    End Set
                End Property

                Public Property SRECFBRIEF As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).SRECFBRIEFColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).SRECFBRIEFColumn, value)
                    End Set
                End Property

                Public Property VST As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).VSTColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).VSTColumn, value)
                    End Set
                End Property

                Public Property ZUSERINNBEZ As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).ZUSERINNBEZColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).ZUSERINNBEZColumn, value)
                    End Set
                End Property

                Public Property DEBKTOBLJAHRESW As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).DEBKTOBLJAHRESWColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).DEBKTOBLJAHRESWColumn, value)
                    End Set
                End Property

                Public Property KREKTOBLJAHRESW As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).KREKTOBLJAHRESWColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).KREKTOBLJAHRESWColumn, value)
                    End Set
                End Property

                Public Property KNDCDRGALLGFBRIEF As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).KNDCDRGALLGFBRIEFColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).KNDCDRGALLGFBRIEFColumn, value)
                    End Set
                End Property

                Public Property KNDCDRGTAXFBRIEF As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).KNDCDRGTAXFBRIEFColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).KNDCDRGTAXFBRIEFColumn, value)
                    End Set
                End Property

                Public Property TAXZHLZIELFLL0 As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).TAXZHLZIELFLL0Column)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).TAXZHLZIELFLL0Column, value)
                    End Set
                End Property

                Public Property PLZPOSTFACH As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).PLZPOSTFACHColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).PLZPOSTFACHColumn, value)
                    End Set
                End Property

                Public Property WBERAUFSCHLNURAUSL As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).WBERAUFSCHLNURAUSLColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).WBERAUFSCHLNURAUSLColumn, value)
                    End Set
                End Property

                Public Property WBERAUFSCHLNURFW As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).WBERAUFSCHLNURFWColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).WBERAUFSCHLNURFWColumn, value)
                    End Set
                End Property

                Public Property BEREICH As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).BEREICHColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).BEREICHColumn, value)
                    End Set
                End Property

                Public Property ORTPOSTFACH As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).ORTPOSTFACHColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, ADRSView.ADRSTable).ORTPOSTFACHColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The value is handled as a Byte() array reference rather than a scalar; this
                ''' property neither copies nor inspects the array before handing it on.
                ''' </summary>
                Public Property IMAGE As Byte()
                    Get
                        Return Me.[Get](Of Byte())(DirectCast(Me._container, ADRSView.ADRSTable).IMAGEColumn)
                    End Get
                    Set(ByVal value As Byte())
                        Me.[Set](Of Byte())(DirectCast(Me._container, ADRSView.ADRSTable).IMAGEColumn, value)
                    End Set
                End Property

                Public Property NATPERSON As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).NATPERSONColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(Me._container, ADRSView.ADRSTable).NATPERSONColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Declared Default, so indexing the row directly, as row(0) or row(0, True),
                ''' resolves to this accessor for the ADRSST01 child table. It returns the child at
                ''' position rowIndex among the ADRSST01 rows whose REFPKEY equals this row's PKEY.
                ''' With ensureRow False a missing position yields Nothing; with ensureRow True
                ''' blank children are appended until the position exists.
                ''' </summary>
                Default Public ReadOnly Property ADRSST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ADRSST01View.ADRSST01Table.ADRSST01Row
                    Get
                        ' The child table is looked up by the string key ADRSST01 and cast to its
                        ' typed table, so the key and the cast type must name the same table or
                        ' DirectCast throws.
                        Dim table = DirectCast(Me.GetSafeChildTableProperties("ADRSST01"), ADRSST01View.ADRSST01Table)
                        ' Rows(Me.PKEY) on the REFPKEY index gives only this row's children, and
                        ' rowIndex is a position in that collection, not a value of the IDX
                        ' column.
                        Dim rows = table.IndexContainer _
                            .GetIndex(table.REFPKEYColumn) _
                            .Rows(Me.PKEY)

                        Dim row As ADRSST01View.ADRSST01Table.ADRSST01Row
                        ' Count greater than rowIndex means the position already exists; for
                        ' example, with 3 children and rowIndex 2 the third child is returned
                        ' directly.
                        If rows.Count > rowIndex Then
                            row = rows(rowIndex)
                        ElseIf ensureRow Then
                            ' Each pass appends one child, and the loop ends once the collection
                            ' taken from the index counts more than rowIndex rows, so it depends
                            ' on AddRow making each new row appear in that same collection.
                            ' Example: with no children and rowIndex 2, rows with IDX 0, 1 and 2
                            ' are added and the last one, IDX 2, is returned.
                            Do
                                row = table.NewRow
                                ' Each new child gets a fresh GUID in the N format, 32 hex digits
                                ' without hyphens, as its own PKEY.
                                row.PKEY = Guid.NewGuid.ToString("N")
                                ' Setting REFPKEY to the parent's PKEY is what places the row in
                                ' this parent's group of the index, and so what lets the count
                                ' that ends the loop grow.
                                row.REFPKEY = Me.PKEY
                                ' IDX is the count before adding, so appended rows number on from
                                ' the existing count; only PKEY, REFPKEY and IDX are set, and
                                ' every other column keeps whatever NewRow gave it.
                                row.IDX = rows.Count
                                table.AddRow(row)
                            Loop Until rows.Count > rowIndex
                        Else
                            ' Without ensureRow a missing position gives Nothing, which the El
                            ' getters pass on as a Nothing result through the ?. operator.
                            row = Nothing
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates the ADRSST01 children of this row from the same REFPKEY lookup the
                ''' positional accessor uses; unlike that accessor with ensureRow True, reading here
                ''' never adds rows.
                ''' </summary>
                Public ReadOnly Property ADRSST01_Rows As IEnumerable(Of ADRSST01View.ADRSST01Table.ADRSST01Row)
                    Get
                        Dim table = DirectCast(Me.GetSafeChildTableProperties("ADRSST01"), ADRSST01View.ADRSST01Table)
                        ' The With block only shortens the call: AsEnumerable is applied to the
                        ' collection returned by Rows(Me.PKEY) and typed to the ADRSST01 row
                        ' class.
                        With table.IndexContainer _
                            .GetIndex(table.REFPKEYColumn) _
                            .Rows(Me.PKEY)
                            Return .AsEnumerable(Of ADRSST01View.ADRSST01Table.ADRSST01Row)
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup-or-append logic as the ADRSST01 accessor, applied to the ADRSST02
                ''' child table; it is not the Default member, so it must be called by name.
                ''' </summary>
                Public ReadOnly Property ADRSST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ADRSST02View.ADRSST02Table.ADRSST02Row
                    Get
                        Dim table = DirectCast(Me.GetSafeChildTableProperties("ADRSST02"), ADRSST02View.ADRSST02Table)
                        Dim rows = table.IndexContainer _
                            .GetIndex(table.REFPKEYColumn) _
                            .Rows(Me.PKEY)

                        Dim row As ADRSST02View.ADRSST02Table.ADRSST02Row
                        If rows.Count > rowIndex Then
                            row = rows(rowIndex)
                        ElseIf ensureRow Then
                            Do
                                row = table.NewRow
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                ' As with ADRSST01, IDX continues from the number of children
                                ' already present for this parent.
                                row.IDX = rows.Count
                                table.AddRow(row)
                            Loop Until rows.Count > rowIndex
                        Else
                            row = Nothing
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates the ADRSST02 children of this row through the REFPKEY index without
                ''' creating any.
                ''' </summary>
                Public ReadOnly Property ADRSST02_Rows As IEnumerable(Of ADRSST02View.ADRSST02Table.ADRSST02Row)
                    Get
                        Dim table = DirectCast(Me.GetSafeChildTableProperties("ADRSST02"), ADRSST02View.ADRSST02Table)
                        With table.IndexContainer _
                            .GetIndex(table.REFPKEYColumn) _
                            .Rows(Me.PKEY)
                            Return .AsEnumerable(Of ADRSST02View.ADRSST02Table.ADRSST02Row)
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Positional accessor for ADRSST03 children; a call with ensureRow True and a
                ''' large rowIndex appends every missing row up to that position, not just one.
                ''' </summary>
                Public ReadOnly Property ADRSST03_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ADRSST03View.ADRSST03Table.ADRSST03Row
                    Get
                        Dim table = DirectCast(Me.GetSafeChildTableProperties("ADRSST03"), ADRSST03View.ADRSST03Table)
                        Dim rows = table.IndexContainer _
                            .GetIndex(table.REFPKEYColumn) _
                            .Rows(Me.PKEY)

                        Dim row As ADRSST03View.ADRSST03Table.ADRSST03Row
                        If rows.Count > rowIndex Then
                            row = rows(rowIndex)
                        ElseIf ensureRow Then
                            Do
                                row = table.NewRow
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                row.IDX = rows.Count
                                table.AddRow(row)
                            Loop Until rows.Count > rowIndex
                        Else
                            row = Nothing
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates the ADRSST03 children of this row through the REFPKEY index; no rows
                ''' are created.
                ''' </summary>
                Public ReadOnly Property ADRSST03_Rows As IEnumerable(Of ADRSST03View.ADRSST03Table.ADRSST03Row)
                    Get
                        Dim table = DirectCast(Me.GetSafeChildTableProperties("ADRSST03"), ADRSST03View.ADRSST03Table)
                        With table.IndexContainer _
                            .GetIndex(table.REFPKEYColumn) _
                            .Rows(Me.PKEY)
                            Return .AsEnumerable(Of ADRSST03View.ADRSST03Table.ADRSST03Row)
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Positional accessor for ADRSST04 children with the same rules: an existing
                ''' position is returned, a missing one gives Nothing or is filled by appending
                ''' rows.
                ''' </summary>
                Public ReadOnly Property ADRSST04_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ADRSST04View.ADRSST04Table.ADRSST04Row
                    Get
                        Dim table = DirectCast(Me.GetSafeChildTableProperties("ADRSST04"), ADRSST04View.ADRSST04Table)
                        Dim rows = table.IndexContainer _
                            .GetIndex(table.REFPKEYColumn) _
                            .Rows(Me.PKEY)

                        Dim row As ADRSST04View.ADRSST04Table.ADRSST04Row
                        If rows.Count > rowIndex Then
                            row = rows(rowIndex)
                        ElseIf ensureRow Then
                            Do
                                row = table.NewRow
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                row.IDX = rows.Count
                                table.AddRow(row)
                            Loop Until rows.Count > rowIndex
                        Else
                            row = Nothing
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates the ADRSST04 children of this row through the REFPKEY index; no rows
                ''' are created.
                ''' </summary>
                Public ReadOnly Property ADRSST04_Rows As IEnumerable(Of ADRSST04View.ADRSST04Table.ADRSST04Row)
                    Get
                        Dim table = DirectCast(Me.GetSafeChildTableProperties("ADRSST04"), ADRSST04View.ADRSST04Table)
                        With table.IndexContainer _
                            .GetIndex(table.REFPKEYColumn) _
                            .Rows(Me.PKEY)
                            Return .AsEnumerable(Of ADRSST04View.ADRSST04Table.ADRSST04Row)
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Positional accessor for the BV_ANSPGRLFDNRBER children, the table behind the
                ''' four El properties that follow. Those getters call it with ensureRow False, and
                ''' the setters call it with True.
                ''' </summary>
                Public ReadOnly Property BV_ANSPGRLFDNRBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow
                    Get
                        Dim table = DirectCast(Me.GetSafeChildTableProperties("BV_ANSPGRLFDNRBER"), BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable)
                        Dim rows = table.IndexContainer _
                            .GetIndex(table.REFPKEYColumn) _
                            .Rows(Me.PKEY)

                        Dim row As BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow
                        If rows.Count > rowIndex Then
                            row = rows(rowIndex)
                        ElseIf ensureRow Then
                            Do
                                row = table.NewRow
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                row.IDX = rows.Count
                                table.AddRow(row)
                            Loop Until rows.Count > rowIndex
                        Else
                            row = Nothing
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates all BV_ANSPGRLFDNRBER children of this row, the same set the El
                ''' properties address by position.
                ''' </summary>
                Public ReadOnly Property BV_ANSPGRLFDNRBER_Rows As IEnumerable(Of BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow)
                    Get
                        Dim table = DirectCast(Me.GetSafeChildTableProperties("BV_ANSPGRLFDNRBER"), BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable)
                        With table.IndexContainer _
                            .GetIndex(table.REFPKEYColumn) _
                            .Rows(Me.PKEY)
                            Return .AsEnumerable(Of BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow)
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Indexed view of the ANSPGRLFDNR column across this row's BV_ANSPGRLFDNRBER
                ''' children, where index is the child's position under this parent.
                ''' </summary>
                Public Property ANSPGRLFDNREl(ByVal index As Integer) As String
                    Get
                        ' The ?. operator returns Nothing when no child exists at that position,
                        ' so reading past the end neither throws nor creates rows.
                        Return Me.BV_ANSPGRLFDNRBER_Row(index, False)?.ANSPGRLFDNR
                    End Get
                    Set(ByVal value As String)
                        ' Writing creates missing children first. Setting index 3 on a row with
                        ' one child appends children at positions 1, 2 and 3 and writes only the
                        ' last, leaving 1 and 2 with just their keys and IDX.
                        Me.BV_ANSPGRLFDNRBER_Row(index, True).ANSPGRLFDNR = value
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern as ANSPGRLFDNREl for the ANSPGRMITGL column: reading never creates,
                ''' writing always does. Values written under one index through any of these four
                ''' properties therefore land on one shared child row.
                ''' </summary>
                Public Property ANSPGRMITGLEl(ByVal index As Integer) As String
                    Get
                        Return Me.BV_ANSPGRLFDNRBER_Row(index, False)?.ANSPGRMITGL
                    End Get
                    Set(ByVal value As String)
                        Me.BV_ANSPGRLFDNRBER_Row(index, True).ANSPGRMITGL = value
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern for ANSPGRKRZNAME on the child at the given position.
                ''' </summary>
                Public Property ANSPGRKRZNAMEEl(ByVal index As Integer) As String
                    Get
                        Return Me.BV_ANSPGRLFDNRBER_Row(index, False)?.ANSPGRKRZNAME
                    End Get
                    Set(ByVal value As String)
                        Me.BV_ANSPGRLFDNRBER_Row(index, True).ANSPGRKRZNAME = value
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern for ANSPGRANSAUFB; a write here can also create the child that the
                ''' other three El properties then read.
                ''' </summary>
                Public Property ANSPGRANSAUFBEl(ByVal index As Integer) As String
                    Get
                        Return Me.BV_ANSPGRLFDNRBER_Row(index, False)?.ANSPGRANSAUFB
                    End Get
                    Set(ByVal value As String)
                        Me.BV_ANSPGRLFDNRBER_Row(index, True).ANSPGRANSAUFB = value
                    End Set
                End Property

                ''' <summary>
                ''' Positional accessor for BV_CMERKIDBER children, used by CMERKId and the Integer
                ''' overloads of CMERKEl and CMERKDTEl; IDDB is not set on the rows it appends.
                ''' </summary>
                Public ReadOnly Property BV_CMERKIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow
                    Get
                        Dim table = DirectCast(Me.GetSafeChildTableProperties("BV_CMERKIDBER"), BV_CMERKIDBERView.BV_CMERKIDBERTable)
                        Dim rows = table.IndexContainer _
                            .GetIndex(table.REFPKEYColumn) _
                            .Rows(Me.PKEY)

                        Dim row As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow
                        If rows.Count > rowIndex Then
                            row = rows(rowIndex)
                        ElseIf ensureRow Then
                            Do
                                row = table.NewRow
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                row.IDX = rows.Count
                                table.AddRow(row)
                            Loop Until rows.Count > rowIndex
                        Else
                            row = Nothing
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Overload that selects children by the pair of this row's PKEY and an IDDB value.
                ''' skipRows picks the nth match, so with skipRows 0 the first child carrying that
                ''' id is returned.
                ''' </summary>
                Public ReadOnly Property BV_CMERKIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow
                    Get
                        Dim table = DirectCast(Me.GetSafeChildTableProperties("BV_CMERKIDBER"), BV_CMERKIDBERView.BV_CMERKIDBERTable)
                        ' This lookup uses a two-column index on REFPKEY and IDDB, so rows holds
                        ' only the children of this parent with that id, and positions count
                        ' within that subset.
                        Dim rows = table.IndexContainer _
                            .GetIndex(table.REFPKEYColumn, table.IDDBColumn) _
                            .Rows(Me.PKEY, id)

                        Dim row As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow
                        ' Example: with two children carrying id A, skipRows 1 returns the second.
                        ' skipRows 2 returns Nothing, or with ensureRow True appends one more row
                        ' with id A.
                        If rows.Count > skipRows Then
                            row = rows(skipRows)
                        ElseIf ensureRow Then
                            Do
                                row = table.NewRow
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                ' IDX here is the number of children sharing this id, not the
                                ' number of all children of the parent, so rows appended under
                                ' different ids can carry the same IDX values.
                                row.IDX = rows.Count
                                ' IDDB must be set before AddRow so the new row falls into the
                                ' (PKEY, id) group; otherwise it would not match this lookup and
                                ' would not raise the count that ends the loop.
                                row.IDDB = id
                                table.AddRow(row)
                            Loop Until rows.Count > skipRows
                        Else
                            row = Nothing
                        End If

                        Return row
                    End Get
                End Property


                ''' <summary>
                ''' Enumerates every BV_CMERKIDBER child of this row regardless of id, through the
                ''' single-column REFPKEY index.
                ''' </summary>
                Public ReadOnly Property BV_CMERKIDBER_Rows As IEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
                    Get
                        Dim table = DirectCast(Me.GetSafeChildTableProperties("BV_CMERKIDBER"), BV_CMERKIDBERView.BV_CMERKIDBERTable)
                        With table.IndexContainer _
                            .GetIndex(table.REFPKEYColumn) _
                            .Rows(Me.PKEY)
                            Return .AsEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates only the children whose IDDB equals id, using the same two-column
                ''' index as the id-based positional accessor; nothing is created.
                ''' </summary>
                Public ReadOnly Property BV_CMERKIDBER_Rows(ByVal id As String) As IEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
                    Get
                        Dim table = DirectCast(Me.GetSafeChildTableProperties("BV_CMERKIDBER"), BV_CMERKIDBERView.BV_CMERKIDBERTable)
                        With table.IndexContainer _
                            .GetIndex(table.REFPKEYColumn, table.IDDBColumn) _
                            .Rows(Me.PKEY, id)
                            Return .AsEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Reads or writes the id stored on the child at a position. The setter creates
                ''' missing positions first, and the value written then decides which id-based
                ''' lookups find that child.
                ''' </summary>
                Public Property CMERKId(ByVal index As Integer) As String
                    Get
                        Return Me.BV_CMERKIDBER_Row(index, False)?.IDDB
                    End Get
                    Set(ByVal value As String)
                        Me.BV_CMERKIDBER_Row(index, True).IDDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Addresses the CMERK value by id rather than by position; skipRows chooses among
                ''' several children with the same id, as in the id-based accessor.
                ''' </summary>
                Public Property CMERKEl(ByVal id As String, Optional skipRows As Integer = 0) As String
                    Get
                        ' The empty argument leaves ensureRow at its default of False, so reading
                        ' an absent id returns Nothing and creates nothing.
                        Return Me.BV_CMERKIDBER_Row(id, , skipRows)?.CMERK
                    End Get
                    Set(ByVal value As String)
                        ' Writing to an id with no child appends one carrying that id. With
                        ' skipRows 1 and no existing match it appends two, both with that id, and
                        ' writes the second.
                        Me.BV_CMERKIDBER_Row(id, True, skipRows).CMERK = value
                    End Set
                End Property


                ''' <summary>
                ''' VB picks the overload by argument type: an Integer selects this positional one
                ''' and a String selects the id-based one, so a number meant as an id must be passed
                ''' as a String.
                ''' </summary>
                Public Property CMERKEl(ByVal index As Integer) As String
                    Get
                        Return Me.BV_CMERKIDBER_Row(index, False)?.CMERK
                    End Get
                    Set(ByVal value As String)
                        Me.BV_CMERKIDBER_Row(index, True).CMERK = value
                    End Set
                End Property


                ''' <summary>
                ''' CMERKDT addressed by id, with the same skipRows and create-on-write rules as the
                ''' id-based CMERKEl.
                ''' </summary>
                Public Property CMERKDTEl(ByVal id As String, Optional skipRows As Integer = 0) As String
                    Get
                        ' Reading leaves ensureRow False, so an absent id or skipRows position
                        ' returns Nothing.
                        Return Me.BV_CMERKIDBER_Row(id, , skipRows)?.CMERKDT
                    End Get
                    Set(ByVal value As String)
                        Me.BV_CMERKIDBER_Row(id, True, skipRows).CMERKDT = value
                    End Set
                End Property


                ''' <summary>
                ''' Positional access to CMERKDT, sharing its child row with CMERKEl and CMERKId at
                ''' the same index.
                ''' </summary>
                Public Property CMERKDTEl(ByVal index As Integer) As String
                    Get
                        Return Me.BV_CMERKIDBER_Row(index, False)?.CMERKDT
                    End Get
                    Set(ByVal value As String)
                        ' Writing at a missing position appends children without an IDDB, so they
                        ' are found by position but not by any id lookup until CMERKId sets one.
                        Me.BV_CMERKIDBER_Row(index, True).CMERKDT = value
                    End Set
                End Property

            End Class
        End Class
    End Class
End Namespace
