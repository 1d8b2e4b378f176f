' Defines the in-memory schema for a group record and eight single-value child tables beneath it.
' BV_SENIOAZBERTable is created under a P5AKTE table, creates the eight child tables, and then
' pairs its PKEY with each child's REFPKEY through named relations. Construction therefore runs in
' a fixed order: columns, children, relations, InitClass. Each BV_SENIOAZBERRow reaches its child
' values through *_Row properties. These look up the child row by REFPKEY and create one with a
' fresh GUID key when none exists, so simply reading a value can add a row. The paired string
' properties read VALUEDB and write VALUEDB and VALUE together, and CreateView hands out
' BV_SENIOAZBERView instances for a given parent row.
Imports ObroFen

Namespace BaseTypes.PW.AKTEFHG

 Partial Public Class BV_SENIOAZBERView

#Region "Modeltable BV_SENIOAZBERTable"
 
 Partial Public Class BV_SENIOAZBERTable : Inherits ObroFen.Data.Specialized.ModelTable
   
#Region "Column variables"

''' <summary>
''' Integer column defaulting to 0; in these classes only the IDX property setter writes it, so rows
''' keep 0 unless a caller sets it.
''' </summary>
Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
''' <summary>
''' PKEY is this table's key (IsPKey) and the first column of all eight relations made in the
''' constructor; every child row found or created by the *_Row properties carries this value in its
''' REFPKEY.
''' </summary>
Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
''' <summary>
''' This REFPKEY is not paired in any CreateRelation call made by this table; only the REFPKEY
''' accessor on the row reads or writes it.
''' </summary>
Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

#End Region
   
#Region "New /Clone"

''' <summary>
''' Used by Clone. Unlike the public constructor it has no parent table and skips CreateChildTables
''' and every CreateRelation call, so only the three columns exist before InitClass.
''' </summary>
Protected Sub New()
    MyBase.New("BV_SENIOAZBER")
    AddColumns()
    InitClass()
End Sub

''' <summary>
''' Order matters: AddColumns must run before Columns.Column("PKEY") can find the key column, and
''' CreateChildTables must run before Me.Column(childName, "REFPKEY") can resolve a child column;
''' InitClass runs only once columns, children and relations exist.
''' </summary>
Public Sub New(parentTable as P5AKTEView.P5AKTETable)
    MyBase.New("BV_SENIOAZBER", parentTable)
    AddColumns()
    CreateChildTables()
    ' Each relation pairs this table's PKEY with REFPKEY of one child, found by the child table's
    ' name; relation names are "BV_SENIOAZBER_" plus that child name, and the True argument is the
    ' same for all eight, so adding a child table needs a matching line here and in
    ' CreateChildTables.
    CreateRelation("BV_SENIOAZBER_SENIOAZBER" , Columns.Column("PKEY") , Me.Column("SENIOAZBER" , "REFPKEY") , True)
    CreateRelation("BV_SENIOAZBER_SENIODTBER" , Columns.Column("PKEY") , Me.Column("SENIODTBER" , "REFPKEY") , True)
    CreateRelation("BV_SENIOAZBER_SENIOLDBER" , Columns.Column("PKEY") , Me.Column("SENIOLDBER" , "REFPKEY") , True)
    CreateRelation("BV_SENIOAZBER_SENIOTEILBER" , Columns.Column("PKEY") , Me.Column("SENIOTEILBER" , "REFPKEY") , True)
    CreateRelation("BV_SENIOAZBER_SENIOAUSWOBER" , Columns.Column("PKEY") , Me.Column("SENIOAUSWOBER" , "REFPKEY") , True)
    CreateRelation("BV_SENIOAZBER_SENIOANMDTBER" , Columns.Column("PKEY") , Me.Column("SENIOANMDTBER" , "REFPKEY") , True)
    CreateRelation("BV_SENIOAZBER_SENIOANMAZBER" , Columns.Column("PKEY") , Me.Column("SENIOANMAZBER" , "REFPKEY") , True)
    CreateRelation("BV_SENIOAZBER_SENIOPRIDTBER" , Columns.Column("PKEY") , Me.Column("SENIOPRIDTBER" , "REFPKEY") , True)
    ' InitClass is the final step in both constructors.
    InitClass()
End Sub

''' <summary>
''' The copy comes from the parameterless constructor, so it has the three columns but no child
''' tables or relations; only Expressions and ExtendedProperties are carried over from this
''' instance.
''' </summary>
Public Overrides Function Clone() As ObroFen.Data.ModelTable
		Dim result as ObroFen.Data.ModelTable = New BV_SENIOAZBERTable
		Me.Expressions.CopyTo(result.Expressions)
		Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
		return result
End Function

#End Region
#Region "Add Columns in new"
''' <summary>
''' The field instances themselves go into Columns, so the row accessors that read IDXColumn,
''' PKEYColumn and REFPKEYColumn use the same objects the table holds.
''' </summary>
Protected Sub AddColumns
  										
      Columns.Add(IDXColumn)
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
  End Sub
 
#End Region
   
#Region "Create Child Tables"

''' <summary>
''' Each child table receives Me as its parent table; no reference is kept here, and later code
''' finds the children by name, through Me.Column in the constructor and GetSafeChildTableProperties
''' in the row class. An override must still create tables under these eight names or those lookups
''' will not find them.
''' </summary>
Protected Overridable Sub CreateChildTables()
	 	Dim SENIOAZBERTableInstance as New SENIOAZBERTable(Me)
	 	Dim SENIODTBERTableInstance as New SENIODTBERTable(Me)
	 	Dim SENIOLDBERTableInstance as New SENIOLDBERTable(Me)
	 	Dim SENIOTEILBERTableInstance as New SENIOTEILBERTable(Me)
	 	Dim SENIOAUSWOBERTableInstance as New SENIOAUSWOBERTable(Me)
	 	Dim SENIOANMDTBERTableInstance as New SENIOANMDTBERTable(Me)
	 	Dim SENIOANMAZBERTableInstance as New SENIOANMAZBERTable(Me)
	 	Dim SENIOPRIDTBERTableInstance as New SENIOPRIDTBERTable(Me)
	 End Sub
 
#End Region
   
#Region "Tables Views"
  ''' <summary>
  ''' Matches the runtime type of parentRow to a BV_SENIOAZBERView overload: P5AKTE row views and
  ''' rows, or row views and rows of this same table, each passed on with parentRelation. Any other
  ''' row type goes to the base implementation, and a Nothing parentRow yields a view over this
  ''' whole table that ignores parentRelation.
  ''' </summary>
  Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
    if (Not IsNothing(parentRow)) Then
			' TypeOf also matches derived types, so the branches are tried top to bottom and the
			' first match decides the constructor.
			If TypeOf parentRow is P5AKTEView.P5AKTERowView then
				Return New BV_SENIOAZBERView(CType(parentRow , P5AKTEView.P5AKTERowView) , parentRelation)
			Elseif TypeOf parentRow is P5AKTEView.P5AKTETable.P5AKTERow then
				Return New BV_SENIOAZBERView(CType(parentRow , P5AKTEView.P5AKTETable.P5AKTERow) , parentRelation)
			Elseif TypeOf parentRow is BV_SENIOAZBERView.BV_SENIOAZBERRowView then
				Return New BV_SENIOAZBERView(CType(parentRow , BV_SENIOAZBERView.BV_SENIOAZBERRowView) , parentRelation)
			Elseif TypeOf parentRow is BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow then
				Return New BV_SENIOAZBERView(CType(parentRow , BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow) , parentRelation)
			Else
   		Return MyBase.CreateView(parentRelation , parentRow)
			End If
   else 
   		Return New BV_SENIOAZBERView(Me)
   end if
  End Function
 
#End Region
   
#Region "Row init"

 ''' <summary>
 ''' New rows get the row's RowIdentifier in the primary key column, so a row has a key value before
 ''' PKEY is set by hand.
 ''' </summary>
 Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
    End Function
 
#End Region
 
#Region "NewRow"

 ''' <summary>
 ''' Builds the typed row bound to this table and passes it through InitRow; the row is returned
 ''' without being added, so the caller adds it, as the *_Row properties do with AddRow for child
 ''' rows.
 ''' </summary>
 Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
  Return InitRow(New BV_SENIOAZBERRow(Me))
 End Function
   
 ''' <summary>
 ''' Must name the same type that NewRow creates.
 ''' </summary>
 Public Overrides ReadOnly property RowType() as Type
  Get                          
   Return GetType(BV_SENIOAZBERRow)
  End Get
 End Property 'RowType
  
#End Region

#Region "TableKind"
  
  ''' <summary>
  ''' This table reports Group; each of the eight child tables below reports Data.
  ''' </summary>
  Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
    Get
      Return PatConstants.enumTableKind.Group
    End Get
  End Property
 
