' Exposes a row type whose own columns are PKEY, REFPKEY and IDX, plus seven string values that
' each live in a separate child table rather than in the row itself. Each child value has three
' parts: an accessor that finds the child row whose REFPKEY equals this row's PKEY, creating and
' adding one on the first read; a property that reads and writes that child's VALUEDB; and a
' read-only _DESC property that returns the child's VALUE. PKEY must be set before any child
' accessor is used, because it is the lookup key and is also copied into every new child.
Imports ObroFen.Common
Imports ObroFen.Data.Collections
Namespace BaseTypes.P6.RENNETO
Partial Public Class BV_BETRAEGEView
    Inherits ObroFen.Data.Specialized.ModelView
    Partial Public Class BV_BETRAEGETable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' The row reaches its own table through the inherited _container and casts it to
        ''' BV_BETRAEGETable on every access to obtain the column objects.
        ''' </summary>
        Public Class BV_BETRAEGERow
            Inherits ObroFen.Data.ModelRow
            ''' <summary>
            ''' The table passed in becomes the container that every property below casts back to
            ''' BV_BETRAEGETable.
            ''' </summary>
            Public Sub New(ByVal table As BV_BETRAEGETable)
                MyBase.New(table)
            End Sub
            ''' <summary>
            ''' PKEY is this row's key, and it is the value that child rows store in their REFPKEY
            ''' to point back here.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, BV_BETRAEGETable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BETRAEGETable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY is stored in this row's own column, and none of the child lookups below use
            ''' it; they key on PKEY instead.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, BV_BETRAEGETable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_BETRAEGETable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The value returned by [Get] is converted to Integer by the property's declared type.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, BV_BETRAEGETable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, BV_BETRAEGETable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reading this property can modify data: if no EWNETTOBER row points at this row yet,
            ''' one is created and added to the child table, so even a plain display read leaves a
            ''' new child row behind.
            ''' </summary>
            Public ReadOnly Property EWNETTOBER_Row() As EWNETTOBERTable.EWNETTOBERRow
                Get
                    ' The child table is found by its name, so the string passed here must match
                    ' the registered child table name.
                    Dim childIdxTbl As EWNETTOBERTable = CType(GetSafeChildTableProperties("EWNETTOBER"), EWNETTOBERTable)
                    ' The index on the child table's REFPKEY column returns every child row whose
                    ' REFPKEY equals this row's PKEY, so the lookup avoids scanning the whole
                    ' table.
                    Dim rowColl As ModelRowCollection = childIdxTbl.IndexContainer.GetIndex(childIdxTbl.REFPKEYColumn).Rows(PKEY)
                    ' An empty result means this parent has no child yet, so one is built on
                    ' demand instead of returning Nothing.
                    If rowColl.Count = 0 Then
                        Dim row As EWNETTOBERTable.EWNETTOBERRow = CType(childIdxTbl.NewRow, EWNETTOBERTable.EWNETTOBERRow)
                        ' The "N" format yields 32 hex digits without hyphens, and that string
                        ' becomes the new child's own key.
                        row.PKEY = System.Guid.NewGuid.ToString("N")
                        ' Copying PKEY here is what lets the index lookup above find this same
                        ' child on the next read, so repeated reads return one row instead of
                        ' creating another each time.
                        row.REFPKEY = PKEY
                        ' The row must be added to the table for the index to see it; a row
                        ' returned without AddRow would be recreated on every access.
                        childIdxTbl.AddRow(row)
                        Return row
                    Else
                        ' If several children share this REFPKEY, only the first one the index
                        ' returns is used and the others are ignored.
                        Return CType(rowColl(0), EWNETTOBERTable.EWNETTOBERRow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' The getter returns the child's VALUEDB, which means a first read creates the child
            ''' row and returns whatever a fresh child row holds.
            ''' </summary>
            Public Property EWNETTO() As String
                Get
                    Return EWNETTOBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' The accessor is read once into a local because each reference to it reruns
                    ' the index lookup and could create a row.
                    Dim EWNETTOBER_Row = Me.EWNETTOBER_Row
                    ' The write happens only when CommonFunctions.Compare.String reports a
                    ' difference. For example, if VALUEDB is "90" and the new value is "100", both
                    ' fields become "100"; setting "100" again changes nothing.
                    If Not CommonFunctions.Compare.String(EWNETTOBER_Row.VALUEDB, value) Then
                        EWNETTOBER_Row.VALUEDB = value
                        ' VALUE receives the same string as VALUEDB, so after a set through this
                        ' property, EWNETTO_DESC returns exactly what was stored.
                        EWNETTOBER_Row.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Returns the child's VALUE, which equals VALUEDB after a set through EWNETTO but can
            ''' differ if VALUE was changed elsewhere.
            ''' </summary>
            Public ReadOnly Property EWNETTO_DESC() As String
                Get
                    Return EWNETTOBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Uses the same lookup-or-create steps as EWNETTOBER_Row, this time against the child
            ''' table named "EWBRUTTOBER".
            ''' </summary>
            Public ReadOnly Property EWBRUTTOBER_Row() As EWBRUTTOBERTable.EWBRUTTOBERRow
                Get
                    Dim childIdxTbl As EWBRUTTOBERTable = CType(GetSafeChildTableProperties("EWBRUTTOBER"), EWBRUTTOBERTable)
                    Dim rowColl As ModelRowCollection = childIdxTbl.IndexContainer.GetIndex(childIdxTbl.REFPKEYColumn).Rows(PKEY)
                    If rowColl.Count = 0 Then
                        Dim row As EWBRUTTOBERTable.EWBRUTTOBERRow = CType(childIdxTbl.NewRow, EWBRUTTOBERTable.EWBRUTTOBERRow)
                        row.PKEY = System.Guid.NewGuid.ToString("N")
                        row.REFPKEY = PKEY
                        childIdxTbl.AddRow(row)
                        Return row
                    Else
                        Return CType(rowColl(0), EWBRUTTOBERTable.EWBRUTTOBERRow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Reads and writes VALUEDB of the EWBRUTTOBER child, and the setter writes only when
            ''' the value actually differs.
            ''' </summary>
            Public Property EWBRUTTO() As String
                Get
                    Return EWBRUTTOBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim EWBRUTTOBER_Row = Me.EWBRUTTOBER_Row
                    If Not CommonFunctions.Compare.String(EWBRUTTOBER_Row.VALUEDB, value) Then
                        EWBRUTTOBER_Row.VALUEDB = value
                        EWBRUTTOBER_Row.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUE from the same child row, so merely displaying it can add that row.
            ''' </summary>
            Public ReadOnly Property EWBRUTTO_DESC() As String
                Get
                    Return EWBRUTTOBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Finds or creates the "FWBRUTTOBER" child keyed by this row's PKEY.
            ''' </summary>
            Public ReadOnly Property FWBRUTTOBER_Row() As FWBRUTTOBERTable.FWBRUTTOBERRow
                Get
                    Dim childIdxTbl As FWBRUTTOBERTable = CType(GetSafeChildTableProperties("FWBRUTTOBER"), FWBRUTTOBERTable)
                    Dim rowColl As ModelRowCollection = childIdxTbl.IndexContainer.GetIndex(childIdxTbl.REFPKEYColumn).Rows(PKEY)
                    If rowColl.Count = 0 Then
                        Dim row As FWBRUTTOBERTable.FWBRUTTOBERRow = CType(childIdxTbl.NewRow, FWBRUTTOBERTable.FWBRUTTOBERRow)
                        row.PKEY = System.Guid.NewGuid.ToString("N")
                        row.REFPKEY = PKEY
                        childIdxTbl.AddRow(row)
                        Return row
                    Else
                        Return CType(rowColl(0), FWBRUTTOBERTable.FWBRUTTOBERRow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' The setter updates VALUEDB and VALUE together, keeping FWBRUTTO and FWBRUTTO_DESC
            ''' equal after each change made here.
            ''' </summary>
            Public Property FWBRUTTO() As String
                Get
                    Return FWBRUTTOBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim FWBRUTTOBER_Row = Me.FWBRUTTOBER_Row
                    If Not CommonFunctions.Compare.String(FWBRUTTOBER_Row.VALUEDB, value) Then
                        FWBRUTTOBER_Row.VALUEDB = value
                        FWBRUTTOBER_Row.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Creates the FWBRUTTOBER child if it is missing before returning its VALUE.
            ''' </summary>
            Public ReadOnly Property FWBRUTTO_DESC() As String
                Get
                    Return FWBRUTTOBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Finds or creates the "FWNETTOBER" child through the REFPKEY index, adding a new
            ''' GUID-keyed row when none exists.
            ''' </summary>
            Public ReadOnly Property FWNETTOBER_Row() As FWNETTOBERTable.FWNETTOBERRow
                Get
                    Dim childIdxTbl As FWNETTOBERTable = CType(GetSafeChildTableProperties("FWNETTOBER"), FWNETTOBERTable)
                    Dim rowColl As ModelRowCollection = childIdxTbl.IndexContainer.GetIndex(childIdxTbl.REFPKEYColumn).Rows(PKEY)
                    If rowColl.Count = 0 Then
                        Dim row As FWNETTOBERTable.FWNETTOBERRow = CType(childIdxTbl.NewRow, FWNETTOBERTable.FWNETTOBERRow)
                        row.PKEY = System.Guid.NewGuid.ToString("N")
                        row.REFPKEY = PKEY
                        childIdxTbl.AddRow(row)
                        Return row
                    Else
                        Return CType(rowColl(0), FWNETTOBERTable.FWNETTOBERRow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' An unchanged value leaves the FWNETTOBER child untouched, so assigning the current
            ''' value again does not modify the row.
            ''' </summary>
            Public Property FWNETTO() As String
                Get
                    Return FWNETTOBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim FWNETTOBER_Row = Me.FWNETTOBER_Row
                    If Not CommonFunctions.Compare.String(FWNETTOBER_Row.VALUEDB, value) Then
                        FWNETTOBER_Row.VALUEDB = value
                        FWNETTOBER_Row.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE rather than VALUEDB from the FWNETTOBER child.
            ''' </summary>
            Public ReadOnly Property FWNETTO_DESC() As String
                Get
                    Return FWNETTOBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Finds or creates the "USTSLBER" child, matching on this row's PKEY.
            ''' </summary>
            Public ReadOnly Property USTSLBER_Row() As USTSLBERTable.USTSLBERRow
                Get
                    Dim childIdxTbl As USTSLBERTable = CType(GetSafeChildTableProperties("USTSLBER"), USTSLBERTable)
                    Dim rowColl As ModelRowCollection = childIdxTbl.IndexContainer.GetIndex(childIdxTbl.REFPKEYColumn).Rows(PKEY)
                    If rowColl.Count = 0 Then
                        Dim row As USTSLBERTable.USTSLBERRow = CType(childIdxTbl.NewRow, USTSLBERTable.USTSLBERRow)
                        row.PKEY = System.Guid.NewGuid.ToString("N")
                        row.REFPKEY = PKEY
                        childIdxTbl.AddRow(row)
                        Return row
                    Else
                        Return CType(rowColl(0), USTSLBERTable.USTSLBERRow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Stores USTSL as a string in the USTSLBER child; no parsing or range check happens
            ''' here.
            ''' </summary>
            Public Property USTSL() As String
                Get
                    Return USTSLBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim USTSLBER_Row = Me.USTSLBER_Row
                    If Not CommonFunctions.Compare.String(USTSLBER_Row.VALUEDB, value) Then
                        USTSLBER_Row.VALUEDB = value
                        USTSLBER_Row.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE from the USTSLBER child, which this class sets only together with
            ''' VALUEDB.
            ''' </summary>
            Public ReadOnly Property USTSL_DESC() As String
                Get
                    Return USTSLBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Finds or creates the "EWUSTBETRAGBER" child; reading this before PKEY is set would
            ''' key the lookup and any new child on an unset value.
            ''' </summary>
            Public ReadOnly Property EWUSTBETRAGBER_Row() As EWUSTBETRAGBERTable.EWUSTBETRAGBERRow
                Get
                    Dim childIdxTbl As EWUSTBETRAGBERTable = CType(GetSafeChildTableProperties("EWUSTBETRAGBER"), EWUSTBETRAGBERTable)
                    Dim rowColl As ModelRowCollection = childIdxTbl.IndexContainer.GetIndex(childIdxTbl.REFPKEYColumn).Rows(PKEY)
                    If rowColl.Count = 0 Then
                        Dim row As EWUSTBETRAGBERTable.EWUSTBETRAGBERRow = CType(childIdxTbl.NewRow, EWUSTBETRAGBERTable.EWUSTBETRAGBERRow)
                        row.PKEY = System.Guid.NewGuid.ToString("N")
                        row.REFPKEY = PKEY
                        childIdxTbl.AddRow(row)
                        Return row
                    Else
                        Return CType(rowColl(0), EWUSTBETRAGBERTable.EWUSTBETRAGBERRow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' The setter caches the child row once, compares, and writes both fields only on a
            ''' difference.
            ''' </summary>
            Public Property EWUSTBETRAG() As String
                Get
                    Return EWUSTBETRAGBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim EWUSTBETRAGBER_Row = Me.EWUSTBETRAGBER_Row
                    If Not CommonFunctions.Compare.String(EWUSTBETRAGBER_Row.VALUEDB, value) Then
                        EWUSTBETRAGBER_Row.VALUEDB = value
                        EWUSTBETRAGBER_Row.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE from the EWUSTBETRAGBER child, creating that child first if none
            ''' exists.
            ''' </summary>
            Public ReadOnly Property EWUSTBETRAG_DESC() As String
                Get
                    Return EWUSTBETRAGBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' This last child accessor has the same steps: an index lookup by PKEY, then either
            ''' the first match or a new row added to the "FWUSTBETRAGBER" table.
            ''' </summary>
            Public ReadOnly Property FWUSTBETRAGBER_Row() As FWUSTBETRAGBERTable.FWUSTBETRAGBERRow
                Get
                    Dim childIdxTbl As FWUSTBETRAGBERTable = CType(GetSafeChildTableProperties("FWUSTBETRAGBER"), FWUSTBETRAGBERTable)
                    Dim rowColl As ModelRowCollection = childIdxTbl.IndexContainer.GetIndex(childIdxTbl.REFPKEYColumn).Rows(PKEY)
                    If rowColl.Count = 0 Then
                        Dim row As FWUSTBETRAGBERTable.FWUSTBETRAGBERRow = CType(childIdxTbl.NewRow, FWUSTBETRAGBERTable.FWUSTBETRAGBERRow)
                        row.PKEY = System.Guid.NewGuid.ToString("N")
                        row.REFPKEY = PKEY
                        childIdxTbl.AddRow(row)
                        Return row
                    Else
                        Return CType(rowColl(0), FWUSTBETRAGBERTable.FWUSTBETRAGBERRow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Reads and writes the FWUSTBETRAGBER child's VALUEDB, and a changed value is copied
            ''' into VALUE as well.
            ''' </summary>
            Public Property FWUSTBETRAG() As String
                Get
                    Return FWUSTBETRAGBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim FWUSTBETRAGBER_Row = Me.FWUSTBETRAGBER_Row
                    If Not CommonFunctions.Compare.String(FWUSTBETRAGBER_Row.VALUEDB, value) Then
                        FWUSTBETRAGBER_Row.VALUEDB = value
                        FWUSTBETRAGBER_Row.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Returns the FWUSTBETRAGBER child's VALUE, and this read can also add the child row
            ''' when it is missing.
            ''' </summary>
            Public ReadOnly Property FWUSTBETRAG_DESC() As String
                Get
                    Return FWUSTBETRAGBER_Row.VALUE
                End Get
            End Property
        End Class 'BV_BETRAEGERow
    End Class 'BV_BETRAEGETable
End Class 'BV_BETRAEGEView
End Namespace
