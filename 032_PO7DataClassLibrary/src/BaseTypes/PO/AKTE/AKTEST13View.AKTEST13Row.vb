' Typed accessors for AKTEST13 rows, plus the ERFID child table those rows link to. Scalar
' properties read and write through the typed columns of the owning AKTEST13Table, which is
' reached by casting the row's container. Each ERF field lives in a row of its own child table
' whose REFPKEY equals this row's PKEY. The matching _Row getter finds that row through the
' REFPKEY index, or creates, keys and adds one, so reading a field can add a child row. Setters
' write VALUEDB and VALUE only when the value changes, and the INFCPAR variants also clear VALUE1
' to VALUE3.
Namespace BaseTypes.PO.AKTE

  Partial Public Class AKTEST13View
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class AKTEST13Table
      Inherits ObroFen.Data.Specialized.ModelTable

      Partial Public Class AKTEST13Row
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Reads and writes go through Get/Set on the IDXColumn of the owning AKTEST13Table; the
        ''' CType cast throws InvalidCastException if this row sits in a container of any other
        ''' table type.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, AKTEST13Table).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(Me._container, AKTEST13Table).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' BETEIL and the decimal properties below follow the same pattern, each bound to its own
        ''' column field on AKTEST13Table; a new property needs a matching column there.
        ''' </summary>
        Public Property BETEIL As [Decimal]
          Get
            Return Me.Get(Of [Decimal])(CType(Me._container, AKTEST13Table).BETEILColumn)
          End Get
          Set(value As [Decimal])
            Me.Set(Of [Decimal])(CType(Me._container, AKTEST13Table).BETEILColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' ANTFAK1 to ANTFAK3 differ only in the column they address, so copying one for another
        ''' factor means pointing it at the right column field.
        ''' </summary>
        Public Property ANTFAK1 As [Decimal]
          Get
            Return Me.Get(Of [Decimal])(CType(Me._container, AKTEST13Table).ANTFAK1Column)
          End Get
          Set(value As [Decimal])
            Me.Set(Of [Decimal])(CType(Me._container, AKTEST13Table).ANTFAK1Column, value)
          End Set
        End Property

        Public Property ANTFAK2 As [Decimal]
          Get
            Return Me.Get(Of [Decimal])(CType(Me._container, AKTEST13Table).ANTFAK2Column)
          End Get
          Set(value As [Decimal])
            Me.Set(Of [Decimal])(CType(Me._container, AKTEST13Table).ANTFAK2Column, value)
          End Set
        End Property

        Public Property ANTFAK3 As [Decimal]
          Get
            Return Me.Get(Of [Decimal])(CType(Me._container, AKTEST13Table).ANTFAK3Column)
          End Get
          Set(value As [Decimal])
            Me.Set(Of [Decimal])(CType(Me._container, AKTEST13Table).ANTFAK3Column, value)
          End Set
        End Property

        ''' <summary>
        ''' ANTEIL is read and written like the factor properties, with no calculation here; any
        ''' relation between it and ANTFAK1 to ANTFAK3 is not enforced by this getter or setter.
        ''' </summary>
        Public Property ANTEIL As [Decimal]
          Get
            Return Me.Get(Of [Decimal])(CType(Me._container, AKTEST13Table).ANTEILColumn)
          End Get
          Set(value As [Decimal])
            Me.Set(Of [Decimal])(CType(Me._container, AKTEST13Table).ANTEILColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Get-or-create accessor: returns the ERFID child row linked to this row, and adds one
        ''' when none exists, so this read-only getter can change the child table.
        ''' </summary>
        Public ReadOnly Property ERFID_Row As ERFIDTable.ERFIDRow
          Get
            ' The literal must match the name ERFIDTable passes to its base constructor ("ERFID"),
            ' because that is the only link between this lookup and the table type.
            Dim tab As ERFIDTable = Me.GetSafeChildTableProperties("ERFID")

            ' Looks rows up through the index on REFPKEYColumn keyed by this row's PKEY instead of
            ' scanning the child table.
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As ERFIDTable.ERFIDRow
            If rows.Count <> 0 Then
              ' When several child rows share this REFPKEY, only the first is used and the rest
              ' are ignored by every ERFID accessor.
              row = rows(0)
            Else
              row = tab.NewRow
              ' The "N" format gives 32 hex digits with no hyphens. This replaces the key that
              ' InitRow copied from RowIdentifier.
              row.PKEY = System.Guid.NewGuid.ToString("N")
              ' Setting REFPKEY to the parent key is what lets the REFPKEY lookup above find this
              ' row on later reads instead of creating another.
              row.REFPKEY = Me.PKEY
              ' Both keys are set before AddRow, so the row joins the table already linked to its
              ' parent.
              tab.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' The getter returns the stored VALUEDB of the child row; reading it on a row without a
        ''' child row first creates an empty one.
        ''' </summary>
        Public Property ERFID As String
          Get
            Return ERFID_Row.VALUEDB
          End Get
          Set(value As String)
            With ERFID_Row
              ' The comparison lets assigning the current value write nothing; only a different
              ' value touches the child row.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE gets the same string as VALUEDB, so ERFID_DESC returns the raw value after
                ' a set until something else rewrites VALUE.
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE rather than VALUEDB, so it can differ from ERFID when VALUE is filled
        ''' separately; it also creates the child row if missing.
        ''' </summary>
        Public ReadOnly Property ERFID_DESC As String
          Get
            Return Me.ERFID_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create pattern as ERFID_Row, against the child table named "ERFVIELZW1";
        ''' each of the five ERFVIELZW fields has its own table and its own linked row.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW1_Row As ERFVIELZW1Table.ERFVIELZW1Row
          Get
            Dim tab As ERFVIELZW1Table = Me.GetSafeChildTableProperties("ERFVIELZW1")

            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As ERFVIELZW1Table.ERFVIELZW1Row
            If rows.Count <> 0 Then
              row = rows(0)
            Else
              row = tab.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              tab.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Get and set behave as for ERFID: VALUEDB is returned, and a changed value is written to
        ''' both VALUEDB and VALUE.
        ''' </summary>
        Public Property ERFVIELZW1 As String
          Get
            Return ERFVIELZW1_Row.VALUEDB
          End Get
          Set(value As String)
            With ERFVIELZW1_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property ERFVIELZW1_DESC As String
          Get
            Return Me.ERFVIELZW1_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create accessor for the "ERFVIELZW2" child table, matched by REFPKEY equal
        ''' to this row's PKEY.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW2_Row As ERFVIELZW2Table.ERFVIELZW2Row
          Get
            Dim tab As ERFVIELZW2Table = Me.GetSafeChildTableProperties("ERFVIELZW2")

            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As ERFVIELZW2Table.ERFVIELZW2Row
            If rows.Count <> 0 Then
              row = rows(0)
            Else
              row = tab.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              tab.AddRow(row)
            End If
            Return row
          End Get
        End Property

        Public Property ERFVIELZW2 As String
          Get
            Return ERFVIELZW2_Row.VALUEDB
          End Get
          Set(value As String)
            With ERFVIELZW2_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property ERFVIELZW2_DESC As String
          Get
            Return Me.ERFVIELZW2_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create accessor for the "ERFVIELZW3" child table.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW3_Row As ERFVIELZW3Table.ERFVIELZW3Row
          Get
            Dim tab As ERFVIELZW3Table = Me.GetSafeChildTableProperties("ERFVIELZW3")

            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As ERFVIELZW3Table.ERFVIELZW3Row
            If rows.Count <> 0 Then
              row = rows(0)
            Else
              row = tab.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              tab.AddRow(row)
            End If
            Return row
          End Get
        End Property

        Public Property ERFVIELZW3 As String
          Get
            Return ERFVIELZW3_Row.VALUEDB
          End Get
          Set(value As String)
            With ERFVIELZW3_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property ERFVIELZW3_DESC As String
          Get
            Return Me.ERFVIELZW3_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create accessor for the "ERFVIELZW4" child table.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW4_Row As ERFVIELZW4Table.ERFVIELZW4Row
          Get
            Dim tab As ERFVIELZW4Table = Me.GetSafeChildTableProperties("ERFVIELZW4")

            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As ERFVIELZW4Table.ERFVIELZW4Row
            If rows.Count <> 0 Then
              row = rows(0)
            Else
              row = tab.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              tab.AddRow(row)
            End If
            Return row
          End Get
        End Property

        Public Property ERFVIELZW4 As String
          Get
            Return ERFVIELZW4_Row.VALUEDB
          End Get
          Set(value As String)
            With ERFVIELZW4_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property ERFVIELZW4_DESC As String
          Get
            Return Me.ERFVIELZW4_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create accessor for the "ERFVIELZW5" child table.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW5_Row As ERFVIELZW5Table.ERFVIELZW5Row
          Get
            Dim tab As ERFVIELZW5Table = Me.GetSafeChildTableProperties("ERFVIELZW5")

            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As ERFVIELZW5Table.ERFVIELZW5Row
            If rows.Count <> 0 Then
              row = rows(0)
            Else
              row = tab.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              tab.AddRow(row)
            End If
            Return row
          End Get
        End Property

        Public Property ERFVIELZW5 As String
          Get
            Return ERFVIELZW5_Row.VALUEDB
          End Get
          Set(value As String)
            With ERFVIELZW5_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property ERFVIELZW5_DESC As String
          Get
            Return Me.ERFVIELZW5_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' The INFCPAR accessors use the same get-or-create lookup; their rows also carry VALUE1 to
        ''' VALUE3, which the setter below resets.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW1INFCPAR_Row As ERFVIELZW1INFCPARTable.ERFVIELZW1INFCPARRow
          Get
            Dim tab As ERFVIELZW1INFCPARTable = Me.GetSafeChildTableProperties("ERFVIELZW1INFCPAR")

            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As ERFVIELZW1INFCPARTable.ERFVIELZW1INFCPARRow
            If rows.Count <> 0 Then
              row = rows(0)
            Else
              row = tab.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              tab.AddRow(row)
            End If
            Return row
          End Get
        End Property

        Public Property ERFVIELZW1INFCPAR As String
          Get
            Return ERFVIELZW1INFCPAR_Row.VALUEDB
          End Get
          Set(value As String)
            With ERFVIELZW1INFCPAR_Row
              ' Only a different value reaches the reset below; assigning the current value leaves
              ' VALUE1 to VALUE3 as they are.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                ' Clearing VALUE1 to VALUE3 together with the new value keeps values set for an
                ' earlier choice from staying on the row after the choice changes.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property ERFVIELZW1INFCPAR_DESC As String
          Get
            Return Me.ERFVIELZW1INFCPAR_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same pattern for "ERFVIELZW2INFCPAR": lookup or creation of the linked row, with the
        ''' setter clearing VALUE1 to VALUE3 on change.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW2INFCPAR_Row As ERFVIELZW2INFCPARTable.ERFVIELZW2INFCPARRow
          Get
            Dim tab As ERFVIELZW2INFCPARTable = Me.GetSafeChildTableProperties("ERFVIELZW2INFCPAR")

            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As ERFVIELZW2INFCPARTable.ERFVIELZW2INFCPARRow
            If rows.Count <> 0 Then
              row = rows(0)
            Else
              row = tab.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              tab.AddRow(row)
            End If
            Return row
          End Get
        End Property

        Public Property ERFVIELZW2INFCPAR As String
          Get
            Return ERFVIELZW2INFCPAR_Row.VALUEDB
          End Get
          Set(value As String)
            With ERFVIELZW2INFCPAR_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property ERFVIELZW2INFCPAR_DESC As String
          Get
            Return Me.ERFVIELZW2INFCPAR_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same pattern for "ERFVIELZW3INFCPAR".
        ''' </summary>
        Public ReadOnly Property ERFVIELZW3INFCPAR_Row As ERFVIELZW3INFCPARTable.ERFVIELZW3INFCPARRow
          Get
            Dim tab As ERFVIELZW3INFCPARTable = Me.GetSafeChildTableProperties("ERFVIELZW3INFCPAR")

            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As ERFVIELZW3INFCPARTable.ERFVIELZW3INFCPARRow
            If rows.Count <> 0 Then
              row = rows(0)
            Else
              row = tab.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              tab.AddRow(row)
            End If
            Return row
          End Get
        End Property

        Public Property ERFVIELZW3INFCPAR As String
          Get
            Return ERFVIELZW3INFCPAR_Row.VALUEDB
          End Get
          Set(value As String)
            With ERFVIELZW3INFCPAR_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property ERFVIELZW3INFCPAR_DESC As String
          Get
            Return Me.ERFVIELZW3INFCPAR_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same pattern for "ERFVIELZW4INFCPAR".
        ''' </summary>
        Public ReadOnly Property ERFVIELZW4INFCPAR_Row As ERFVIELZW4INFCPARTable.ERFVIELZW4INFCPARRow
          Get
            Dim tab As ERFVIELZW4INFCPARTable = Me.GetSafeChildTableProperties("ERFVIELZW4INFCPAR")

            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As ERFVIELZW4INFCPARTable.ERFVIELZW4INFCPARRow
            If rows.Count <> 0 Then
              row = rows(0)
            Else
              row = tab.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              tab.AddRow(row)
            End If
            Return row
          End Get
        End Property

        Public Property ERFVIELZW4INFCPAR As String
          Get
            Return ERFVIELZW4INFCPAR_Row.VALUEDB
          End Get
          Set(value As String)
            With ERFVIELZW4INFCPAR_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property ERFVIELZW4INFCPAR_DESC As String
          Get
            Return Me.ERFVIELZW4INFCPAR_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same pattern for "ERFVIELZW5INFCPAR", the last of the child-table-backed fields.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW5INFCPAR_Row As ERFVIELZW5INFCPARTable.ERFVIELZW5INFCPARRow
          Get
            Dim tab As ERFVIELZW5INFCPARTable = Me.GetSafeChildTableProperties("ERFVIELZW5INFCPAR")

            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As ERFVIELZW5INFCPARTable.ERFVIELZW5INFCPARRow
            If rows.Count <> 0 Then
              row = rows(0)
            Else
              row = tab.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              tab.AddRow(row)
            End If
            Return row
          End Get
        End Property

        Public Property ERFVIELZW5INFCPAR As String
          Get
            Return ERFVIELZW5INFCPAR_Row.VALUEDB
          End Get
          Set(value As String)
            With ERFVIELZW5INFCPAR_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Like the other _DESC properties, this read goes through the _Row getter and can add a
        ''' child row.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW5INFCPAR_DESC As String
          Get
            Return Me.ERFVIELZW5INFCPAR_Row.VALUE
          End Get
        End Property


      End Class

    End Class

    Partial Public Class ERFIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The column fields are ReadOnly and assigned in each constructor; the ERFIDRow accessors
      ''' reach them by casting the row's container to ERFIDTable.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless constructor with no parent table; Clone uses it to create the copy's
      ''' instance.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ERFID")

        ' PKEY is the primary key column; InitRow fills it from RowIdentifier, and ERFID_Row then
        ' overwrites it with a GUID string.
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {
          .IsPKey = True
        }

        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)

        ' IDX defaults to 0, while the string columns default to Nothing.
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)

        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)

        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)

        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)

        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)

        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        ' AddColumns adds the field references, so it must run after every column field is
        ' assigned; called earlier it would add Nothing entries.
        Me.AddColumns()

        ' InitClass runs last, once all eight columns are in the Columns collection.
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used when the table is a child of an AKTEST13Table. It repeats the column
      ''' setup of the parameterless constructor, so a new column must be added in both constructors
      ''' and in AddColumns.
      ''' </summary>
      Public Sub New(parentTable As AKTEST13Table)
        MyBase.New("ERFID", parentTable)

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {
          .IsPKey = True
        }

        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)

        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)

        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)

        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)

        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)

        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)

        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        Me.AddColumns()

        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Builds the copy from a new parentless instance and hands it to InitClone, which fills in
      ''' the rest of the clone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New ERFIDTable)
      End Function


      ''' <summary>
      ''' The order of these calls sets the order of the columns in the Columns collection.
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
      ''' Copies the row's RowIdentifier into the primary key column, so every new row has a key
      ''' before any caller sets PKEY.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Each new row is created against this table and passed through InitRow before it is
      ''' returned; it is not added to the table here.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return Me.InitRow(New ERFIDRow(Me))
      End Function

      ''' <summary>
      ''' Reports ERFIDRow as the row type this table creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(ERFIDRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports the table's kind as MitarbeiterSpezielleTabelle.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.MitarbeiterSpezielleTabelle
        End Get
      End Property

      Partial Public Class ERFIDRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' A row is bound to its table at construction, and the property accessors depend on that
        ''' container being an ERFIDTable.
        ''' </summary>
        Public Sub New(table As ERFIDTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Reads and writes the primary key through PKEYColumn; ERFID_Row sets it to a GUID string
        ''' before adding the row.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ERFIDTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, ERFIDTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY holds the parent row's PKEY and is the key of the index that the parent's
        ''' ERFID_Row lookup uses.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ERFIDTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, ERFIDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, ERFIDTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(Me._container, ERFIDTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is the text that ERFID_DESC returns; the parent's ERFID setter writes it together
        ''' with VALUEDB.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ERFIDTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(Me._container, ERFIDTable).VALUEColumn, value)
          End Set
        End Property

      End Class

    End Class

  End Class

End Namespace