#End Region
 
#Region "BV_SENIOAZBERRow"
 
  Public Partial Class BV_SENIOAZBERRow : Inherits ObroFen.Data.ModelRow
 
   ''' <summary>
   ''' The accessors below cast _container to BV_SENIOAZBERTable to reach its column fields, so the
   ''' row must belong to a table of that type or every property access throws.
   ''' </summary>
   Public Sub New(table As BV_SENIOAZBERTable)
            MyBase.New(table)
   End Sub
  
 
 ''' <summary>
 ''' Values are read and written through the generic Get/Set with the table's column object, not by
 ''' column name.
 ''' </summary>
 Public Property IDX() As Integer
  Get                             
   Return Me.Get(Of Integer)(CType(_container, BV_SENIOAZBERTable).IDXColumn)
  End Get
  Set (ByVal value As Integer)
   Me.Set(Of Integer)(CType(_container, BV_SENIOAZBERTable).IDXColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' PKEY is the value every *_Row property looks up in the child REFPKEY indexes, so changing it
 ''' changes which child rows are found.
 ''' </summary>
 Public Property PKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, BV_SENIOAZBERTable).PKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, BV_SENIOAZBERTable).PKEYColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' Plain accessor; none of the child lookups use this value.
 ''' </summary>
 Public Property REFPKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, BV_SENIOAZBERTable).REFPKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, BV_SENIOAZBERTable).REFPKEYColumn, value)
  End Set
 End Property

  ''' <summary>
  ''' Returns this row's SENIOAZBER child, looked up by REFPKEY = PKEY, and creates one when none
  ''' exists, so reading SENIOAZ or SENIOAZ_DESC can add a row to the child table.
  ''' </summary>
  Public ReadOnly Property SENIOAZBER_Row()  As BV_SENIOAZBERView.SENIOAZBERTable.SENIOAZBERRow
      Get
          Dim _ValueView As BV_SENIOAZBERView.SENIOAZBERTable.SENIOAZBERRow
          ' The child table is fetched under the same name "SENIOAZBER" that CreateChildTables
          ' gave it.
          Dim _SenioAZBER As BV_SENIOAZBERView.SENIOAZBERTable = Me.GetSafeChildTableProperties("SENIOAZBER")
          Dim _rows As ObroFen.Data.Collections.ModelRowCollection
          ' Rows(PKEY) gives every child row whose REFPKEY equals this PKEY; the lookup runs on
          ' each call, and nothing is cached on the row.
          _rows = _SenioAZBER.IndexContainer.GetIndex(_SenioAZBER.REFPKEYColumn).Rows(PKEY)

          ' Count is used as a Boolean, so any non-zero count is True; when several children
          ' match, only the first is returned and the rest are ignored.
          If (_rows.Count) Then
              _ValueView = CType(_rows(0) , BV_SENIOAZBERView.SENIOAZBERTable.SENIOAZBERRow)
          Else
              ' Example: PKEY "p1" with no match gives a new child whose PKEY is a fresh GUID in
              ' "N" format (32 hex digits, no hyphens) and whose REFPKEY is "p1"; it is added to
              ' SENIOAZBER and returned with VALUE and VALUEDB still Nothing.
              _ValueView = CType(_SenioAZBER.NewRow , BV_SENIOAZBERView.SENIOAZBERTable.SENIOAZBERRow)
              _ValueView.PKEY = System.Guid.NewGuid.ToString("N")
              _ValueView.REFPKEY = PKEY
              ' The row is added only after PKEY and REFPKEY are filled, so it enters the table
              ' already linked to this parent.
              _SenioAZBER.AddRow(_ValueView)
          End If

          Return _ValueView
      End Get
  End Property

  ''' <summary>
  ''' The getter goes through SENIOAZBER_Row, so the first read creates the child row; a fresh child
  ''' returns Nothing because VALUEDB defaults to Nothing.
  ''' </summary>
  Public Property SENIOAZ() As String
      Get
          Return SENIOAZBER_Row.VALUEDB
      End Get
      Set(ByVal value As String)
          ' With evaluates SENIOAZBER_Row once, so the comparison and both writes hit the same
          ' child row.
          With SENIOAZBER_Row
              ' Writes happen only when Compare.String reports a difference; then VALUEDB and
              ' VALUE get the same string. Example: setting "X" over Nothing stores "X" in both,
              ' and setting "X" again writes nothing.
              If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                  .VALUEDB = value
                  .VALUE = value
              End If
          End With
      End Set
  End Property
  ''' <summary>
  ''' Returns VALUE, which matches VALUEDB after a change through SENIOAZ but can differ if VALUE is
  ''' written directly on the child row.
  ''' </summary>
  Public ReadOnly Property SENIOAZ_DESC() As String
      Get
          Return SENIOAZBER_Row.VALUE
      End Get
  End Property

   ''' <summary>
   ''' Same find-or-create pattern as SENIOAZBER_Row, against the child table named "SENIODTBER";
   ''' again, a read alone can add a row.
   ''' </summary>
   Public ReadOnly Property SENIODTBER_Row()  As BV_SENIOAZBERView.SENIODTBERTable.SENIODTBERRow
      Get
          Dim _ValueView As BV_SENIOAZBERView.SENIODTBERTable.SENIODTBERRow
          Dim _SenioDTBER As BV_SENIOAZBERView.SENIODTBERTable = Me.GetSafeChildTableProperties("SENIODTBER")
          Dim _rows As ObroFen.Data.Collections.ModelRowCollection
          _rows = _SenioDTBER.IndexContainer.GetIndex(_SenioDTBER.REFPKEYColumn).Rows(PKEY)

          ' A non-zero count counts as True; only the first matching SENIODTBER row is used.
          If (_rows.Count) Then
              _ValueView = CType(_rows(0) , BV_SENIOAZBERView.SENIODTBERTable.SENIODTBERRow)
          Else
              ' A new SENIODTBER row gets a GUID key and this row's PKEY as REFPKEY before AddRow.
              _ValueView = CType(_SenioDTBER.NewRow , BV_SENIOAZBERView.SENIODTBERTable.SENIODTBERRow)
              _ValueView.PKEY = System.Guid.NewGuid.ToString("N")
              _ValueView.REFPKEY = PKEY
              _SenioDTBER.AddRow(_ValueView)
          End If

          Return _ValueView
      End Get
  End Property

  ''' <summary>
  ''' Reads VALUEDB of the SENIODTBER child, creating that child when it is missing.
  ''' </summary>
  Public Property SENIODT() As String
      Get
          Return SENIODTBER_Row.VALUEDB
      End Get
      Set(ByVal value As String)
          With SENIODTBER_Row
              ' Both columns are left untouched when Compare.String finds the new value equal to
              ' VALUEDB; otherwise VALUEDB and VALUE are written together.
              If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                  .VALUEDB = value
                  .VALUE = value
              End If
          End With
      End Set
  End Property
  ''' <summary>
  ''' Reads VALUE of the SENIODTBER child, which SENIODT's setter keeps equal to VALUEDB.
  ''' </summary>
  Public ReadOnly Property SENIODT_DESC() As String
      Get
          Return SENIODTBER_Row.VALUE
      End Get
  End Property

   ''' <summary>
   ''' Find-or-create for the "SENIOLDBER" child, keyed by this row's PKEY in that table's REFPKEY
   ''' index.
   ''' </summary>
   Public ReadOnly Property SENIOLDBER_Row()  As BV_SENIOAZBERView.SENIOLDBERTable.SENIOLDBERRow
      Get
          Dim _ValueView As BV_SENIOAZBERView.SENIOLDBERTable.SENIOLDBERRow
          Dim _SenioLDBER As BV_SENIOAZBERView.SENIOLDBERTable = Me.GetSafeChildTableProperties("SENIOLDBER")
          Dim _rows As ObroFen.Data.Collections.ModelRowCollection
          _rows = _SenioLDBER.IndexContainer.GetIndex(_SenioLDBER.REFPKEYColumn).Rows(PKEY)

          ' With more than one match the first row wins; with none, a new one is created below.
          If (_rows.Count) Then
              _ValueView = CType(_rows(0) , BV_SENIOAZBERView.SENIOLDBERTable.SENIOLDBERRow)
          Else
              ' The cast holds because SENIOLDBERTable.NewRow returns a SENIOLDBERRow.
              _ValueView = CType(_SenioLDBER.NewRow , BV_SENIOAZBERView.SENIOLDBERTable.SENIOLDBERRow)
              _ValueView.PKEY = System.Guid.NewGuid.ToString("N")
              _ValueView.REFPKEY = PKEY
              _SenioLDBER.AddRow(_ValueView)
          End If

          Return _ValueView
      End Get
  End Property

  ''' <summary>
  ''' Returns the SENIOLDBER child's VALUEDB; each access repeats the index lookup through
  ''' SENIOLDBER_Row.
  ''' </summary>
  Public Property SENIOLD() As String
      Get
          Return SENIOLDBER_Row.VALUEDB
      End Get
      Set(ByVal value As String)
          With SENIOLDBER_Row
              ' Unequal values are written to VALUEDB first and then to VALUE on the same child.
              If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                  .VALUEDB = value
                  .VALUE = value
              End If
          End With
      End Set
  End Property
  ''' <summary>
  ''' Reads through SENIOLDBER_Row as well, so it also creates the child if none exists.
  ''' </summary>
  Public ReadOnly Property SENIOLD_DESC() As String
      Get
          Return SENIOLDBER_Row.VALUE
      End Get
  End Property

   ''' <summary>
   ''' Find-or-create for the "SENIOTEILBER" child table, with the same side effect on read.
   ''' </summary>
   Public ReadOnly Property SENIOTEILBER_Row()  As BV_SENIOAZBERView.SENIOTEILBERTable.SENIOTEILBERRow
      Get
          Dim _ValueView As BV_SENIOAZBERView.SENIOTEILBERTable.SENIOTEILBERRow
          Dim _SenioTEILBER As BV_SENIOAZBERView.SENIOTEILBERTable = Me.GetSafeChildTableProperties("SENIOTEILBER")
          Dim _rows As ObroFen.Data.Collections.ModelRowCollection
          ' The index belongs to the child table's REFPKEY column; this row's PKEY is the lookup
          ' key.
          _rows = _SenioTEILBER.IndexContainer.GetIndex(_SenioTEILBER.REFPKEYColumn).Rows(PKEY)

          If (_rows.Count) Then
              _ValueView = CType(_rows(0) , BV_SENIOAZBERView.SENIOTEILBERTable.SENIOTEILBERRow)
          Else
              ' New children keep IDX 0 from the column default, since only PKEY and REFPKEY are
              ' set here.
              _ValueView = CType(_SenioTEILBER.NewRow , BV_SENIOAZBERView.SENIOTEILBERTable.SENIOTEILBERRow)
              _ValueView.PKEY = System.Guid.NewGuid.ToString("N")
              _ValueView.REFPKEY = PKEY
              _SenioTEILBER.AddRow(_ValueView)
          End If

          Return _ValueView
      End Get
  End Property

  ''' <summary>
  ''' VALUEDB of the SENIOTEILBER child; this is Nothing for a child just created.
  ''' </summary>
  Public Property SENIOTEIL() As String
      Get
          Return SENIOTEILBER_Row.VALUEDB
      End Get
      Set(ByVal value As String)
          With SENIOTEILBER_Row
              ' Input that Compare.String judges equal causes no write at all.
              If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                  .VALUEDB = value
                  .VALUE = value
              End If
          End With
      End Set
  End Property
  ''' <summary>
  ''' Returns VALUE, which equals SENIOTEIL as long as the last change went through SENIOTEIL's
  ''' setter.
  ''' </summary>
  Public ReadOnly Property SENIOTEIL_DESC() As String
      Get
          Return SENIOTEILBER_Row.VALUE
      End Get
  End Property

   ''' <summary>
   ''' Find-or-create for "SENIOAUSWOBER"; once a child exists, each call returns the first matching
   ''' row.
   ''' </summary>
   Public ReadOnly Property SENIOAUSWOBER_Row()  As BV_SENIOAZBERView.SENIOAUSWOBERTable.SENIOAUSWOBERRow
      Get
          Dim _ValueView As BV_SENIOAZBERView.SENIOAUSWOBERTable.SENIOAUSWOBERRow
          Dim _SenioAUSWOBER As BV_SENIOAZBERView.SENIOAUSWOBERTable = Me.GetSafeChildTableProperties("SENIOAUSWOBER")
          Dim _rows As ObroFen.Data.Collections.ModelRowCollection
          _rows = _SenioAUSWOBER.IndexContainer.GetIndex(_SenioAUSWOBER.REFPKEYColumn).Rows(PKEY)

          If (_rows.Count) Then
              _ValueView = CType(_rows(0) , BV_SENIOAZBERView.SENIOAUSWOBERTable.SENIOAUSWOBERRow)
          Else
              ' The key comes from Guid.NewGuid, so each created child gets its own PKEY.
              _ValueView = CType(_SenioAUSWOBER.NewRow , BV_SENIOAZBERView.SENIOAUSWOBERTable.SENIOAUSWOBERRow)
              _ValueView.PKEY = System.Guid.NewGuid.ToString("N")
              _ValueView.REFPKEY = PKEY
              _SenioAUSWOBER.AddRow(_ValueView)
          End If

          Return _ValueView
      End Get
  End Property

  ''' <summary>
  ''' Goes through SENIOAUSWOBER_Row, so reading it may create the child.
  ''' </summary>
  Public Property SENIOAUSWO() As String
      Get
          Return SENIOAUSWOBER_Row.VALUEDB
      End Get
      Set(ByVal value As String)
          With SENIOAUSWOBER_Row
              ' VALUEDB and VALUE receive the new value only when it differs from the stored
              ' VALUEDB.
              If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                  .VALUEDB = value
                  .VALUE = value
              End If
          End With
      End Set
  End Property
  ''' <summary>
  ''' VALUE of the SENIOAUSWOBER child; it may differ from SENIOAUSWO if VALUE was written
  ''' elsewhere.
  ''' </summary>
  Public ReadOnly Property SENIOAUSWO_DESC() As String
      Get
          Return SENIOAUSWOBER_Row.VALUE
      End Get
  End Property

   ''' <summary>
   ''' Find-or-create for "SENIOANMDTBER", the sixth child table, linked to this row through
   ''' REFPKEY.
   ''' </summary>
   Public ReadOnly Property SENIOANMDTBER_Row()  As BV_SENIOAZBERView.SENIOANMDTBERTable.SENIOANMDTBERRow
      Get
          Dim _ValueView As BV_SENIOAZBERView.SENIOANMDTBERTable.SENIOANMDTBERRow
          Dim _SenioANMDTBER As BV_SENIOAZBERView.SENIOANMDTBERTable = Me.GetSafeChildTableProperties("SENIOANMDTBER")
          Dim _rows As ObroFen.Data.Collections.ModelRowCollection
          _rows = _SenioANMDTBER.IndexContainer.GetIndex(_SenioANMDTBER.REFPKEYColumn).Rows(PKEY)

          ' The integer Count is converted to Boolean: 0 means create, and anything else means
          ' reuse the first row.
          If (_rows.Count) Then
              _ValueView = CType(_rows(0) , BV_SENIOAZBERView.SENIOANMDTBERTable.SENIOANMDTBERRow)
          Else
              ' PKEY comes from a new GUID formatted without hyphens, and REFPKEY comes from this
              ' row's PKEY.
              _ValueView = CType(_SenioANMDTBER.NewRow , BV_SENIOAZBERView.SENIOANMDTBERTable.SENIOANMDTBERRow)
              _ValueView.PKEY = System.Guid.NewGuid.ToString("N")
              _ValueView.REFPKEY = PKEY
              _SenioANMDTBER.AddRow(_ValueView)
          End If

          Return _ValueView
      End Get
  End Property

  ''' <summary>
  ''' Getter and setter both go through SENIOANMDTBER_Row, so either can create the child row.
  ''' </summary>
  Public Property SENIOANMDT() As String
      Get
          Return SENIOANMDTBER_Row.VALUEDB
      End Get
      Set(ByVal value As String)
          With SENIOANMDTBER_Row
              ' Nothing is written when Compare.String deems the value unchanged.
              If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                  .VALUEDB = value
                  .VALUE = value
              End If
          End With
      End Set
  End Property
  ''' <summary>
  ''' VALUE of the SENIOANMDTBER child, mirrored from VALUEDB by SENIOANMDT's setter.
  ''' </summary>
  Public ReadOnly Property SENIOANMDT_DESC() As String
      Get
          Return SENIOANMDTBER_Row.VALUE
      End Get
  End Property

   ''' <summary>
   ''' Find-or-create for "SENIOANMAZBER"; like the others, it returns a child row, never Nothing.
   ''' </summary>
   Public ReadOnly Property SENIOANMAZBER_Row()  As BV_SENIOAZBERView.SENIOANMAZBERTable.SENIOANMAZBERRow
      Get
          Dim _ValueView As BV_SENIOAZBERView.SENIOANMAZBERTable.SENIOANMAZBERRow
          Dim _SenioANMAZBER As BV_SENIOAZBERView.SENIOANMAZBERTable = Me.GetSafeChildTableProperties("SENIOANMAZBER")
          Dim _rows As ObroFen.Data.Collections.ModelRowCollection
          ' The lookup value is this row's PKEY against the SENIOANMAZBER REFPKEY index.
          _rows = _SenioANMAZBER.IndexContainer.GetIndex(_SenioANMAZBER.REFPKEYColumn).Rows(PKEY)

          If (_rows.Count) Then
              _ValueView = CType(_rows(0) , BV_SENIOAZBERView.SENIOANMAZBERTable.SENIOANMAZBERRow)
          Else
              ' Created rows are added to SENIOANMAZBER with AddRow only after their keys are set.
              _ValueView = CType(_SenioANMAZBER.NewRow , BV_SENIOAZBERView.SENIOANMAZBERTable.SENIOANMAZBERRow)
              _ValueView.PKEY = System.Guid.NewGuid.ToString("N")
              _ValueView.REFPKEY = PKEY
              _SenioANMAZBER.AddRow(_ValueView)
          End If

          Return _ValueView
      End Get
  End Property

  ''' <summary>
  ''' Reads VALUEDB of the SENIOANMAZBER child, creating the child first if needed.
  ''' </summary>
  Public Property SENIOANMAZ() As String
      Get
          Return SENIOANMAZBER_Row.VALUEDB
      End Get
      Set(ByVal value As String)
          With SENIOANMAZBER_Row
              ' Only a differing value, per Compare.String, updates VALUEDB and VALUE together.
              If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                  .VALUEDB = value
                  .VALUE = value
              End If
          End With
      End Set
  End Property
  ''' <summary>
  ''' VALUE of the SENIOANMAZBER child, kept equal to VALUEDB by SENIOANMAZ's setter.
  ''' </summary>
  Public ReadOnly Property SENIOANMAZ_DESC() As String
      Get
          Return SENIOANMAZBER_Row.VALUE
      End Get
  End Property

   ''' <summary>
   ''' Find-or-create for "SENIOPRIDTBER", the last of the eight children, following the same
   ''' pattern.
   ''' </summary>
   Public ReadOnly Property SENIOPRIDTBER_Row()  As BV_SENIOAZBERView.SENIOPRIDTBERTable.SENIOPRIDTBERRow
      Get
          Dim _ValueView As BV_SENIOAZBERView.SENIOPRIDTBERTable.SENIOPRIDTBERRow
          Dim _SenioPRIDTBER As BV_SENIOAZBERView.SENIOPRIDTBERTable = Me.GetSafeChildTableProperties("SENIOPRIDTBER")
          Dim _rows As ObroFen.Data.Collections.ModelRowCollection
          ' Repeats the index lookup on every access; nothing is stored on this row.
          _rows = _SenioPRIDTBER.IndexContainer.GetIndex(_SenioPRIDTBER.REFPKEYColumn).Rows(PKEY)

          If (_rows.Count) Then
              _ValueView = CType(_rows(0) , BV_SENIOAZBERView.SENIOPRIDTBERTable.SENIOPRIDTBERRow)
          Else
              ' A new child starts from SENIOPRIDTBERTable.NewRow, then gets its GUID key and the
              ' link to this row.
              _ValueView = CType(_SenioPRIDTBER.NewRow , BV_SENIOAZBERView.SENIOPRIDTBERTable.SENIOPRIDTBERRow)
              _ValueView.PKEY = System.Guid.NewGuid.ToString("N")
              _ValueView.REFPKEY = PKEY
              _SenioPRIDTBER.AddRow(_ValueView)
          End If

          Return _ValueView
      End Get
  End Property

  ''' <summary>
  ''' VALUEDB of the SENIOPRIDTBER child; a freshly created child yields Nothing.
  ''' </summary>
  Public Property SENIOPRIDT() As String
      Get
          Return SENIOPRIDTBER_Row.VALUEDB
      End Get
      Set(ByVal value As String)
          With SENIOPRIDTBER_Row
              ' An unchanged value leaves the child as it is; a changed one goes to both VALUEDB
              ' and VALUE.
              If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                  .VALUEDB = value
                  .VALUE = value
              End If
          End With
      End Set
  End Property
  ''' <summary>
  ''' VALUE of the SENIOPRIDTBER child, read through SENIOPRIDTBER_Row.
  ''' </summary>
  Public ReadOnly Property SENIOPRIDT_DESC() As String
      Get
          Return SENIOPRIDTBER_Row.VALUE
      End Get
  End Property

 End Class
   
