' Typed row and table classes for a model view: the BV_KTOBER row exposes three string values,
' each kept in a single child row of its own child table, while KTOSOLLBER, KTOHABENBER and
' BUBRUTTOBER are tables with typed columns and typed row accessors. For each value, a *_Row
' property looks up the child row whose REFPKEY equals the parent's PKEY through an index on
' REFPKEY, and creates and adds one if none is found. The value and description properties then
' read VALUEDB and VALUE from that row. The table classes register their columns in a fixed order,
' build rows through NewRow and InitRow, and clone through a protected parameterless constructor.
Imports ObroFen.Data
Imports ObroFen.Data.NamedType
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.BUBE

   Partial Public Class BV_KTOBERView
      Inherits ObroFen.Data.Specialized.ModelView


      Partial Public Class BV_KTOBERTable
         Inherits ObroFen.Data.Specialized.ModelTable


         Partial Public Class BV_KTOBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Get-or-create accessor for the KSTSOLLBER child row of this row. Reading it has a
            ''' side effect: when no child row carries this row's PKEY in REFPKEY, a new row is
            ''' created and added to the child table, so even a plain read of KSTSOLL or
            ''' KSTSOLL_DESC can add a row.
            ''' </summary>
            Public ReadOnly Property KSTSOLLBER_Row As KSTSOLLBERTable.KSTSOLLBERRow
               Get
                  Dim result As KSTSOLLBERTable.KSTSOLLBERRow
                  ' The child table is fetched by name and held in a typed variable, which gives
                  ' access to its REFPKEYColumn and its typed rows below.
                  Dim KSTSOLLBERTable As KSTSOLLBERTable = GetSafeChildTableProperties("KSTSOLLBER")

                  ' Gets an index over the single REFPKEY column from the table's index container
                  ' and returns the rows matching this row's PKEY. For example, a parent with PKEY
                  ' "a1" yields every child row whose REFPKEY is "a1".
                  Dim resultRows = KSTSOLLBERTable.IndexContainer.Add(New ModelColumn(Of String)() {KSTSOLLBERTable.REFPKEYColumn}).GetRows(PKEY)

                  If resultRows.Count <> 0 Then
                     ' If several child rows match, only the first one in the returned list is
                     ' used.
                     result = resultRows(0)
                  Else
                     ' No child row exists yet, so one is created through the table's NewRow,
                     ' which applies the table's row initialisation before the keys are set below.
                     result = KSTSOLLBERTable.NewRow()

                     ' The primary key gets a fresh GUID in the "N" format: 32 hexadecimal digits
                     ' with no hyphens or braces.
                     result.PKEY = System.Guid.NewGuid.ToString("N")
                     ' REFPKEY ties the new row to this parent, so that a later lookup on REFPKEY
                     ' can find it.
                     result.REFPKEY = PKEY

                     ' The row is added to the table only after both keys are set.
                     KSTSOLLBERTable.AddRow(result)
                  End If

                  Return result
               End Get
            End Property

            ''' <summary>
            ''' The raw value is stored in the child row's VALUEDB column. Both the getter and the
            ''' setter go through KSTSOLLBER_Row, so either one may create the child row.
            ''' </summary>
            Public Property KSTSOLL As String
               Get
                  Return KSTSOLLBER_Row.VALUEDB
               End Get
               Set(value As String)
                  ' With evaluates KSTSOLLBER_Row once, so the comparison and both assignments act
                  ' on the same child row.
                  With KSTSOLLBER_Row
                     ' Writes only when Compare.String reports the new value as different from
                     ' VALUEDB, so assigning the current value again leaves the row untouched.
                     If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                        .VALUEDB = value
                        ' VALUE is overwritten with the same raw value, so right after a change
                        ' KSTSOLL_DESC returns the same string as KSTSOLL.
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property
            ''' <summary>
            ''' Reads VALUE rather than VALUEDB. The two differ when VALUE was set some other way
            ''' than through the KSTSOLL setter.
            ''' </summary>
            Public ReadOnly Property KSTSOLL_DESC As String
               Get
                  Return KSTSOLLBER_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Same get-or-create pattern as KSTSOLLBER_Row, applied to the KSTHABENBER child
            ''' table, so reading this property can add a row there.
            ''' </summary>
            Public ReadOnly Property KSTHABENBER_Row As KSTHABENBERTable.KSTHABENBERRow
               Get
                  Dim result As KSTHABENBERTable.KSTHABENBERRow
                  Dim KSTHABENBERTable As KSTHABENBERTable = GetSafeChildTableProperties("KSTHABENBER")

                  ' Looks up KSTHABENBER rows whose REFPKEY equals this row's PKEY, through an
                  ' index on that one column.
                  Dim resultRows = KSTHABENBERTable.IndexContainer.Add(New ModelColumn(Of String)() {KSTHABENBERTable.REFPKEYColumn}).GetRows(PKEY)

                  If resultRows.Count <> 0 Then
                     ' Only the first match is used when more than one child row refers to this
                     ' parent.
                     result = resultRows(0)
                  Else
                     result = KSTHABENBERTable.NewRow()

                     ' The new child row gets a 32-digit hexadecimal GUID key and this row's PKEY
                     ' as its reference before it is added.
                     result.PKEY = System.Guid.NewGuid.ToString("N")
                     result.REFPKEY = PKEY

                     KSTHABENBERTable.AddRow(result)
                  End If

                  Return result
               End Get
            End Property
            ''' <summary>
            ''' Backed by VALUEDB of the KSTHABENBER child row. Accessing it in either direction can
            ''' create that row.
            ''' </summary>
            Public Property KSTHABEN As String
               Get
                  Return KSTHABENBER_Row.VALUEDB
               End Get
               Set(value As String)
                  With KSTHABENBER_Row
                     ' Both columns are changed only when the value actually differs from the
                     ' stored VALUEDB, which avoids needless writes.
                     If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                        .VALUEDB = value
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the KSTHABENBER child row. After a change through KSTHABEN, this
            ''' equals the raw value.
            ''' </summary>
            Public ReadOnly Property KSTHABEN_DESC As String
               Get
                  Return KSTHABENBER_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Get-or-create accessor for the BUNETTOBER child row. It follows the same
            ''' lookup-then-insert steps as the two accessors above.
            ''' </summary>
            Public ReadOnly Property BUNETTOBER_Row As BUNETTOBERTable.BUNETTOBERRow
               Get
                  Dim result As BUNETTOBERTable.BUNETTOBERRow
                  Dim BUNETTOBERTable As BUNETTOBERTable = GetSafeChildTableProperties("BUNETTOBER")

                  ' Matches BUNETTOBER rows on REFPKEY against this row's PKEY.
                  Dim resultRows = BUNETTOBERTable.IndexContainer.Add(New ModelColumn(Of String)() {BUNETTOBERTable.REFPKEYColumn}).GetRows(PKEY)

                  If resultRows.Count <> 0 Then
                     result = resultRows(0)
                  Else
                     ' Creates and registers a child row when none matches, so BUNETTO never reads
                     ' from a missing row.
                     result = BUNETTOBERTable.NewRow()

                     result.PKEY = System.Guid.NewGuid.ToString("N")
                     result.REFPKEY = PKEY

                     BUNETTOBERTable.AddRow(result)
                  End If

                  Return result
               End Get
            End Property
            ''' <summary>
            ''' Raw value held in VALUEDB of the BUNETTOBER child row.
            ''' </summary>
            Public Property BUNETTO As String
               Get
                  Return BUNETTOBER_Row.VALUEDB
               End Get
               Set(value As String)
                  With BUNETTOBER_Row
                     ' When Compare.String finds the values equal, nothing is written, so neither
                     ' VALUEDB nor VALUE changes.
                     If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                        .VALUEDB = value
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the BUNETTOBER child row, which the BUNETTO setter keeps equal to
            ''' the raw value.
            ''' </summary>
            Public ReadOnly Property BUNETTO_DESC As String
               Get
                  Return BUNETTOBER_Row.VALUE
               End Get
            End Property


         End Class

      End Class

      ''' <summary>
      ''' Table class for KTOSOLLBER. Its column objects are instance fields, so each table instance
      ''' owns its own set, and the row accessors reach them by casting their container to this
      ''' type.
      ''' </summary>
      Public Class KTOSOLLBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ' Tabellenname und Columns
         Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         ''' <summary>
         ''' Plain string column. Unlike PKEYColumn, it is not flagged IsPKey.
         ''' </summary>
         Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
         ''' <summary>
         ''' The only non-string column; rows expose it as Integer through IDX.
         ''' </summary>
         Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", Nothing)
         Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

         ''' <summary>
         ''' Added last in AddColumns, so it is the final column in this table's column order.
         ''' </summary>
         Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

         ' Konstruktor bei neuer Tabelle
         Protected Sub New()
            ' This constructor has no parent table. It is protected and is used by Clone below.
            MyBase.New("KTOSOLLBER")

            ' Spaltenzuordnung durchführen
            AddColumns()

            ' Klasse zusammenbauen
            InitClass()
         End Sub
         ''' <summary>
         ''' Used when the table belongs to a BV_KTOBERTable, which is handed to the base together
         ''' with the table name.
         ''' </summary>
         Public Sub New(parentTable As BV_KTOBERTable)
            MyBase.New("KTOSOLLBER", parentTable)

            ' Spaltenzuordnung durchführen
            AddColumns()

            ' Klasse zusammenbauen
            InitClass()
         End Sub
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Creates an empty instance through the protected constructor, which already has its
            ' columns, and returns what the base InitClone builds from it.
            Return MyBase.InitClone(New KTOSOLLBERTable)
         End Function
         ''' <summary>
         ''' Registers the columns in a fixed order: PKEY, REFPKEY, IDX, then the five value columns
         ''' with VALUEDB last. Both constructors call it before InitClass.
         ''' </summary>
         Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
         End Sub
         ''' <summary>
         ''' Lets the base initialise the row first, then copies the row's RowIdentifier into the
         ''' column the base reports as PrimaryKeyColumn. As a result, a new row has a key before
         ''' any caller sets PKEY.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            MyBase.InitRow(result)

            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
         End Function
         Public Overrides Function NewRow() As ModelRowBase
            ' Each row built here passes InitRow and so receives its key. Constructing
            ' KTOSOLLBERRow directly skips that step.
            Return InitRow(New KTOSOLLBERRow(Me))
         End Function
         ''' <summary>
         ''' Reports KTOSOLLBERRow, the same type NewRow creates.
         ''' </summary>
         Public Overrides ReadOnly Property RowType() As System.Type
            Get
               Return GetType(KTOSOLLBERRow)
            End Get
         End Property
         Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
               ' Fixed table kind for this table. The other two tables in this file return the
               ' same value.
               Return PatConstants.enumTableKind.UNVWFLOATTABLE
            End Get
         End Property

         ' Eine Datenzeile
         Public Class KTOSOLLBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Binds the row to its table. That table is the _container the property accessors
            ''' below cast.
            ''' </summary>
            Public Sub New(table As KTOSOLLBERTable)
               MyBase.New(table)
            End Sub

            ' Spaltennamen als Eigenschaften
            Public Property PKEY As String
               Get
                  ' Each accessor casts _container to KTOSOLLBERTable to reach that table's column
                  ' object. A row held by any other container type would make the cast throw.
                  Return [Get](CType(_container, KTOSOLLBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KTOSOLLBERTable).PKEYColumn, value)
               End Set
            End Property
            Public Property REFPKEY As String
               Get
                  Return [Get](CType(_container, KTOSOLLBERTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KTOSOLLBERTable).REFPKEYColumn, value)
               End Set
            End Property
            Public Property IDX As Integer
               Get
                  ' Integer-typed accessor over IDXColumn. It is the only property of this row
                  ' that is not a string.
                  Return [Get](CType(_container, KTOSOLLBERTable).IDXColumn)
               End Get
               Set(value As Integer)
                  [Set](CType(_container, KTOSOLLBERTable).IDXColumn, value)
               End Set
            End Property
            Public Property VALUE As String
               Get
                  Return [Get](CType(_container, KTOSOLLBERTable).VALUEColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KTOSOLLBERTable).VALUEColumn, value)
               End Set
            End Property
            Public Property VALUEFIC As String
               Get
                  Return [Get](CType(_container, KTOSOLLBERTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KTOSOLLBERTable).VALUEFICColumn, value)
               End Set
            End Property
            Public Property VALUEQMODE As String
               Get
                  Return [Get](CType(_container, KTOSOLLBERTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KTOSOLLBERTable).VALUEQMODEColumn, value)
               End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return [Get](CType(_container, KTOSOLLBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KTOSOLLBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property
            Public Property VALUEDB As String
               Get
                  ' Typed access to VALUEDB, the column that KSTSOLL-style properties compare
                  ' against before writing.
                  Return [Get](CType(_container, KTOSOLLBERTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KTOSOLLBERTable).VALUEDBColumn, value)
               End Set
            End Property

         End Class

      End Class

      ''' <summary>
      ''' Table class for KTOHABENBER. It has the same eight columns, constructors and row handling
      ''' as KTOSOLLBERTable, under a different table name.
      ''' </summary>
      Public Class KTOHABENBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ' Tabellenname und Columns
         Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", Nothing)
         Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

         Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

         ' Konstruktor bei neuer Tabelle
         Protected Sub New()
            ' Protected constructor without a parent, used by Clone.
            MyBase.New("KTOHABENBER")

            ' Spaltenzuordnung durchführen
            AddColumns()

            ' Klasse zusammenbauen
            InitClass()
         End Sub
         ''' <summary>
         ''' Constructor that attaches the table to its BV_KTOBERTable parent.
         ''' </summary>
         Public Sub New(parentTable As BV_KTOBERTable)
            MyBase.New("KTOHABENBER", parentTable)

            ' Spaltenzuordnung durchführen
            AddColumns()

            ' Klasse zusammenbauen
            InitClass()
         End Sub
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Clones through a fresh, column-complete instance passed to the base InitClone.
            Return MyBase.InitClone(New KTOHABENBERTable)
         End Function
         Protected Sub AddColumns()
            ' Column order matches KTOSOLLBERTable: keys first, IDX, then the value columns with
            ' VALUEDB last.
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
         End Sub
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            MyBase.InitRow(result)

            ' Seeds the primary-key column with the row's RowIdentifier after base initialisation.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
         End Function
         Public Overrides Function NewRow() As ModelRowBase
            ' Creates a KTOHABENBERRow and runs it through InitRow, so it is returned with its key
            ' already set.
            Return InitRow(New KTOHABENBERRow(Me))
         End Function
         Public Overrides ReadOnly Property RowType() As System.Type
            Get
               Return GetType(KTOHABENBERRow)
            End Get
         End Property
         Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
               ' Same fixed table kind as the other tables here.
               Return PatConstants.enumTableKind.UNVWFLOATTABLE
            End Get
         End Property

         ' Eine Datenzeile
         Public Class KTOHABENBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The table passed in becomes the _container used by every accessor of this row.
            ''' </summary>
            Public Sub New(table As KTOHABENBERTable)
               MyBase.New(table)
            End Sub

            ' Spaltennamen als Eigenschaften
            Public Property PKEY As String
               Get
                  ' Accessors cast _container to KTOHABENBERTable, so this row only works inside
                  ' that table type.
                  Return [Get](CType(_container, KTOHABENBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KTOHABENBERTable).PKEYColumn, value)
               End Set
            End Property
            Public Property REFPKEY As String
               Get
                  Return [Get](CType(_container, KTOHABENBERTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KTOHABENBERTable).REFPKEYColumn, value)
               End Set
            End Property
            ''' <summary>
            ''' Integer column access through IDXColumn.
            ''' </summary>
            Public Property IDX As Integer
               Get
                  Return [Get](CType(_container, KTOHABENBERTable).IDXColumn)
               End Get
               Set(value As Integer)
                  [Set](CType(_container, KTOHABENBERTable).IDXColumn, value)
               End Set
            End Property
            Public Property VALUE As String
               Get
                  Return [Get](CType(_container, KTOHABENBERTable).VALUEColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KTOHABENBERTable).VALUEColumn, value)
               End Set
            End Property
            Public Property VALUEFIC As String
               Get
                  Return [Get](CType(_container, KTOHABENBERTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KTOHABENBERTable).VALUEFICColumn, value)
               End Set
            End Property
            Public Property VALUEQMODE As String
               Get
                  Return [Get](CType(_container, KTOHABENBERTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KTOHABENBERTable).VALUEQMODEColumn, value)
               End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return [Get](CType(_container, KTOHABENBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KTOHABENBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property
            ''' <summary>
            ''' Raw stored value column of this row.
            ''' </summary>
            Public Property VALUEDB As String
               Get
                  Return [Get](CType(_container, KTOHABENBERTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KTOHABENBERTable).VALUEDBColumn, value)
               End Set
            End Property

         End Class

      End Class

      Partial Public Class BUBRUTTOBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ' Tabellenname und Columns
         Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         ''' <summary>
         ''' String column without the primary-key flag.
         ''' </summary>
         Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", Nothing)
         Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

         Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

         ' Konstruktor bei neuer Tabelle
         Protected Sub New()
            ' Parentless, protected constructor used by Clone.
            MyBase.New("BUBRUTTOBER")

            ' Spaltenzuordnung durchführen
            AddColumns()

            ' Klasse zusammenbauen
            InitClass()
         End Sub
         ''' <summary>
         ''' Attaches the table to a BV_KTOBERTable parent under the name BUBRUTTOBER.
         ''' </summary>
         Public Sub New(parentTable As BV_KTOBERTable)
            MyBase.New("BUBRUTTOBER", parentTable)

            ' Spaltenzuordnung durchführen
            AddColumns()

            ' Klasse zusammenbauen
            InitClass()
         End Sub
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Clone relies on the protected constructor having already added all columns.
            Return MyBase.InitClone(New BUBRUTTOBERTable)
         End Function
         Protected Sub AddColumns()
            ' Same column order as the other two tables. Both constructors run it before
            ' InitClass.
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
         End Sub
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            MyBase.InitRow(result)

            ' Sets the primary-key column from RowIdentifier, so rows from NewRow start with a
            ' key.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
         End Function
         Public Overrides Function NewRow() As ModelRowBase
            ' Returns a BUBRUTTOBERRow that has already passed InitRow.
            Return InitRow(New BUBRUTTOBERRow(Me))
         End Function
         Public Overrides ReadOnly Property RowType() As System.Type
            Get
               Return GetType(BUBRUTTOBERRow)
            End Get
         End Property
         Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
               ' Same table kind as KTOSOLLBER and KTOHABENBER.
               Return PatConstants.enumTableKind.UNVWFLOATTABLE
            End Get
         End Property

         ' Eine Datenzeile
         Partial Public Class BUBRUTTOBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The table passed in becomes the row's _container.
            ''' </summary>
            Public Sub New(table As BUBRUTTOBERTable)
               MyBase.New(table)
            End Sub

            ' Spaltennamen als Eigenschaften
            Public Property PKEY As String
               Get
                  ' Only PKEY has a typed accessor in this class declaration. The other columns
                  ' are read and written through [Get] and [Set] with the table's column fields.
                  Return [Get](CType(_container, BUBRUTTOBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, BUBRUTTOBERTable).PKEYColumn, value)
               End Set
            End Property

         End Class

      End Class

   End Class

End Namespace
