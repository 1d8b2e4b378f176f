' Defines a virtual table named USERDATZUIDBER that is attached to a K067Table and has a typed row
' class over its thirteen columns, and adds typed properties to the K067 row view for columns of
' the enclosing K067View. Building a table follows a fixed order: the base constructor receives
' the table name, the column fields are initialized, AddColumns registers them, and then InitClass
' runs. NewRow creates a USERDATZUIDBERRow, and InitRow seeds that row's primary key from the
' row's own identifier. Every row or row-view property casts its container to the owning table or
' view and reads or writes through one of that container's column objects, so a row held by any
' other container type throws InvalidCastException on first access.
Option Strict On
Option Explicit On
Option Infer Off


Imports PatConstants


Namespace BaseTypes.P6.K067

  Partial Public Class K067View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Table USERDATZUIDBER"

    Partial Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Parentless constructor, protected so outside code must supply a parent table; within this
      ''' class, Clone is its caller, using it to get a blank instance of the same type.
      ''' </summary>
      Protected Sub New()
        ' VB runs the column field initializers right after this base call returns, so every
        ' column field already holds its object by the time AddColumns reads it on the next line.
        MyBase.New("USERDATZUIDBER")
        ' Columns are registered before InitClass runs, and both constructors keep this order, so
        ' a table built either way has the same column set when InitClass starts.
        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Main constructor: links the new table to parentTable through the base constructor, then
      ''' follows the same column-then-InitClass sequence as the parentless constructor.
      ''' </summary>
      Public Sub New(ByVal parentTable As K067Table)
        MyBase.New("USERDATZUIDBER", parentTable)

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Builds an empty table with the protected constructor, so no parent link is passed, and
      ''' returns whatever the base InitClone yields for it; the result is typed only as the base
      ''' ModelTable, so callers must cast to reach the typed columns.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATZUIDBERTable())
      End Function

      ''' <summary>
      ''' Registers each column field with the base Columns collection in the written order: PKEY,
      ''' REFPKEY, IDX, the five ID columns, then the five VALUE columns. Adding a column means
      ''' adding a field below, a line here and a row property; a row property whose column is never
      ''' added here points at a column the table does not hold.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(Me.PKEYColumn)
        MyBase.Columns.Add(Me.REFPKEYColumn)
        MyBase.Columns.Add(Me.IDXColumn)
        MyBase.Columns.Add(Me.IDColumn)
        MyBase.Columns.Add(Me.IDFICColumn)
        MyBase.Columns.Add(Me.IDQMODEColumn)
        MyBase.Columns.Add(Me.IDINFOCONDPARAMColumn)
        MyBase.Columns.Add(Me.IDDBColumn)
        MyBase.Columns.Add(Me.VALUEColumn)
        MyBase.Columns.Add(Me.VALUEFICColumn)
        MyBase.Columns.Add(Me.VALUEQMODEColumn)
        MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(Me.VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Gives each new row a primary key without caller input: the item under the base
      ''' PrimaryKeyColumn is set to the row's RowIdentifier, and the same row object is returned so
      ''' NewRow can pass it straight back.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' MyClass forces this class's InitRow even if a subclass overrides it, so every row made
        ' here gets the RowIdentifier seeding; the row is created with Me as its table, which the
        ' row properties later cast back to USERDATZUIDBERTable.
        Return MyClass.InitRow(New USERDATZUIDBERRow(Me))
      End Function

      ''' <summary>
      ''' Must name the same type that NewRow instantiates, so code that inspects RowType sees the
      ''' class of the rows this table actually creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports the VIRTUAL kind from PatConstants; the value is constant and does not depend on
      ''' whether the table was built with a parent.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return PatConstants.enumTableKind.VIRTUAL
        End Get
      End Property

      ''' <summary>
      ''' Typed row over USERDATZUIDBERTable; it holds no fields of its own, and each property goes
      ''' through the generic base Get and Set with the matching column object of the owning table.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' NewRow passes the creating table here; the properties below cast the base _container to
        ''' USERDATZUIDBERTable on every access.
        ''' </summary>
        Public Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' The column behind this property is the one flagged IsPKey at its declaration, so a value
        ''' set here replaces whatever key the row held before.
        ''' </summary>
        Public Property PKEY() As String
          Get
            ' The DirectCast runs on every read and throws InvalidCastException if _container
            ' holds anything other than a USERDATZUIDBERTable.
            Return MyBase.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The only non-String member of this row: the Integer type argument on Get and Set must
        ''' match the Integer type of IDXColumn.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return MyBase.Get(Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' ID opens a group of five string columns (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB)
        ''' whose suffixes repeat in the VALUE group below and in the ADRSID and AMTLVOLLM
        ''' properties of K067RowView.
        ''' </summary>
        Public Property ID() As String
          Get
            Return MyBase.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return MyBase.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return MyBase.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return MyBase.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return MyBase.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE starts the second five-column group. Its setter parameter is also named value, and
        ''' VB is not case-sensitive, so inside the accessor that name means the parameter, not this
        ''' property.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return MyBase.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Last of the row properties, matching VALUEDBColumn, which is also the last column
        ''' AddColumns registers.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return MyBase.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

      ''' <summary>
      ''' Column fields are ReadOnly and created anew for each table instance, so no two tables,
      ''' including a clone and its source, share column objects; IsPKey is set only on this column.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
      ''' <summary>
      ''' IDX is the only column typed Integer; every other column of this table is String.
      ''' </summary>
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
      Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
      Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
      Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
      Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
      Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      ''' <summary>
      ''' Closes the field list; registration order comes from AddColumns alone, not from the order
      ''' of these declarations.
      ''' </summary>
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
    End Class

#End Region

    Partial Public Class K067RowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' K067RowView properties route through columns of the enclosing K067View rather than of a
      ''' table, casting the base _container on each call. The DisplayName attribute supplies the
      ''' label that property-descriptor consumers such as data grids show, here the column name
      ''' without the K067_ prefix.
      ''' </summary>
      <System.ComponentModel.DisplayName("BEAGRU")> Public Property K067_BEAGRU() As System.String
        Get
          ' Throws InvalidCastException if _container is not a K067View; the same holds for every
          ' getter and setter of this class.
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_BEAGRUColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).K067_BEAGRUColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BEZEICHNUNG")> Public Property K067_BEZEICHNUNG() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_BEZEICHNUNGColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).K067_BEZEICHNUNGColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BÜROBEREICH")> Public Property K067_BÜROBEREICH() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_BÜROBEREICHColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).K067_BÜROBEREICHColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' DATUMÄN1 to DATUMÄN3 and DATUMZU are DateTime, a value type, so any Nothing reaching this
      ''' getter arrives as the default DateTime rather than as a null.
      ''' </summary>
      <System.ComponentModel.DisplayName("DATUMÄN1")> Public Property K067_DATUMÄN1() As System.DateTime
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_DATUMÄN1Column)
        End Get
        Set(value As System.DateTime)
          MyBase.Set(DirectCast(Me._container, K067View).K067_DATUMÄN1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMÄN2")> Public Property K067_DATUMÄN2() As System.DateTime
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_DATUMÄN2Column)
        End Get
        Set(value As System.DateTime)
          MyBase.Set(DirectCast(Me._container, K067View).K067_DATUMÄN2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMÄN3")> Public Property K067_DATUMÄN3() As System.DateTime
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_DATUMÄN3Column)
        End Get
        Set(value As System.DateTime)
          MyBase.Set(DirectCast(Me._container, K067View).K067_DATUMÄN3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMZU")> Public Property K067_DATUMZU() As System.DateTime
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_DATUMZUColumn)
        End Get
        Set(value As System.DateTime)
          MyBase.Set(DirectCast(Me._container, K067View).K067_DATUMZUColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' ERLAUBTINC01 is the one Int32 property of the view; like the DateTime and Decimal
      ''' properties, it can never return Nothing.
      ''' </summary>
      <System.ComponentModel.DisplayName("ERLAUBTINC01")> Public Property K067_ERLAUBTINC01() As System.Int32
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_ERLAUBTINC01Column)
        End Get
        Set(value As System.Int32)
          MyBase.Set(DirectCast(Me._container, K067View).K067_ERLAUBTINC01Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("EXTERNID")> Public Property K067_EXTERNID() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_EXTERNIDColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).K067_EXTERNIDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' K067_PKEY is an ordinary read-write property here; nothing in this class seeds it, unlike
      ''' PKEY in USERDATZUIDBERRow, which InitRow fills.
      ''' </summary>
      <System.ComponentModel.DisplayName("PKEY")> Public Property K067_PKEY() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_PKEYColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).K067_PKEYColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FIPACURRENCYBEZEICHNUNG")> Public Property K067_RT_FIPACURRENCYBEZEICHNUNG() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_RT_FIPACURRENCYBEZEICHNUNGColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).K067_RT_FIPACURRENCYBEZEICHNUNGColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' RT_FIPACURRENCYID and RT_FIPACURRENCYBEZEICHNUNG are plain string pass-throughs like the
      ''' rest, and the RT_ prefix carries into their labels.
      ''' </summary>
      <System.ComponentModel.DisplayName("RT_FIPACURRENCYID")> Public Property K067_RT_FIPACURRENCYID() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_RT_FIPACURRENCYIDColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).K067_RT_FIPACURRENCYIDColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("STANDORT")> Public Property K067_STANDORT() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_STANDORTColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).K067_STANDORTColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("STATUS")> Public Property K067_STATUS() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_STATUSColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).K067_STATUSColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' STUNDENSATZ1 to STUNDENSATZ4 use Decimal, which keeps decimal fractions exact: for
      ''' example, 0.1 + 0.2 gives exactly 0.3, where Double would give 0.30000000000000004.
      ''' </summary>
      <System.ComponentModel.DisplayName("STUNDENSATZ1")> Public Property K067_STUNDENSATZ1() As System.Decimal
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_STUNDENSATZ1Column)
        End Get
        Set(value As System.Decimal)
          MyBase.Set(DirectCast(Me._container, K067View).K067_STUNDENSATZ1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("STUNDENSATZ2")> Public Property K067_STUNDENSATZ2() As System.Decimal
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_STUNDENSATZ2Column)
        End Get
        Set(value As System.Decimal)
          MyBase.Set(DirectCast(Me._container, K067View).K067_STUNDENSATZ2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("STUNDENSATZ3")> Public Property K067_STUNDENSATZ3() As System.Decimal
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_STUNDENSATZ3Column)
        End Get
        Set(value As System.Decimal)
          MyBase.Set(DirectCast(Me._container, K067View).K067_STUNDENSATZ3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("STUNDENSATZ4")> Public Property K067_STUNDENSATZ4() As System.Decimal
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_STUNDENSATZ4Column)
        End Get
        Set(value As System.Decimal)
          MyBase.Set(DirectCast(Me._container, K067View).K067_STUNDENSATZ4Column, value)
        End Set
      End Property

      ''' <summary>
      ''' USERÄN1 to USERÄN3 and USERZU are strings; their property names keep the umlaut, which VB
      ''' identifiers allow, so callers must use the same spelling.
      ''' </summary>
      <System.ComponentModel.DisplayName("USERÄN1")> Public Property K067_USERÄN1() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_USERÄN1Column)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).K067_USERÄN1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("USERÄN2")> Public Property K067_USERÄN2() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_USERÄN2Column)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).K067_USERÄN2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("USERÄN3")> Public Property K067_USERÄN3() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_USERÄN3Column)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).K067_USERÄN3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("USERZU")> Public Property K067_USERZU() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_USERZUColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).K067_USERZUColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VERTRETER")> Public Property K067_VERTRETER() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).K067_VERTRETERColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).K067_VERTRETERColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Property name and label differ here: ADRSID_VALUE shows as ADRSID_DESC, while
      ''' ADRSID_VALUEDB below shows as plain ADRSID, so a binding that looks up the label ADRSID
      ''' reaches the VALUEDB member.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSID_DESC")> Public Property ADRSID_VALUE() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).ADRSID_VALUEColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).ADRSID_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADRSID")> Public Property ADRSID_VALUEDB() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).ADRSID_VALUEDBColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).ADRSID_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' ADRSID_VALUEFIC, ADRSID_VALUEINFOCONDPARAM and ADRSID_VALUEQMODE keep their property names
      ''' as labels and follow the VALUE suffix set of USERDATZUIDBERTable.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSID_VALUEFIC")> Public Property ADRSID_VALUEFIC() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).ADRSID_VALUEFICColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).ADRSID_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADRSID_VALUEINFOCONDPARAM")> Public Property ADRSID_VALUEINFOCONDPARAM() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).ADRSID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).ADRSID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADRSID_VALUEQMODE")> Public Property ADRSID_VALUEQMODE() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).ADRSID_VALUEQMODEColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).ADRSID_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' AMTLVOLLM carries both suffix groups: five ID members whose labels equal their names, then
      ''' five VALUE members in which VALUE is labelled AMTLVOLLM_DESC and VALUEDB is labelled plain
      ''' AMTLVOLLM, as with ADRSID.
      ''' </summary>
      <System.ComponentModel.DisplayName("AMTLVOLLM_ID")> Public Property AMTLVOLLM_ID() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).AMTLVOLLM_IDColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).AMTLVOLLM_IDColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AMTLVOLLM_IDDB")> Public Property AMTLVOLLM_IDDB() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).AMTLVOLLM_IDDBColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).AMTLVOLLM_IDDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AMTLVOLLM_IDFIC")> Public Property AMTLVOLLM_IDFIC() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).AMTLVOLLM_IDFICColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).AMTLVOLLM_IDFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AMTLVOLLM_IDINFOCONDPARAM")> Public Property AMTLVOLLM_IDINFOCONDPARAM() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).AMTLVOLLM_IDINFOCONDPARAMColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).AMTLVOLLM_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AMTLVOLLM_IDQMODE")> Public Property AMTLVOLLM_IDQMODE() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).AMTLVOLLM_IDQMODEColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).AMTLVOLLM_IDQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Same split as ADRSID_VALUE: searching the view's labels for AMTLVOLLM_VALUE finds nothing,
      ''' because the label is AMTLVOLLM_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("AMTLVOLLM_DESC")> Public Property AMTLVOLLM_VALUE() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).AMTLVOLLM_VALUEColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).AMTLVOLLM_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AMTLVOLLM")> Public Property AMTLVOLLM_VALUEDB() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).AMTLVOLLM_VALUEDBColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).AMTLVOLLM_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AMTLVOLLM_VALUEFIC")> Public Property AMTLVOLLM_VALUEFIC() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).AMTLVOLLM_VALUEFICColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).AMTLVOLLM_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AMTLVOLLM_VALUEINFOCONDPARAM")> Public Property AMTLVOLLM_VALUEINFOCONDPARAM() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).AMTLVOLLM_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).AMTLVOLLM_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AMTLVOLLM_VALUEQMODE")> Public Property AMTLVOLLM_VALUEQMODE() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).AMTLVOLLM_VALUEQMODEColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).AMTLVOLLM_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' FUNKTION_VALUE follows the _DESC labelling of ADRSID_VALUE and AMTLVOLLM_VALUE and reads
      ''' FUNKTION_VALUEColumn of K067View, like every other view property.
      ''' </summary>
      <System.ComponentModel.DisplayName("FUNKTION_DESC")> Public Property FUNKTION_VALUE() As System.String
        Get
          Return MyBase.Get(DirectCast(Me._container, K067View).FUNKTION_VALUEColumn)
        End Get
        Set(value As System.String)
          MyBase.Set(DirectCast(Me._container, K067View).FUNKTION_VALUEColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