#End Region
   
End Class
   
#End Region
   
#Region "Modeltable SENIOAZBERTable"
  
 Partial Public Class SENIOAZBERTable : Inherits ObroFen.Data.Specialized.ModelTable
   
#Region "Column variables"

''' <summary>
''' PKEY is flagged IsPKey; rows created by the parent's SENIOAZBER_Row get a GUID here.
''' </summary>
Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
''' <summary>
''' REFPKEY is paired with the parent's PKEY in relation BV_SENIOAZBER_SENIOAZBER and holds the PKEY
''' of the owning row; the parent finds children through an index on this column.
''' </summary>
Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
''' <summary>
''' IDX defaults to 0 and is not set when the parent creates a child.
''' </summary>
Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
''' <summary>
''' VALUE is what the parent's SENIOAZ_DESC returns; the parent's setter writes it together with
''' VALUEDB.
''' </summary>
Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
''' <summary>
''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are never written by the parent's properties; they
''' stay Nothing unless set through this row class's accessors.
''' </summary>
Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
''' <summary>
''' VALUEDB is what the parent's SENIOAZ reads and compares before any write.
''' </summary>
Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region
   
#Region "New /Clone"

''' <summary>
''' Used by Clone: a table named "SENIOAZBER" without a parent.
''' </summary>
Protected Sub New()
    MyBase.New("SENIOAZBER")
    AddColumns()
    InitClass()
End Sub

''' <summary>
''' "SENIOAZBER" is the name the parent uses in Me.Column and GetSafeChildTableProperties, and the
''' one the view's CreateColumns reads from _tables; after a rename those lookups would no longer
''' find this table.
''' </summary>
Public Sub New(parentTable as BV_SENIOAZBERView.BV_SENIOAZBERTable)
    MyBase.New("SENIOAZBER", parentTable)
    AddColumns()
    InitClass()
