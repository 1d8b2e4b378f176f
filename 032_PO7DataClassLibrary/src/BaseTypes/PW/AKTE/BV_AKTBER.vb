' Gives each BV_ADRSBERRow one child row in each of the ADRSPOSTARTBER, ADRSIDPABER and
' RT_ADRSKRZNAMEIDSBER tables and exposes those children's values as string properties. It also
' defines the ADRSANGBER, ADRSAPBER and ADRSBER tables, which share one eight-column layout. Each
' child-row getter matches the child's REFPKEY index against this row's PKEY. It creates and links
' the child when none exists, so the value properties built on it always get a row back. Writes
' set VALUEDB and VALUE together, reads take VALUEDB, and the _DESC properties take VALUE. Table
' constructors register columns before InitClass, and NewRow passes each new row through InitRow.
Option Explicit On
Option Infer Off
Option Strict On

Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic


Namespace BaseTypes.PW.AKTE

  Partial Public Class BV_ADRSBERView
    Inherits ObroFen.Data.Specialized.ModelView

  Partial Public Class BV_ADRSBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Access to a BV_ADRSBER-Row
    ''' </summary>
    Partial Public Class BV_ADRSBERRow
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' Description of the referenced Parent-Row for Table 'ADRSAPBER'
      ''' </summary>
      Public ReadOnly Property ADRSAP_DESC() As String
        Get

          ' Reads the VALUE column of the row supplied by ADRSAPBER_Row. The description comes
          ' from VALUE, not from VALUEDB, which the value properties below return.
          Return ADRSAPBER_Row.VALUE

        End Get
      End Property

      ''' <summary>
      ''' Child-Row for Table 'ADRSPOSTARTBER'.
      ''' </summary>
      Public ReadOnly Property ADRSPOSTARTBER_Row() As ADRSPOSTARTBERTable.ADRSPOSTARTBERRow
        Get
          ' Finds this row's single child row or creates it on demand. Merely reading this
          ' property, or any property built on it, can therefore add a row to the child table.
          Dim row As ADRSPOSTARTBERTable.ADRSPOSTARTBERRow
          ' Resolves the child table by its name. DirectCast throws InvalidCastException if the
          ' object returned is not an ADRSPOSTARTBERTable.
          Dim childTable As ADRSPOSTARTBERTable = DirectCast(Me.GetSafeChildTableProperties("ADRSPOSTARTBER"), ADRSPOSTARTBERTable)

          Dim rows As ModelRowCollection
          ' Uses the child table's index on REFPKEY to get every child whose REFPKEY equals this
          ' row's PKEY, without scanning the whole table.
          rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)

          ' If several children match, only the first in the collection is used. The others are
          ' left untouched and are never returned by this getter.
          If rows.Count <> 0 Then
            row = DirectCast(rows(0), ADRSPOSTARTBERTable.ADRSPOSTARTBERRow)
          Else
            ' NewRow runs the table's InitRow but does not add the row. The key fields are set
            ' below before AddRow, so the row enters the table already linked to this parent.
            row = DirectCast(childTable.NewRow, ADRSPOSTARTBERTable.ADRSPOSTARTBERRow)
            ' The "N" format gives 32 hex digits without hyphens. For example,
            ' 1b4e28ba-2fa1-11d2-883f-0016d3cca427 becomes 1b4e28ba2fa111d2883f0016d3cca427, so
            ' each created child gets its own key.
            row.PKEY = System.Guid.NewGuid.ToString("N")
            ' Setting REFPKEY to this row's PKEY lets the index lookup above find this child on
            ' the next call. Without it, every read would create another child row.
            row.REFPKEY = Me.PKEY
            childTable.AddRow(row)
          End If

          Return row
        End Get
      End Property

      ''' <summary>
      ''' Child-Row for Table 'ADRSPOSTARTBER'
      ''' </summary>
      Public Property ADRSPOSTART() As String
        Get

          ' Reading goes through ADRSPOSTARTBER_Row, so the first read on a row without a child
          ' creates that child before VALUEDB is returned.
          Return (ADRSPOSTARTBER_Row.VALUEDB)

        End Get
        Set(value As String)
          ' The With block evaluates ADRSPOSTARTBER_Row once. The comparison and both assignments
          ' therefore act on the same child row instead of repeating the lookup for each access.
          With ADRSPOSTARTBER_Row
            ' Nothing is written when CommonFunctions.Compare.String finds the stored and new
            ' values equal. Assigning the current value again leaves both columns as they are.
            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
              .VALUEDB = value
              ' VALUE receives the same string as VALUEDB. After a write, ADRSPOSTART_DESC returns
              ' exactly what was set until the child's VALUE is changed some other way.
              .VALUE = value
            End If
          End With
        End Set
      End Property


      ''' <summary>
      ''' Child-Row for Table 'ADRSPOSTARTBER'
      ''' </summary>
      Public ReadOnly Property ADRSPOSTART_DESC() As String
        Get

          ' Returns VALUE, not VALUEDB. The two match after a write through ADRSPOSTART but can
          ' differ if the child row's VALUE is set on its own.
          Return ADRSPOSTARTBER_Row.VALUE

        End Get
      End Property

      ''' <summary>
      ''' Child-Row for Table 'ADRSIDPABER'.
      ''' </summary>
      Public ReadOnly Property ADRSIDPABER_Row() As ADRSIDPABERTable.ADRSIDPABERRow
        Get
          ' Same find-or-create steps as ADRSPOSTARTBER_Row, against the ADRSIDPABER table.
          ' ADRSIDPA and ADRSIDPA_DESC thus share one child row per parent, and reading either one
          ' may create it.
          Dim row As ADRSIDPABERTable.ADRSIDPABERRow
          Dim childTable As ADRSIDPABERTable = DirectCast(Me.GetSafeChildTableProperties("ADRSIDPABER"), ADRSIDPABERTable)

          Dim rows As ModelRowCollection
          rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)

          If rows.Count <> 0 Then
            ' As with the other getters, only the first matching ADRSIDPABER child is used when
            ' more than one carries this PKEY.
            row = DirectCast(rows(0), ADRSIDPABERTable.ADRSIDPABERRow)
          Else
            row = DirectCast(childTable.NewRow, ADRSIDPABERTable.ADRSIDPABERRow)
            row.PKEY = System.Guid.NewGuid.ToString("N")
            ' The REFPKEY link is what makes the next lookup return this row instead of creating a
            ' second ADRSIDPABER child.
            row.REFPKEY = Me.PKEY
            childTable.AddRow(row)
          End If

          Return row
        End Get
      End Property

      ''' <summary>
      ''' Child-Row for Table 'ADRSIDPABER'
      ''' </summary>
      Public Property ADRSIDPA() As String
        Get

          Return (ADRSIDPABER_Row.VALUEDB)

        End Get
        Set(value As String)
          With ADRSIDPABER_Row
            ' Same change check as ADRSPOSTART: an equal value causes no write to either column,
            ' while a different value updates VALUEDB and VALUE together.
            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property


      ''' <summary>
      ''' Child-Row for Table 'ADRSIDPABER'
      ''' </summary>
      Public ReadOnly Property ADRSIDPA_DESC() As String
        Get

          ' Display form of ADRSIDPA, taken from VALUE of the same child row that ADRSIDPA reads
          ' VALUEDB from.
          Return ADRSIDPABER_Row.VALUE

        End Get
      End Property

      ''' <summary>
      ''' Child-Row for Table 'RT_ADRSKRZNAMEIDSBER'.
      ''' </summary>
      Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_Row() As RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow
        Get
          ' Third use of the same find-or-create pattern, for RT_ADRSKRZNAMEIDSBER. A change to
          ' the lookup or creation rules has to be made in all three getters to keep them
          ' consistent.
          Dim row As RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow
          Dim childTable As RT_ADRSKRZNAMEIDSBERTable = DirectCast(Me.GetSafeChildTableProperties("RT_ADRSKRZNAMEIDSBER"), RT_ADRSKRZNAMEIDSBERTable)

          Dim rows As ModelRowCollection
          rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)

          If rows.Count <> 0 Then
            row = DirectCast(rows(0), RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow)
          Else
            row = DirectCast(childTable.NewRow, RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow)
            row.PKEY = System.Guid.NewGuid.ToString("N")
            row.REFPKEY = Me.PKEY
            ' The row is added only after PKEY and REFPKEY are set, so it enters the index already
            ' keyed to this parent.
            childTable.AddRow(row)
          End If

          Return row
        End Get
      End Property

      ''' <summary>
      ''' Child-Row for Table 'RT_ADRSKRZNAMEIDSBER'
      ''' </summary>
      Public Property RT_ADRSKRZNAMEIDS() As String
        Get

          Return (RT_ADRSKRZNAMEIDSBER_Row.VALUEDB)

        End Get
        Set(value As String)
          With RT_ADRSKRZNAMEIDSBER_Row
            ' The value is stored only when it differs from VALUEDB, and then VALUE is overwritten
            ' with the same string.
            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property


      ''' <summary>
      ''' Child-Row for Table 'RT_ADRSKRZNAMEIDSBER'
      ''' </summary>
      Public ReadOnly Property RT_ADRSKRZNAMEIDS_DESC() As String
        Get

          ' Returns VALUE of the RT_ADRSKRZNAMEIDSBER child, which equals RT_ADRSKRZNAMEIDS after
          ' a write through that property.
          Return RT_ADRSKRZNAMEIDSBER_Row.VALUE

        End Get
      End Property

    End Class

  End Class

    Public Class ADRSANGBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Builds an empty table through the protected constructor, so the copy has no parent table.
      ''' This method carries over only Expressions and ExtendedProperties, not rows.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As ObroFen.Data.ModelTable = New BV_ADRSBERView.ADRSANGBERTable()
        Expressions.CopyTo(result.Expressions)
        ' The copy is cast to ModelRowContainer to reach the ExtendedProperties that receives this
        ' table's entries.
        ExtendedProperties.CopyTo(DirectCast(result, ModelRowContainer).ExtendedProperties)
        Return result
      End Function

      ''' <summary>
      ''' Die Tabelle ermöglicht den direkten Zugriff auf die Datenbank.
      ''' </summary>
      ''' <remarks>Keine Views nötig. Bindestück für die generelle Tabelle</remarks>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' REFPKEY has the same name and type as the column the child-row getters above match against
      ''' a parent's PKEY.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX is the only Integer column and is created with 0, whereas every String column is
      ''' created with Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Registers the column fields in a fixed order: PKEY, REFPKEY, IDX, then the five VALUE
      ''' columns. Each constructor calls this once before InitClass.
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
      ''' Every row created by NewRow gets its RowIdentifier as its primary-key value before the
      ''' caller sees it, so the row is keyed even if PKEY is never assigned.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function


      ''' <summary>
      ''' Parameterless form used by Clone, which creates the table without a parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ADRSANGBER")
        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Binds the table to a BV_ADRSBERTable parent. Both constructors call AddColumns and then
      ''' InitClass in that order.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_ADRSBERTable)
        MyBase.New("ADRSANGBER", parentTable)
        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Creates the typed row and runs it through InitRow. The returned row already carries a key
      ''' but is not yet part of the table until AddRow is called.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New ADRSANGBERRow(Me))
      End Function


      ''' <summary>
      ''' Matches the type NewRow constructs, so callers that check RowType get ADRSANGBERRow.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(ADRSANGBERRow)
        End Get
      End Property


      ''' <summary>
      ''' All rows of this table are classed under enumTableKind.Patienten.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.Patienten
        End Get
      End Property


      Public Class ADRSANGBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As ADRSANGBERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            ' Each accessor casts _container to ADRSANGBERTable to reach that table's column
            ' field. DirectCast throws InvalidCastException if the row's container is some other
            ' type.
            Return Me.Get(DirectCast(_container, ADRSANGBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, ADRSANGBERTable).PKEYColumn, value)
          End Set
        End Property


        Public Property REFPKEY() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSANGBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, ADRSANGBERTable).REFPKEYColumn, value)
          End Set
        End Property


        Public Property IDX() As Integer
          Get
            ' IDX goes through the Integer column, so Get and Set work on Integer values here
            ' rather than strings.
            Return Me.Get(DirectCast(_container, ADRSANGBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(_container, ADRSANGBERTable).IDXColumn, value)
          End Set
        End Property


        Public Property VALUE() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSANGBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, ADRSANGBERTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSANGBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, ADRSANGBERTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSANGBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, ADRSANGBERTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSANGBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, ADRSANGBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        Public Property VALUEDB() As String
          Get
            ' VALUEDB is the column that the value properties of BV_ADRSBERRow compare against
            ' before writing on their child rows.
            Return Me.Get(DirectCast(_container, ADRSANGBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, ADRSANGBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class

    End Class

    ''' <summary>
    ''' Built like ADRSANGBERTable but under the table name ADRSAPBER. A change to one table's
    ''' column layout is not carried over to the other.
    ''' </summary>
    Public Class ADRSAPBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Like the ADRSANGBER clone, the copy starts from the parameterless constructor and so has
        ' no parent table.
        Dim result As ObroFen.Data.ModelTable = New BV_ADRSBERView.ADRSAPBERTable()
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(DirectCast(result, ModelRowContainer).ExtendedProperties)
        Return result
      End Function

      ''' <summary>
      ''' Die Tabelle ermöglicht den direkten Zugriff auf die Datenbank.
      ''' </summary>
      ''' <remarks>Keine Views nötig. Bindestück für die generelle Tabelle</remarks>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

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

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Keys each new ADRSAPBER row with its RowIdentifier through PrimaryKeyColumn before
        ' NewRow returns it.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function


      Protected Sub New()
        MyBase.New("ADRSAPBER")
        AddColumns()
        InitClass()
      End Sub


      Public Sub New(ByVal parentTable As BV_ADRSBERTable)
        MyBase.New("ADRSAPBER", parentTable)
        AddColumns()
        InitClass()
      End Sub


      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New ADRSAPBERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(ADRSAPBERRow)
        End Get
      End Property


      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.Patienten
        End Get
      End Property


      Public Class ADRSAPBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As ADRSAPBERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            ' The cast to ADRSAPBERTable means this row type works only inside an ADRSAPBERTable.
            ' Any other container makes DirectCast throw.
            Return Me.Get(DirectCast(_container, ADRSAPBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, ADRSAPBERTable).PKEYColumn, value)
          End Set
        End Property


        Public Property REFPKEY() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSAPBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, ADRSAPBERTable).REFPKEYColumn, value)
          End Set
        End Property


        Public Property IDX() As Integer
          Get
            Return Me.Get(DirectCast(_container, ADRSAPBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(_container, ADRSAPBERTable).IDXColumn, value)
          End Set
        End Property


        Public Property VALUE() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSAPBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, ADRSAPBERTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSAPBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, ADRSAPBERTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSAPBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, ADRSAPBERTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSAPBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, ADRSAPBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        Public Property VALUEDB() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSAPBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, ADRSAPBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class

    End Class

    Partial Public Class ADRSBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Die Tabelle ermöglicht den direkten Zugriff auf die Datenbank.
        ''' </summary>
        ''' <remarks>Keine Views nötig. Bindestück für die generelle Tabelle</remarks>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' The columns are ReadOnly fields, so each table instance keeps the same column objects
        ''' for its whole life, and its rows read through them.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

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
      ''' Same keying rule as the other tables: the primary-key value of a new row starts as its
      ''' RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function


      Protected Sub New()
        MyBase.New("ADRSBER")
        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Parent-bound form. The table name passed to the base constructor is ADRSBER, which Clone's
      ''' parameterless form also uses.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_ADRSBERTable)
        MyBase.New("ADRSBER", parentTable)
        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Copies Expressions and ExtendedProperties onto a fresh ADRSBERTable that has no parent and
      ''' no rows.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As ObroFen.Data.ModelTable = New BV_ADRSBERView.ADRSBERTable()
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(DirectCast(result, ModelRowContainer).ExtendedProperties)
        Return result
      End Function

    End Class

  End Class

End Namespace
