' Models BV_VUZBER as a table with three columns of its own (PKEY, REFPKEY, IDX) and seven child
' tables, each linked by its REFPKEY to this table's PKEY. The constructor that takes an IDSF
' parent adds the columns, builds the children and then the relations, in that order. The
' parameterless constructor, which Clone uses, adds only the columns. Each BV_VUZBERRow finds or
' creates one row per child table. It exposes that row's VALUEDB as a code and its VALUE as a
' description, and changing a code also clears the child's extra VALUEn columns. CreateView
' chooses the BV_VUZBERView constructor from the runtime type of the parent row.
Imports System
Imports PatConstants

Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Special
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Common
Namespace BaseTypes.P6.IDSF

  Partial Public Class BV_VUZBERView

    ''' <summary>
    ''' Table class nested inside the partial BV_VUZBERView. Its three column fields are ReadOnly,
    ''' so only the constructors can set them.
    ''' </summary>
    Public Class BV_VUZBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The only column here built with IsPKey set. Every child lookup below is keyed on its
      ''' value.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' The REFPKEY property reads and writes this column. The child-row getters set the
      ''' children's own REFPKEY columns, not this one.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Integer column exposed as the IDX row property. Nothing in this file reads it or sorts by
      ''' it.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)

      ''' <summary>
      ''' Parentless constructor. It adds the three columns but creates no child tables and no
      ''' relations, so an instance built here has only PKEY, REFPKEY and IDX.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_VUZBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        ' AddColumns reads the three fields, so it must come after they are assigned. If it ran
        ' earlier it would pass Nothing to Columns.Add.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used under an IDSF table. The steps run as columns, child tables, seven
      ''' relations, then InitClass, and each later step depends on the earlier ones.
      ''' </summary>
      Public Sub New(ByVal parentTable As IDSFView.IDSFTable)
        MyBase.New("BV_VUZBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        AddColumns()
        ' The CreateRelation lines below reach each child through Me(name, "REFPKEY"), so the
        ' seven children must exist before them.
        CreateChildTables()
        ' Each relation pairs this table's PKEY with a child's REFPKEY under a BV_VUZBER_ name.
        ' The trailing True is passed the same way to all seven.
        CreateRelation("BV_VUZBER_VUZBER", Columns("PKEY"), Me("VUZBER", "REFPKEY"), True)
        CreateRelation("BV_VUZBER_VUZLDBER", Columns("PKEY"), Me("VUZLDBER", "REFPKEY"), True)
        CreateRelation("BV_VUZBER_VUZFIDBER", Columns("PKEY"), Me("VUZFIDBER", "REFPKEY"), True)
        CreateRelation("BV_VUZBER_VUZUEBBER", Columns("PKEY"), Me("VUZUEBBER", "REFPKEY"), True)
        CreateRelation("BV_VUZBER_VUZUIDBER", Columns("PKEY"), Me("VUZUIDBER", "REFPKEY"), True)
        CreateRelation("BV_VUZBER_VUZSUBBER", Columns("PKEY"), Me("VUZSUBBER", "REFPKEY"), True)
        CreateRelation("BV_VUZBER_VUZSUBMUIDBER", Columns("PKEY"), Me("VUZSUBMUIDBER", "REFPKEY"), True)
        ' Both constructors end with InitClass, once the columns (and here the children and
        ' relations) are in place.
        InitClass()
      End Sub

      ''' <summary>
      ''' The copy is built through the parameterless constructor, so it starts without child tables
      ''' or relations. Whatever else it gets comes from InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BV_VUZBERTable)
      End Function

      ''' <summary>
      ''' Adds the columns in the fixed order PKEY, REFPKEY, IDX. Each constructor calls it exactly
      ''' once.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
      End Sub

      ''' <summary>
      ''' Builds one instance of each of the seven child table types, passing Me to each. The locals
      ''' are dropped, so later code reaches the children through this table, as the relation lines
      ''' do by name. A subclass may override this, but the constructor still asks for all seven
      ''' names afterwards.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim vuzberTable As New VUZBERTable(Me)
        Dim vuzldberTable As New VUZLDBERTable(Me)
        Dim vuzfidberTable As New VUZFIDBERTable(Me)
        Dim vuzuebberTable As New VUZUEBBERTable(Me)
        Dim vuzuidberTable As New VUZUIDBERTable(Me)
        Dim vuzsubberTable As New VUZSUBBERTable(Me)
        Dim vuzsubmuidberTable As New VUZSUBMUIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' Chooses a view by the runtime type of parentRow. With no row, the view wraps this table
      ''' directly. IDSF row views and rows, then BV_VUZBER row views and rows, each get a view
      ''' anchored to that row through parentRelation. Any other type is handled by the base class.
      ''' For example, a BV_VUZBERRow fails the first three type tests and matches the fourth.
      ''' </summary>
      Public Overrides Function [CreateView](ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim result As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          result = New BV_VUZBERView(Me)
        ElseIf TypeOf parentRow Is IDSFView.IDSFRowView Then
          result = New BV_VUZBERView(CType(parentRow, IDSFView.IDSFRowView), parentRelation)
        ElseIf TypeOf parentRow Is IDSFView.IDSFTable.IDSFRow Then
          result = New BV_VUZBERView(CType(parentRow, IDSFView.IDSFTable.IDSFRow), parentRelation)
        ElseIf TypeOf parentRow Is BV_VUZBERView.BV_VUZBERRowView Then
          result = New BV_VUZBERView(CType(parentRow, BV_VUZBERView.BV_VUZBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow Then
          result = New BV_VUZBERView(CType(parentRow, BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow), parentRelation)
        Else
          ' Unrecognised parent row types are left to the base class implementation.
          result = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return result
      End Function

      ''' <summary>
      ''' Seeds the primary key from RowIdentifier. A new row therefore has a key before any child
      ''' getter uses PKEY as a lookup value or as a child's REFPKEY.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        'default rowid init
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates and initialises the row but does not add it. Adding is a separate AddRow step, as
      ''' the child getters below show for their tables.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BV_VUZBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(BV_VUZBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.TKAutonomicMaster
        End Get
      End Property

#Region "Table Row definition"

      ''' <summary>
      ''' Typed row for this table. Each column property casts _container to BV_VUZBERTable to reach
      ''' the column fields, so a row held by any other container throws InvalidCastException.
      ''' </summary>
      Public Class BV_VUZBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_VUZBERTable)
          MyBase.New(table)
        End Sub

#Region "Columns"

        Public Property PKEY() As String
          Get
            Return [Get](Of String)(CType(_container, BV_VUZBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BV_VUZBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(CType(_container, BV_VUZBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BV_VUZBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)(CType(_container, BV_VUZBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](Of Integer)(CType(_container, BV_VUZBERTable).IDXColumn, value)
          End Set
        End Property

#End Region

#Region "Relations"

        ''' <summary>
        ''' Finds or creates the single VUZBER child row for this row. Every child getter and the
        ''' VUZ and VUZ_DESC properties go through this step.
        ''' </summary>
        Public ReadOnly Property VUZBER_Row() As VUZBERTable.VUZBERRow
          Get
            Dim tbl As VUZBERTable = GetSafeChildTableProperties("VUZBER")
            Dim result As VUZBERTable.VUZBERRow
            ' Queries an index on the child's REFPKEY column using this row's PKEY. If several
            ' child rows match, only the first is ever used.
            Dim childRows As ModelRowCollection = tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn})(PKEY)
            If childRows.Count <> 0 Then
              result = CType(childRows(0), VUZBERTable.VUZBERRow)
            Else
              ' When no child exists yet, the getter creates one with a fresh GUID key in format N
              ' (32 hex digits, no hyphens), sets its REFPKEY to this row's PKEY and adds it.
              ' Reading the property can therefore add a row. For example, with PKEY "A1" and no
              ' match, a child with REFPKEY "A1" is added, and once it is indexed later reads
              ' return that same row.
              result = CType(tbl.NewRow, VUZBERTable.VUZBERRow)
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              tbl.AddRow(result)
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Code accessor for the VUZBER child. The getter returns the child's VALUEDB, and the
        ''' setter puts the same text into both VALUEDB and VALUE.
        ''' </summary>
        Public Property VUZ() As String
          Get
            Return VUZBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' With evaluates VUZBER_Row once, so the comparison and both writes act on one child
            ' row, and a set creates at most one child.
            With VUZBER_Row
              ' The write happens only when CommonFunctions.Compare.String reports a difference,
              ' so setting the current code again leaves the row untouched.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the child's VALUE. Right after a VUZ change it equals the new code, because the
        ''' setter copies the code into VALUE.
        ''' </summary>
        Public ReadOnly Property VUZ_DESC() As String
          Get
            Return VUZBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create logic as VUZBER_Row, run against the VUZLDBER child table.
        ''' </summary>
        Public ReadOnly Property VUZLDBER_Row() As VUZLDBERTable.VUZLDBERRow
          Get
            Dim tbl As VUZLDBERTable = GetSafeChildTableProperties("VUZLDBER")
            Dim result As VUZLDBERTable.VUZLDBERRow
            Dim childRows As ModelRowCollection = tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn})(PKEY)
            If childRows.Count <> 0 Then
              result = CType(childRows(0), VUZLDBERTable.VUZLDBERRow)
            Else
              result = CType(tbl.NewRow, VUZLDBERTable.VUZLDBERRow)
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              tbl.AddRow(result)
            End If
            Return result
          End Get
        End Property

        Public Property VUZLD() As String
          Get
            Return VUZLDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' On a real change, VALUE1 and VALUE2 are reset to Nothing along with the copy into
            ' VALUE. An unchanged code keeps them.
            With VUZLDBER_Row
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property VUZLD_DESC() As String
          Get
            Return VUZLDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create logic, run against the VUZFIDBER child table.
        ''' </summary>
        Public ReadOnly Property VUZFIDBER_Row() As VUZFIDBERTable.VUZFIDBERRow
          Get
            Dim tbl As VUZFIDBERTable = GetSafeChildTableProperties("VUZFIDBER")
            Dim result As VUZFIDBERTable.VUZFIDBERRow
            Dim childRows As ModelRowCollection = tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn})(PKEY)
            If childRows.Count <> 0 Then
              result = CType(childRows(0), VUZFIDBERTable.VUZFIDBERRow)
            Else
              result = CType(tbl.NewRow, VUZFIDBERTable.VUZFIDBERRow)
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              tbl.AddRow(result)
            End If
            Return result
          End Get
        End Property

        Public Property VUZF() As String
          Get
            Return VUZFIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With VUZFIDBER_Row
              ' A changed code resets thirteen columns, VALUE1 through VALUE13. BV_VUZBERView
              ' exposes those same thirteen as view columns.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
                .VALUE4 = Nothing
                .VALUE5 = Nothing
                .VALUE6 = Nothing
                .VALUE7 = Nothing
                .VALUE8 = Nothing
                .VALUE9 = Nothing
                .VALUE10 = Nothing
                .VALUE11 = Nothing
                .VALUE12 = Nothing
                .VALUE13 = Nothing
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property VUZF_DESC() As String
          Get
            Return VUZFIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create logic, run against the VUZUEBBER child table.
        ''' </summary>
        Public ReadOnly Property VUZUEBBER_Row() As VUZUEBBERTable.VUZUEBBERRow
          Get
            Dim tbl As VUZUEBBERTable = GetSafeChildTableProperties("VUZUEBBER")
            Dim result As VUZUEBBERTable.VUZUEBBERRow
            Dim childRows As ModelRowCollection = tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn})(PKEY)
            If childRows.Count <> 0 Then
              result = CType(childRows(0), VUZUEBBERTable.VUZUEBBERRow)
            Else
              result = CType(tbl.NewRow, VUZUEBBERTable.VUZUEBBERRow)
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              tbl.AddRow(result)
            End If
            Return result
          End Get
        End Property

        Public Property VUZUEB() As String
          Get
            Return VUZUEBBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' Like VUZ: only VALUEDB and VALUE change, because this child has no VALUEn columns to
            ' reset.
            With VUZUEBBER_Row
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property VUZUEB_DESC() As String
          Get
            Return VUZUEBBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create logic, run against the VUZUIDBER child table.
        ''' </summary>
        Public ReadOnly Property VUZUIDBER_Row() As VUZUIDBERTable.VUZUIDBERRow
          Get
            Dim tbl As VUZUIDBERTable = GetSafeChildTableProperties("VUZUIDBER")
            Dim result As VUZUIDBERTable.VUZUIDBERRow
            Dim childRows As ModelRowCollection = tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn})(PKEY)
            If childRows.Count <> 0 Then
              result = CType(childRows(0), VUZUIDBERTable.VUZUIDBERRow)
            Else
              result = CType(tbl.NewRow, VUZUIDBERTable.VUZUIDBERRow)
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              tbl.AddRow(result)
            End If
            Return result
          End Get
        End Property

        Public Property VUZU() As String
          Get
            Return VUZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With VUZUIDBER_Row
              ' A changed code also resets VALUE1, the single extra column this child carries.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                .VALUE1 = Nothing
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property VUZU_DESC() As String
          Get
            Return VUZUIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create logic, run against the VUZSUBBER child table.
        ''' </summary>
        Public ReadOnly Property VUZSUBBER_Row() As VUZSUBBERTable.VUZSUBBERRow
          Get
            Dim tbl As VUZSUBBERTable = GetSafeChildTableProperties("VUZSUBBER")
            Dim result As VUZSUBBERTable.VUZSUBBERRow
            Dim childRows As ModelRowCollection = tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn})(PKEY)
            If childRows.Count <> 0 Then
              result = CType(childRows(0), VUZSUBBERTable.VUZSUBBERRow)
            Else
              result = CType(tbl.NewRow, VUZSUBBERTable.VUZSUBBERRow)
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              tbl.AddRow(result)
            End If
            Return result
          End Get
        End Property

        Public Property VUZSUB() As String
          Get
            Return VUZSUBBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' Same as VUZ: the code goes into VALUEDB and is copied into VALUE, with nothing else
            ' cleared.
            With VUZSUBBER_Row
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property VUZSUB_DESC() As String
          Get
            Return VUZSUBBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create logic, run against the VUZSUBMUIDBER child table.
        ''' </summary>
        Public ReadOnly Property VUZSUBMUIDBER_Row() As VUZSUBMUIDBERTable.VUZSUBMUIDBERRow
          Get
            Dim tbl As VUZSUBMUIDBERTable = GetSafeChildTableProperties("VUZSUBMUIDBER")
            Dim result As VUZSUBMUIDBERTable.VUZSUBMUIDBERRow
            Dim childRows As ModelRowCollection = tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn})(PKEY)
            If childRows.Count <> 0 Then
              result = CType(childRows(0), VUZSUBMUIDBERTable.VUZSUBMUIDBERRow)
            Else
              result = CType(tbl.NewRow, VUZSUBMUIDBERTable.VUZSUBMUIDBERRow)
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              tbl.AddRow(result)
            End If
            Return result
          End Get
        End Property

        Public Property VUZSUBMU() As String
          Get
            Return VUZSUBMUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With VUZSUBMUIDBER_Row
              ' A changed code also resets VALUE1, matching the VUZU setter above.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                .VALUE1 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the child's VALUE. Reading it can add the child row, as with every _DESC
        ''' property here.
        ''' </summary>
        Public ReadOnly Property VUZSUBMU_DESC() As String
          Get
            Return VUZSUBMUIDBER_Row.VALUE
          End Get
        End Property

#End Region

      End Class

#End Region

    End Class

  End Class

End Namespace