End Sub

''' <summary>
''' The clone is built without a parent and receives only Expressions and ExtendedProperties.
''' </summary>
Public Overrides Function Clone() As ObroFen.Data.ModelTable
		Dim result as ObroFen.Data.ModelTable = New SENIOAZBERTable
		Me.Expressions.CopyTo(result.Expressions)
		Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
		return result
End Function

#End Region
#Region "Add Columns in new"
''' <summary>
''' The field instances go into Columns, so the typed row accessors and the view wrappers built from
''' VALUEColumn and the others use the table's own column objects.
''' </summary>
Protected Sub AddColumns
  										
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
  End Sub
 
#End Region
   
#Region "Row init"

 ''' <summary>
 ''' Gives a new row its RowIdentifier as primary key; the parent's SENIOAZBER_Row then sets PKEY to
 ''' a GUID.
 ''' </summary>
 Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
    End Function
 
#End Region
 
#Region "NewRow"

 ''' <summary>
 ''' Returns a SENIOAZBERRow, which is why the parent's cast of NewRow to that type holds.
 ''' </summary>
 Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
  Return InitRow(New SENIOAZBERRow(Me))
 End Function
   
 ''' <summary>
 ''' Kept in step with the type that NewRow builds.
 ''' </summary>
 Public Overrides ReadOnly property RowType() as Type
  Get                          
   Return GetType(SENIOAZBERRow)
  End Get
 End Property 'RowType
  
#End Region

#Region "TableKind"
  
  ''' <summary>
  ''' Reports Data, whereas the parent table reports Group.
  ''' </summary>
  Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
    Get
      Return PatConstants.enumTableKind.Data
    End Get
  End Property
 
#End Region
 
#Region "SENIOAZBERRow"
 
  Public Partial Class SENIOAZBERRow : Inherits ObroFen.Data.ModelRow
 
   ''' <summary>
   ''' The row's accessors cast _container to SENIOAZBERTable, so the row must belong to such a
   ''' table.
   ''' </summary>
   Public Sub New(table As SENIOAZBERTable)
            MyBase.New(table)
   End Sub
  
 
 ''' <summary>
 ''' The PKEY and REFPKEY accessors are what the parent uses to key and link a newly created child.
 ''' </summary>
 Public Property PKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOAZBERTable).PKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOAZBERTable).PKEYColumn, value)
  End Set
 End Property
 Public Property REFPKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOAZBERTable).REFPKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOAZBERTable).REFPKEYColumn, value)
  End Set
 End Property
 Public Property IDX() As Integer
  Get                             
   Return Me.Get(Of Integer)(CType(_container, SENIOAZBERTable).IDXColumn)
  End Get
  Set (ByVal value As Integer)
   Me.Set(Of Integer)(CType(_container, SENIOAZBERTable).IDXColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' The parent's SENIOAZ setter writes here, right after VALUEDB.
 ''' </summary>
 Public Property VALUE() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOAZBERTable).VALUEColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOAZBERTable).VALUEColumn, value)
  End Set
 End Property
 Public Property VALUEFIC() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOAZBERTable).VALUEFICColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOAZBERTable).VALUEFICColumn, value)
  End Set
 End Property
 Public Property VALUEQMODE() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOAZBERTable).VALUEQMODEColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOAZBERTable).VALUEQMODEColumn, value)
  End Set
 End Property
 Public Property VALUEINFOCONDPARAM() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOAZBERTable).VALUEINFOCONDPARAMColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOAZBERTable).VALUEINFOCONDPARAMColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' Read by the parent's SENIOAZ getter and compared in its setter.
 ''' </summary>
 Public Property VALUEDB() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOAZBERTable).VALUEDBColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOAZBERTable).VALUEDBColumn, value)
  End Set
 End Property
 
 End Class
   
#End Region
   
End Class
   
#End Region
   
#Region "Modeltable SENIODTBERTable"
  
 Partial Public Class SENIODTBERTable : Inherits ObroFen.Data.Specialized.ModelTable
   
#Region "Column variables"

''' <summary>
''' Same eight-column layout as SENIOAZBER, with PKEY as the key.
''' </summary>
Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
''' <summary>
''' Paired with the parent's PKEY in BV_SENIOAZBER_SENIODTBER; it holds the owning row's PKEY.
''' </summary>
Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
''' <summary>
''' VALUEDB here backs the parent's SENIODT property.
''' </summary>
Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region
   
#Region "New /Clone"

Protected Sub New()
    MyBase.New("SENIODTBER")
    AddColumns()
    InitClass()
End Sub

''' <summary>
''' Registered under "SENIODTBER", the name the parent and the view use to find it.
''' </summary>
Public Sub New(parentTable as BV_SENIOAZBERView.BV_SENIOAZBERTable)
    MyBase.New("SENIODTBER", parentTable)
    AddColumns()
    InitClass()
End Sub

''' <summary>
''' Parentless copy that carries only Expressions and ExtendedProperties.
''' </summary>
Public Overrides Function Clone() As ObroFen.Data.ModelTable
		Dim result as ObroFen.Data.ModelTable = New SENIODTBERTable
		Me.Expressions.CopyTo(result.Expressions)
		Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
		return result
End Function

#End Region
#Region "Add Columns in new"
''' <summary>
''' Adds the field instances, so the accessors and view wrappers share the table's columns.
''' </summary>
Protected Sub AddColumns
  										
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
  End Sub
 
#End Region
   
#Region "Row init"

 ''' <summary>
 ''' Primary key from RowIdentifier; it is replaced by a GUID when the row is created through
 ''' SENIODTBER_Row.
 ''' </summary>
 Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
    End Function
 
#End Region
 
#Region "NewRow"

 ''' <summary>
 ''' Returns a typed SENIODTBERRow, matching the cast in SENIODTBER_Row.
 ''' </summary>
 Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
  Return InitRow(New SENIODTBERRow(Me))
 End Function
   
 Public Overrides ReadOnly property RowType() as Type
  Get                          
   Return GetType(SENIODTBERRow)
  End Get
 End Property 'RowType
  
#End Region

#Region "TableKind"
  
  ''' <summary>
  ''' Data table under the Group parent.
  ''' </summary>
  Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
    Get
      Return PatConstants.enumTableKind.Data
    End Get
  End Property
 
#End Region
 
#Region "SENIODTBERRow"
 
  Public Partial Class SENIODTBERRow : Inherits ObroFen.Data.ModelRow
 
   ''' <summary>
   ''' Accessors cast _container to SENIODTBERTable, so the row must belong to one.
   ''' </summary>
   Public Sub New(table As SENIODTBERTable)
            MyBase.New(table)
   End Sub
  
 
 Public Property PKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIODTBERTable).PKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIODTBERTable).PKEYColumn, value)
  End Set
 End Property
 Public Property REFPKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIODTBERTable).REFPKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIODTBERTable).REFPKEYColumn, value)
  End Set
 End Property
 Public Property IDX() As Integer
  Get                             
   Return Me.Get(Of Integer)(CType(_container, SENIODTBERTable).IDXColumn)
  End Get
  Set (ByVal value As Integer)
   Me.Set(Of Integer)(CType(_container, SENIODTBERTable).IDXColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' Read by SENIODT_DESC and written by SENIODT's setter.
 ''' </summary>
 Public Property VALUE() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIODTBERTable).VALUEColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIODTBERTable).VALUEColumn, value)
  End Set
 End Property
 Public Property VALUEFIC() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIODTBERTable).VALUEFICColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIODTBERTable).VALUEFICColumn, value)
  End Set
 End Property
 Public Property VALUEQMODE() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIODTBERTable).VALUEQMODEColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIODTBERTable).VALUEQMODEColumn, value)
  End Set
 End Property
 Public Property VALUEINFOCONDPARAM() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIODTBERTable).VALUEINFOCONDPARAMColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIODTBERTable).VALUEINFOCONDPARAMColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' Read and compared by the parent's SENIODT property.
 ''' </summary>
 Public Property VALUEDB() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIODTBERTable).VALUEDBColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIODTBERTable).VALUEDBColumn, value)
  End Set
 End Property
 
 End Class
   
#End Region
   
End Class
   
#End Region
   
#Region "Modeltable SENIOLDBERTable"
  
 Partial Public Class SENIOLDBERTable : Inherits ObroFen.Data.Specialized.ModelTable
   
#Region "Column variables"

''' <summary>
''' Key column of SENIOLDBER; GUID-valued for rows the parent creates.
''' </summary>
Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
''' <summary>
''' Paired with the parent's PKEY in BV_SENIOAZBER_SENIOLDBER and indexed by SENIOLDBER_Row.
''' </summary>
Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region
   
#Region "New /Clone"

Protected Sub New()
    MyBase.New("SENIOLDBER")
    AddColumns()
    InitClass()
End Sub

''' <summary>
''' The name "SENIOLDBER" must match the parent's relation, its child lookup and the view's _tables
''' key.
''' </summary>
Public Sub New(parentTable as BV_SENIOAZBERView.BV_SENIOAZBERTable)
    MyBase.New("SENIOLDBER", parentTable)
    AddColumns()
    InitClass()
End Sub

''' <summary>
''' The copy has no parent table; only expressions and extended properties are copied.
''' </summary>
Public Overrides Function Clone() As ObroFen.Data.ModelTable
		Dim result as ObroFen.Data.ModelTable = New SENIOLDBERTable
		Me.Expressions.CopyTo(result.Expressions)
		Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
		return result
End Function

#End Region
#Region "Add Columns in new"
Protected Sub AddColumns
  										
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
  End Sub
 
#End Region
   
#Region "Row init"

 ''' <summary>
 ''' A new row's primary key is its RowIdentifier until a caller such as SENIOLDBER_Row sets PKEY.
 ''' </summary>
 Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
    End Function
 
#End Region
 
#Region "NewRow"

 ''' <summary>
 ''' Produces the SENIOLDBERRow type that the parent's cast expects.
 ''' </summary>
 Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
  Return InitRow(New SENIOLDBERRow(Me))
 End Function
   
 Public Overrides ReadOnly property RowType() as Type
  Get                          
   Return GetType(SENIOLDBERRow)
  End Get
 End Property 'RowType
  
#End Region

#Region "TableKind"
  
  ''' <summary>
  ''' Data, like every child of BV_SENIOAZBERTable.
  ''' </summary>
  Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
    Get
      Return PatConstants.enumTableKind.Data
    End Get
  End Property
 
#End Region
 
#Region "SENIOLDBERRow"
 
  Public Partial Class SENIOLDBERRow : Inherits ObroFen.Data.ModelRow
 
   ''' <summary>
   ''' Must live in a SENIOLDBERTable for the accessors' casts to work.
   ''' </summary>
   Public Sub New(table As SENIOLDBERTable)
            MyBase.New(table)
   End Sub
  
 
 Public Property PKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOLDBERTable).PKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOLDBERTable).PKEYColumn, value)
  End Set
 End Property
 Public Property REFPKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOLDBERTable).REFPKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOLDBERTable).REFPKEYColumn, value)
  End Set
 End Property
 Public Property IDX() As Integer
  Get                             
   Return Me.Get(Of Integer)(CType(_container, SENIOLDBERTable).IDXColumn)
  End Get
  Set (ByVal value As Integer)
   Me.Set(Of Integer)(CType(_container, SENIOLDBERTable).IDXColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' VALUE, mirrored from VALUEDB by the parent's SENIOLD setter.
 ''' </summary>
 Public Property VALUE() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOLDBERTable).VALUEColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOLDBERTable).VALUEColumn, value)
  End Set
 End Property
 Public Property VALUEFIC() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOLDBERTable).VALUEFICColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOLDBERTable).VALUEFICColumn, value)
  End Set
 End Property
 Public Property VALUEQMODE() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOLDBERTable).VALUEQMODEColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOLDBERTable).VALUEQMODEColumn, value)
  End Set
 End Property
 Public Property VALUEINFOCONDPARAM() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOLDBERTable).VALUEINFOCONDPARAMColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOLDBERTable).VALUEINFOCONDPARAMColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' VALUEDB, the value behind the parent's SENIOLD.
 ''' </summary>
 Public Property VALUEDB() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOLDBERTable).VALUEDBColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOLDBERTable).VALUEDBColumn, value)
  End Set
 End Property
 
 End Class
   
#End Region
   
End Class
   
#End Region
   
#Region "Modeltable SENIOTEILBERTable"
  
 Partial Public Class SENIOTEILBERTable : Inherits ObroFen.Data.Specialized.ModelTable
   
#Region "Column variables"

''' <summary>
''' Key column for SENIOTEILBER rows.
''' </summary>
Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
''' <summary>
''' Paired with the parent's PKEY in BV_SENIOAZBER_SENIOTEILBER.
''' </summary>
Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region
   
#Region "New /Clone"

Protected Sub New()
    MyBase.New("SENIOTEILBER")
    AddColumns()
    InitClass()
End Sub

''' <summary>
''' The parent creates this table in CreateChildTables and later finds it by the name
''' "SENIOTEILBER".
''' </summary>
Public Sub New(parentTable as BV_SENIOAZBERView.BV_SENIOAZBERTable)
    MyBase.New("SENIOTEILBER", parentTable)
    AddColumns()
    InitClass()
End Sub

''' <summary>
''' Returns a parentless table; it is not reattached to any BV_SENIOAZBERTable.
''' </summary>
Public Overrides Function Clone() As ObroFen.Data.ModelTable
		Dim result as ObroFen.Data.ModelTable = New SENIOTEILBERTable
		Me.Expressions.CopyTo(result.Expressions)
		Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
		return result
End Function

#End Region
#Region "Add Columns in new"
Protected Sub AddColumns
  										
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
  End Sub
 
#End Region
   
#Region "Row init"

 ''' <summary>
 ''' The RowIdentifier becomes the initial primary key value.
 ''' </summary>
 Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
    End Function
 
#End Region
 
#Region "NewRow"

 ''' <summary>
 ''' The typed row lets SENIOTEILBER_Row cast the result directly.
 ''' </summary>
 Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
  Return InitRow(New SENIOTEILBERRow(Me))
 End Function
   
 Public Overrides ReadOnly property RowType() as Type
  Get                          
   Return GetType(SENIOTEILBERRow)
  End Get
 End Property 'RowType
  
#End Region

#Region "TableKind"
  
  ''' <summary>
  ''' Reports Data.
  ''' </summary>
  Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
    Get
      Return PatConstants.enumTableKind.Data
    End Get
  End Property
 
#End Region
 
#Region "SENIOTEILBERRow"
 
  Public Partial Class SENIOTEILBERRow : Inherits ObroFen.Data.ModelRow
 
   ''' <summary>
   ''' The row's accessors depend on _container being a SENIOTEILBERTable.
   ''' </summary>
   Public Sub New(table As SENIOTEILBERTable)
            MyBase.New(table)
   End Sub
  
 
 Public Property PKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOTEILBERTable).PKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOTEILBERTable).PKEYColumn, value)
  End Set
 End Property
 Public Property REFPKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOTEILBERTable).REFPKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOTEILBERTable).REFPKEYColumn, value)
  End Set
 End Property
 Public Property IDX() As Integer
  Get                             
   Return Me.Get(Of Integer)(CType(_container, SENIOTEILBERTable).IDXColumn)
  End Get
  Set (ByVal value As Integer)
   Me.Set(Of Integer)(CType(_container, SENIOTEILBERTable).IDXColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' Receives the same string as VALUEDB when SENIOTEIL changes.
 ''' </summary>
 Public Property VALUE() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOTEILBERTable).VALUEColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOTEILBERTable).VALUEColumn, value)
  End Set
 End Property
 Public Property VALUEFIC() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOTEILBERTable).VALUEFICColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOTEILBERTable).VALUEFICColumn, value)
  End Set
 End Property
 Public Property VALUEQMODE() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOTEILBERTable).VALUEQMODEColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOTEILBERTable).VALUEQMODEColumn, value)
  End Set
 End Property
 Public Property VALUEINFOCONDPARAM() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOTEILBERTable).VALUEINFOCONDPARAMColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOTEILBERTable).VALUEINFOCONDPARAMColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' Backs the parent's SENIOTEIL getter and the change check in its setter.
 ''' </summary>
 Public Property VALUEDB() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOTEILBERTable).VALUEDBColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOTEILBERTable).VALUEDBColumn, value)
  End Set
 End Property
 
 End Class
   
#End Region
   
End Class
   
#End Region
   
#Region "Modeltable SENIOAUSWOBERTable"
  
 Partial Public Class SENIOAUSWOBERTable : Inherits ObroFen.Data.Specialized.ModelTable
   
#Region "Column variables"

''' <summary>
''' Key column for SENIOAUSWOBER rows.
''' </summary>
Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
''' <summary>
''' Paired with the parent's PKEY in BV_SENIOAZBER_SENIOAUSWOBER.
''' </summary>
Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region
   
#Region "New /Clone"

Protected Sub New()
    MyBase.New("SENIOAUSWOBER")
    AddColumns()
    InitClass()
End Sub

''' <summary>
''' Registered as "SENIOAUSWOBER", which is the key used by the parent's relation and by the view.
''' </summary>
Public Sub New(parentTable as BV_SENIOAZBERView.BV_SENIOAZBERTable)
    MyBase.New("SENIOAUSWOBER", parentTable)
    AddColumns()
    InitClass()
End Sub

''' <summary>
''' Copies only Expressions and ExtendedProperties into a new parentless table.
''' </summary>
Public Overrides Function Clone() As ObroFen.Data.ModelTable
		Dim result as ObroFen.Data.ModelTable = New SENIOAUSWOBERTable
		Me.Expressions.CopyTo(result.Expressions)
		Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
		return result
End Function

#End Region
#Region "Add Columns in new"
Protected Sub AddColumns
  										
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
  End Sub
 
#End Region
   
#Region "Row init"

 ''' <summary>
 ''' Seeds the primary key from RowIdentifier.
 ''' </summary>
 Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
    End Function
 
#End Region
 
#Region "NewRow"

 ''' <summary>
 ''' Returns a SENIOAUSWOBERRow after InitRow.
 ''' </summary>
 Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
  Return InitRow(New SENIOAUSWOBERRow(Me))
 End Function
   
 Public Overrides ReadOnly property RowType() as Type
  Get                          
   Return GetType(SENIOAUSWOBERRow)
  End Get
 End Property 'RowType
  
#End Region

#Region "TableKind"
  
  ''' <summary>
  ''' Reports Data.
  ''' </summary>
  Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
    Get
      Return PatConstants.enumTableKind.Data
    End Get
  End Property
 
#End Region
 
#Region "SENIOAUSWOBERRow"
 
  Public Partial Class SENIOAUSWOBERRow : Inherits ObroFen.Data.ModelRow
 
   ''' <summary>
   ''' Accessors cast _container to SENIOAUSWOBERTable.
   ''' </summary>
   Public Sub New(table As SENIOAUSWOBERTable)
            MyBase.New(table)
   End Sub
  
 
 Public Property PKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOAUSWOBERTable).PKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOAUSWOBERTable).PKEYColumn, value)
  End Set
 End Property
 Public Property REFPKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOAUSWOBERTable).REFPKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOAUSWOBERTable).REFPKEYColumn, value)
  End Set
 End Property
 Public Property IDX() As Integer
  Get                             
   Return Me.Get(Of Integer)(CType(_container, SENIOAUSWOBERTable).IDXColumn)
  End Get
  Set (ByVal value As Integer)
   Me.Set(Of Integer)(CType(_container, SENIOAUSWOBERTable).IDXColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' Target of the parent's SENIOAUSWO setter after VALUEDB.
 ''' </summary>
 Public Property VALUE() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOAUSWOBERTable).VALUEColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOAUSWOBERTable).VALUEColumn, value)
  End Set
 End Property
 Public Property VALUEFIC() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOAUSWOBERTable).VALUEFICColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOAUSWOBERTable).VALUEFICColumn, value)
  End Set
 End Property
 Public Property VALUEQMODE() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOAUSWOBERTable).VALUEQMODEColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOAUSWOBERTable).VALUEQMODEColumn, value)
  End Set
 End Property
 Public Property VALUEINFOCONDPARAM() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOAUSWOBERTable).VALUEINFOCONDPARAMColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOAUSWOBERTable).VALUEINFOCONDPARAMColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' Read by SENIOAUSWO and compared before writes.
 ''' </summary>
 Public Property VALUEDB() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOAUSWOBERTable).VALUEDBColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOAUSWOBERTable).VALUEDBColumn, value)
  End Set
 End Property
 
 End Class
   
#End Region
   
End Class
   
#End Region
   
#Region "Modeltable SENIOANMDTBERTable"
  
 Partial Public Class SENIOANMDTBERTable : Inherits ObroFen.Data.Specialized.ModelTable
   
#Region "Column variables"

''' <summary>
''' Key column for SENIOANMDTBER rows.
''' </summary>
Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
''' <summary>
''' Paired with the parent's PKEY in BV_SENIOAZBER_SENIOANMDTBER.
''' </summary>
Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region
   
#Region "New /Clone"

Protected Sub New()
    MyBase.New("SENIOANMDTBER")
    AddColumns()
    InitClass()
End Sub

''' <summary>
''' The parent and the view both look this table up as "SENIOANMDTBER".
''' </summary>
Public Sub New(parentTable as BV_SENIOAZBERView.BV_SENIOAZBERTable)
    MyBase.New("SENIOANMDTBER", parentTable)
    AddColumns()
    InitClass()
End Sub

''' <summary>
''' The clone lacks a parent; only expressions and extended properties carry over.
''' </summary>
Public Overrides Function Clone() As ObroFen.Data.ModelTable
		Dim result as ObroFen.Data.ModelTable = New SENIOANMDTBERTable
		Me.Expressions.CopyTo(result.Expressions)
		Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
		return result
End Function

#End Region
#Region "Add Columns in new"
Protected Sub AddColumns
  										
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
  End Sub
 
#End Region
   
#Region "Row init"

 ''' <summary>
 ''' A new row takes its RowIdentifier as primary key.
 ''' </summary>
 Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
    End Function
 
#End Region
 
#Region "NewRow"

 ''' <summary>
 ''' Typed row creation used by SENIOANMDTBER_Row.
 ''' </summary>
 Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
  Return InitRow(New SENIOANMDTBERRow(Me))
 End Function
   
 Public Overrides ReadOnly property RowType() as Type
  Get                          
   Return GetType(SENIOANMDTBERRow)
  End Get
 End Property 'RowType
  
#End Region

#Region "TableKind"
  
  ''' <summary>
  ''' Reports Data.
  ''' </summary>
  Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
    Get
      Return PatConstants.enumTableKind.Data
    End Get
  End Property
 
#End Region
 
#Region "SENIOANMDTBERRow"
 
  Public Partial Class SENIOANMDTBERRow : Inherits ObroFen.Data.ModelRow
 
   ''' <summary>
   ''' Must belong to a SENIOANMDTBERTable for the accessors to work.
   ''' </summary>
   Public Sub New(table As SENIOANMDTBERTable)
            MyBase.New(table)
   End Sub
  
 
 Public Property PKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOANMDTBERTable).PKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOANMDTBERTable).PKEYColumn, value)
  End Set
 End Property
 Public Property REFPKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOANMDTBERTable).REFPKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOANMDTBERTable).REFPKEYColumn, value)
  End Set
 End Property
 Public Property IDX() As Integer
  Get                             
   Return Me.Get(Of Integer)(CType(_container, SENIOANMDTBERTable).IDXColumn)
  End Get
  Set (ByVal value As Integer)
   Me.Set(Of Integer)(CType(_container, SENIOANMDTBERTable).IDXColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' Written with VALUEDB by SENIOANMDT's setter; read by SENIOANMDT_DESC.
 ''' </summary>
 Public Property VALUE() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOANMDTBERTable).VALUEColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOANMDTBERTable).VALUEColumn, value)
  End Set
 End Property
 Public Property VALUEFIC() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOANMDTBERTable).VALUEFICColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOANMDTBERTable).VALUEFICColumn, value)
  End Set
 End Property
 Public Property VALUEQMODE() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOANMDTBERTable).VALUEQMODEColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOANMDTBERTable).VALUEQMODEColumn, value)
  End Set
 End Property
 Public Property VALUEINFOCONDPARAM() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOANMDTBERTable).VALUEINFOCONDPARAMColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOANMDTBERTable).VALUEINFOCONDPARAMColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' VALUEDB behind SENIOANMDT.
 ''' </summary>
 Public Property VALUEDB() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOANMDTBERTable).VALUEDBColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOANMDTBERTable).VALUEDBColumn, value)
  End Set
 End Property
 
 End Class
   
#End Region
   
End Class
   
#End Region
   
#Region "Modeltable SENIOANMAZBERTable"
  
 Partial Public Class SENIOANMAZBERTable : Inherits ObroFen.Data.Specialized.ModelTable
   
#Region "Column variables"

''' <summary>
''' Key column for SENIOANMAZBER rows.
''' </summary>
Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
''' <summary>
''' Paired with the parent's PKEY in BV_SENIOAZBER_SENIOANMAZBER.
''' </summary>
Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region
   
#Region "New /Clone"

Protected Sub New()
    MyBase.New("SENIOANMAZBER")
    AddColumns()
    InitClass()
End Sub

''' <summary>
''' "SENIOANMAZBER" is the lookup name used by the parent and by the view's CreateColumns.
''' </summary>
Public Sub New(parentTable as BV_SENIOAZBERView.BV_SENIOAZBERTable)
    MyBase.New("SENIOANMAZBER", parentTable)
    AddColumns()
    InitClass()
End Sub

''' <summary>
''' Returns a parentless copy carrying expressions and extended properties.
''' </summary>
Public Overrides Function Clone() As ObroFen.Data.ModelTable
		Dim result as ObroFen.Data.ModelTable = New SENIOANMAZBERTable
		Me.Expressions.CopyTo(result.Expressions)
		Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
		return result
End Function

#End Region
#Region "Add Columns in new"
Protected Sub AddColumns
  										
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
  End Sub
 
#End Region
   
#Region "Row init"

 ''' <summary>
 ''' The RowIdentifier serves as the first key value.
 ''' </summary>
 Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
    End Function
 
#End Region
 
#Region "NewRow"

 ''' <summary>
 ''' Returns the SENIOANMAZBERRow type that the parent casts to.
 ''' </summary>
 Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
  Return InitRow(New SENIOANMAZBERRow(Me))
 End Function
   
 Public Overrides ReadOnly property RowType() as Type
  Get                          
   Return GetType(SENIOANMAZBERRow)
  End Get
 End Property 'RowType
  
#End Region

#Region "TableKind"
  
  ''' <summary>
  ''' Reports Data.
  ''' </summary>
  Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
    Get
      Return PatConstants.enumTableKind.Data
    End Get
  End Property
 
#End Region
 
#Region "SENIOANMAZBERRow"
 
  Public Partial Class SENIOANMAZBERRow : Inherits ObroFen.Data.ModelRow
 
   ''' <summary>
   ''' Accessors require a SENIOANMAZBERTable container.
   ''' </summary>
   Public Sub New(table As SENIOANMAZBERTable)
            MyBase.New(table)
   End Sub
  
 
 Public Property PKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOANMAZBERTable).PKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOANMAZBERTable).PKEYColumn, value)
  End Set
 End Property
 Public Property REFPKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOANMAZBERTable).REFPKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOANMAZBERTable).REFPKEYColumn, value)
  End Set
 End Property
 Public Property IDX() As Integer
  Get                             
   Return Me.Get(Of Integer)(CType(_container, SENIOANMAZBERTable).IDXColumn)
  End Get
  Set (ByVal value As Integer)
   Me.Set(Of Integer)(CType(_container, SENIOANMAZBERTable).IDXColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' Set alongside VALUEDB by SENIOANMAZ; returned by SENIOANMAZ_DESC.
 ''' </summary>
 Public Property VALUE() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOANMAZBERTable).VALUEColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOANMAZBERTable).VALUEColumn, value)
  End Set
 End Property
 Public Property VALUEFIC() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOANMAZBERTable).VALUEFICColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOANMAZBERTable).VALUEFICColumn, value)
  End Set
 End Property
 Public Property VALUEQMODE() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOANMAZBERTable).VALUEQMODEColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOANMAZBERTable).VALUEQMODEColumn, value)
  End Set
 End Property
 Public Property VALUEINFOCONDPARAM() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOANMAZBERTable).VALUEINFOCONDPARAMColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOANMAZBERTable).VALUEINFOCONDPARAMColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' VALUEDB behind SENIOANMAZ.
 ''' </summary>
 Public Property VALUEDB() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOANMAZBERTable).VALUEDBColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOANMAZBERTable).VALUEDBColumn, value)
  End Set
 End Property
 
 End Class
   
#End Region
   
End Class
   
#End Region
   
#Region "Modeltable SENIOPRIDTBERTable"
  
 Partial Public Class SENIOPRIDTBERTable : Inherits ObroFen.Data.Specialized.ModelTable
   
#Region "Column variables"

''' <summary>
''' Key column for SENIOPRIDTBER rows.
''' </summary>
Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
''' <summary>
''' Paired with the parent's PKEY in BV_SENIOAZBER_SENIOPRIDTBER.
''' </summary>
Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region
   
#Region "New /Clone"

Protected Sub New()
    MyBase.New("SENIOPRIDTBER")
    AddColumns()
    InitClass()
End Sub

''' <summary>
''' Created last in CreateChildTables and found again as "SENIOPRIDTBER".
''' </summary>
Public Sub New(parentTable as BV_SENIOAZBERView.BV_SENIOAZBERTable)
    MyBase.New("SENIOPRIDTBER", parentTable)
    AddColumns()
    InitClass()
End Sub

''' <summary>
''' The copy is not linked to a parent table.
''' </summary>
Public Overrides Function Clone() As ObroFen.Data.ModelTable
		Dim result as ObroFen.Data.ModelTable = New SENIOPRIDTBERTable
		Me.Expressions.CopyTo(result.Expressions)
		Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
		return result
End Function

#End Region
#Region "Add Columns in new"
Protected Sub AddColumns
  										
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
  End Sub
 
#End Region
   
#Region "Row init"

 ''' <summary>
 ''' The primary key starts as the RowIdentifier.
 ''' </summary>
 Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
    End Function
 
#End Region
 
#Region "NewRow"

 ''' <summary>
 ''' Typed row creation used by SENIOPRIDTBER_Row.
 ''' </summary>
 Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
  Return InitRow(New SENIOPRIDTBERRow(Me))
 End Function
   
 Public Overrides ReadOnly property RowType() as Type
  Get                          
   Return GetType(SENIOPRIDTBERRow)
  End Get
 End Property 'RowType
  
#End Region

#Region "TableKind"
  
  ''' <summary>
  ''' Reports Data.
  ''' </summary>
  Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
    Get
      Return PatConstants.enumTableKind.Data
    End Get
  End Property
 
#End Region
 
#Region "SENIOPRIDTBERRow"
 
  Public Partial Class SENIOPRIDTBERRow : Inherits ObroFen.Data.ModelRow
 
   ''' <summary>
   ''' Accessors cast _container to SENIOPRIDTBERTable.
   ''' </summary>
   Public Sub New(table As SENIOPRIDTBERTable)
            MyBase.New(table)
   End Sub
  
 
 Public Property PKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOPRIDTBERTable).PKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOPRIDTBERTable).PKEYColumn, value)
  End Set
 End Property
 Public Property REFPKEY() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOPRIDTBERTable).REFPKEYColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOPRIDTBERTable).REFPKEYColumn, value)
  End Set
 End Property
 Public Property IDX() As Integer
  Get                             
   Return Me.Get(Of Integer)(CType(_container, SENIOPRIDTBERTable).IDXColumn)
  End Get
  Set (ByVal value As Integer)
   Me.Set(Of Integer)(CType(_container, SENIOPRIDTBERTable).IDXColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' Kept equal to VALUEDB by SENIOPRIDT's setter; returned by SENIOPRIDT_DESC.
 ''' </summary>
 Public Property VALUE() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOPRIDTBERTable).VALUEColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOPRIDTBERTable).VALUEColumn, value)
  End Set
 End Property
 Public Property VALUEFIC() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOPRIDTBERTable).VALUEFICColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOPRIDTBERTable).VALUEFICColumn, value)
  End Set
 End Property
 Public Property VALUEQMODE() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOPRIDTBERTable).VALUEQMODEColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOPRIDTBERTable).VALUEQMODEColumn, value)
  End Set
 End Property
 Public Property VALUEINFOCONDPARAM() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOPRIDTBERTable).VALUEINFOCONDPARAMColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOPRIDTBERTable).VALUEINFOCONDPARAMColumn, value)
  End Set
 End Property
 ''' <summary>
 ''' VALUEDB, read by the parent's SENIOPRIDT and compared before writes.
 ''' </summary>
 Public Property VALUEDB() As String
  Get                             
   Return Me.Get(Of String)(CType(_container, SENIOPRIDTBERTable).VALUEDBColumn)
  End Get
  Set (ByVal value As String)
   Me.Set(Of String)(CType(_container, SENIOPRIDTBERTable).VALUEDBColumn, value)
  End Set
 End Property
 
 End Class
   
#End Region
   
End Class
   
#End Region
   
End Class
 
End Namespace
