' Gives each row of AKTEST13View typed String properties, one per column of the view. Every getter
' and setter reaches the owning view through _container and reads the matching column property
' from it. It narrows that column to ModelColumn(Of String) and passes it to the row view's Get(Of
' String) or Set(Of String), so these properties keep no values of their own. The columns come in
' groups: ERFVIELZW3 to ERFVIELZW5, and ERFVIELZW1INFCPAR to ERFVIELZW5INFCPAR, which add three
' numbered values each. The DisplayName attributes set the labels seen by TypeDescriptor-based
' binding, and several of them differ from the property name. _container must refer to an
' AKTEST13View before any property here is read or written.
Imports ObroFen

Namespace BaseTypes.PO.AKTE

  Partial Public Class AKTEST13View
    Inherits ObroFen.Data.Specialized.ModelView


#Region "Generated Interfaces: RowView"

#Region "AKTEST13RowView"
    Partial Public Class AKTEST13RowView
      Inherits ObroFen.Data.ModelRowView

#Region "Properties"

      '----
      <System.ComponentModel.DisplayName("ERFVIELZW3_VALUEQMODE")> _
      Public Property ERFVIELZW3_VALUEQMODE() As String
        Get
          ' CObj turns _container into Object so that CType can do a runtime downcast to
          ' AKTEST13View, whatever _container's declared type is. The view's
          ' ERFVIELZW3_VALUEQMODEColumn is then narrowed to ModelColumn(Of String) so that the
          ' column and the type argument String agree. If _container holds another type, this
          ' throws InvalidCastException. If it is Nothing, CType yields Nothing and the column
          ' access throws NullReferenceException.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          ' The write resolves the column the same way as the getter, so reads and writes always
          ' address one column. This setter adds no checks of its own: Nothing or an empty string
          ' reaches Set(Of String) as given.
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW3_VALUEINFOCONDPARAM")> _
      Public Property ERFVIELZW3_VALUEINFOCONDPARAM() As String
        Get
          ' The column is looked up again on each access rather than held in the row. A read
          ' therefore always uses whatever column object the view exposes at that moment.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          ' If the view's column is not a ModelColumn(Of String), CType fails before Set(Of
          ' String) is called, so nothing is written for that attempt.
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW3")> _
      Public Property ERFVIELZW3_VALUEDB() As String
        Get
          ' Bound grids and property editors that honour DisplayName show this value as
          ' ERFVIELZW3. Code must still use the property name ERFVIELZW3_VALUEDB, and renaming one
          ' does not change the other.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          ' Both accessors name ERFVIELZW3_VALUEDBColumn directly, so renaming that column
          ' property on the view breaks them at compile time, not through a string lookup at run
          ' time.
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW4_DESC")> _
      Public Property ERFVIELZW4_VALUE() As String
        Get
          ' Under DisplayName this property is labelled ERFVIELZW4_DESC, while reflection and
          ' TypeDescriptor still report the property name ERFVIELZW4_VALUE. Anything matching on
          ' the label has to use the _DESC text.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          ' The value goes to the ERFVIELZW4_VALUEColumn. The _DESC label on this property is only
          ' display text and plays no part in choosing the column.
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW4_VALUEFIC")> _
      Public Property ERFVIELZW4_VALUEFIC() As String
        Get
          ' Here the label and the property name match, unlike the _VALUE and _VALUEDB members of
          ' the same ERFVIELZW4 group.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW4_VALUEQMODE")> _
      Public Property ERFVIELZW4_VALUEQMODE() As String
        Get
          ' This reads the ERFVIELZW4_VALUEQMODEColumn through the same double CType chain, so a
          ' view whose column is declared with another element type fails here at run time, not at
          ' compile time.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW4_VALUEINFOCONDPARAM")> _
      Public Property ERFVIELZW4_VALUEINFOCONDPARAM() As String
        Get
          ' ERFVIELZW4_VALUEINFOCONDPARAM follows the same pattern as the ERFVIELZW3 member of
          ' that name, but it is bound to its own column on the view.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW4")> _
      Public Property ERFVIELZW4_VALUEDB() As String
        Get
          ' The label ERFVIELZW4 is the group name without a suffix. Among the ERFVIELZW4 members,
          ' only this _VALUEDB property carries that bare label.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          ' Writing this property leaves ERFVIELZW4_VALUE and the other members of the group
          ' untouched, because each setter targets only its own column.
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW5_DESC")> _
      Public Property ERFVIELZW5_VALUE() As String
        Get
          ' This group repeats the ERFVIELZW4 layout. ERFVIELZW5_VALUE is shown as
          ' ERFVIELZW5_DESC, in the same way that ERFVIELZW4_VALUE is shown as ERFVIELZW4_DESC.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          ' As in every setter here, the String value is passed on without trimming or conversion.
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW5_VALUEFIC")> _
      Public Property ERFVIELZW5_VALUEFIC() As String
        Get
          ' ERFVIELZW5_VALUEFIC is read from its own column, and its DisplayName matches the
          ' property name.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW5_VALUEQMODE")> _
      Public Property ERFVIELZW5_VALUEQMODE() As String
        Get
          ' The QMODE value of group 5 comes from ERFVIELZW5_VALUEQMODEColumn. Each group's QMODE
          ' member names its own column, so copying a block to add a group needs the column name
          ' changed in both accessors.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW5_VALUEINFOCONDPARAM")> _
      Public Property ERFVIELZW5_VALUEINFOCONDPARAM() As String
        Get
          ' The getter and setter each repeat the column expression. If a column is changed in one
          ' accessor and not the other, reads and writes address different columns.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW5")> _
      Public Property ERFVIELZW5_VALUEDB() As String
        Get
          ' This property is labelled ERFVIELZW5 for binding and named ERFVIELZW5_VALUEDB in code,
          ' the same split as the ERFVIELZW3 and ERFVIELZW4 _VALUEDB members.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW1INFCPAR_DESC")> _
      Public Property ERFVIELZW1INFCPAR_VALUE() As String
        Get
          ' This starts the INFCPAR groups, which hold eight properties each instead of five.
          ' ERFVIELZW1INFCPAR_VALUE is labelled ERFVIELZW1INFCPAR_DESC.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW1INFCPAR_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          ' The setter writes through ERFVIELZW1INFCPAR_VALUEColumn. A Nothing _container throws
          ' before any value is stored.
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW1INFCPAR_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW1INFCPAR_VALUEFIC")> _
      Public Property ERFVIELZW1INFCPAR_VALUEFIC() As String
        Get
          ' Inside the INFCPAR groups the _VALUEFIC label matches the property name, as it does in
          ' the plain groups.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW1INFCPAR_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW1INFCPAR_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW1INFCPAR_VALUEQMODE")> _
      Public Property ERFVIELZW1INFCPAR_VALUEQMODE() As String
        Get
          ' This reads the QMODE column of ERFVIELZW1INFCPAR. It is distinct from the non-INFCPAR
          ' QMODE members, which point at other columns of the view.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW1INFCPAR_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW1INFCPAR_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW1INFCPAR_VALUEINFOCONDPARAM")> _
      Public Property ERFVIELZW1INFCPAR_VALUEINFOCONDPARAM() As String
        Get
          ' The INFOCONDPARAM member of the first INFCPAR group. The same resolution rules apply:
          ' the container must be an AKTEST13View and the column a ModelColumn(Of String).
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW1INFCPAR_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW1INFCPAR_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW1INFCPAR")> _
      Public Property ERFVIELZW1INFCPAR_VALUEDB() As String
        Get
          ' The label is the bare group name ERFVIELZW1INFCPAR, while the property keeps the
          ' _VALUEDB suffix.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW1INFCPAR_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW1INFCPAR_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW1INFCPAR_VALUE1")> _
      Public Property ERFVIELZW1INFCPAR_VALUE1() As String
        Get
          ' _VALUE1, _VALUE2 and _VALUE3 appear only in the INFCPAR groups, and each is bound to
          ' its own numbered column on the view.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW1INFCPAR_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          ' Setting _VALUE1 does not touch _VALUE2 or _VALUE3, because each numbered setter names
          ' exactly one column.
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW1INFCPAR_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW1INFCPAR_VALUE2")> _
      Public Property ERFVIELZW1INFCPAR_VALUE2() As String
        Get
          ' The second numbered value of ERFVIELZW1INFCPAR. Its label matches its name, as with
          ' all three numbered members.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW1INFCPAR_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW1INFCPAR_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW1INFCPAR_VALUE3")> _
      Public Property ERFVIELZW1INFCPAR_VALUE3() As String
        Get
          ' The third and last numbered value of the first INFCPAR group, read through
          ' ERFVIELZW1INFCPAR_VALUE3Column.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW1INFCPAR_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW1INFCPAR_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW2INFCPAR_DESC")> _
      Public Property ERFVIELZW2INFCPAR_VALUE() As String
        Get
          ' The second INFCPAR group begins here with the same eight-member layout.
          ' ERFVIELZW2INFCPAR_VALUE is displayed as ERFVIELZW2INFCPAR_DESC.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW2INFCPAR_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW2INFCPAR_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW2INFCPAR_VALUEFIC")> _
      Public Property ERFVIELZW2INFCPAR_VALUEFIC() As String
        Get
          ' This reads ERFVIELZW2INFCPAR_VALUEFICColumn. The result is a String, so callers get
          ' Nothing or text as Get(Of String) supplies it.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW2INFCPAR_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW2INFCPAR_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW2INFCPAR_VALUEQMODE")> _
      Public Property ERFVIELZW2INFCPAR_VALUEQMODE() As String
        Get
          ' The QMODE member of group 2, with the column resolved fresh from the owning view on
          ' this call.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW2INFCPAR_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW2INFCPAR_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW2INFCPAR_VALUEINFOCONDPARAM")> _
      Public Property ERFVIELZW2INFCPAR_VALUEINFOCONDPARAM() As String
        Get
          ' This reads ERFVIELZW2INFCPAR_VALUEINFOCONDPARAMColumn. A wrongly typed column surfaces
          ' as InvalidCastException here.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW2INFCPAR_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW2INFCPAR_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW2INFCPAR")> _
      Public Property ERFVIELZW2INFCPAR_VALUEDB() As String
        Get
          ' Labelled ERFVIELZW2INFCPAR for binding. Code that builds property names from labels
          ' has to add the _VALUEDB suffix back.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW2INFCPAR_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW2INFCPAR_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW2INFCPAR_VALUE1")> _
      Public Property ERFVIELZW2INFCPAR_VALUE1() As String
        Get
          ' The first of the three numbered values of ERFVIELZW2INFCPAR.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW2INFCPAR_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW2INFCPAR_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW2INFCPAR_VALUE2")> _
      Public Property ERFVIELZW2INFCPAR_VALUE2() As String
        Get
          ' The second numbered value of group 2, resolved through its own column property on
          ' AKTEST13View.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW2INFCPAR_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW2INFCPAR_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW2INFCPAR_VALUE3")> _
      Public Property ERFVIELZW2INFCPAR_VALUE3() As String
        Get
          ' The third numbered value of ERFVIELZW2INFCPAR.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW2INFCPAR_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          ' This setter uses the same CType chain as the getter. A container of the wrong type
          ' throws InvalidCastException before Set(Of String) runs.
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW2INFCPAR_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW3INFCPAR_DESC")> _
      Public Property ERFVIELZW3INFCPAR_VALUE() As String
        Get
          ' In the third INFCPAR group, ERFVIELZW3INFCPAR_VALUE is shown as
          ' ERFVIELZW3INFCPAR_DESC.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3INFCPAR_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3INFCPAR_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW3INFCPAR_VALUEFIC")> _
      Public Property ERFVIELZW3INFCPAR_VALUEFIC() As String
        Get
          ' This reads the VALUEFIC column of group 3, and its label equals its name.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3INFCPAR_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3INFCPAR_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW3INFCPAR_VALUEQMODE")> _
      Public Property ERFVIELZW3INFCPAR_VALUEQMODE() As String
        Get
          ' This reads ERFVIELZW3INFCPAR_VALUEQMODEColumn. It is separate from
          ' ERFVIELZW3_VALUEQMODE near the top, which uses another column.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3INFCPAR_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3INFCPAR_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW3INFCPAR_VALUEINFOCONDPARAM")> _
      Public Property ERFVIELZW3INFCPAR_VALUEINFOCONDPARAM() As String
        Get
          ' The INFOCONDPARAM member of the third INFCPAR group.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3INFCPAR_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3INFCPAR_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW3INFCPAR")> _
      Public Property ERFVIELZW3INFCPAR_VALUEDB() As String
        Get
          ' Labelled ERFVIELZW3INFCPAR, the bare group name, like the other _VALUEDB members.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3INFCPAR_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3INFCPAR_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW3INFCPAR_VALUE1")> _
      Public Property ERFVIELZW3INFCPAR_VALUE1() As String
        Get
          ' The first numbered value of ERFVIELZW3INFCPAR.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3INFCPAR_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3INFCPAR_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW3INFCPAR_VALUE2")> _
      Public Property ERFVIELZW3INFCPAR_VALUE2() As String
        Get
          ' The second numbered value of ERFVIELZW3INFCPAR, read through the view each time.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3INFCPAR_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3INFCPAR_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW3INFCPAR_VALUE3")> _
      Public Property ERFVIELZW3INFCPAR_VALUE3() As String
        Get
          ' The third numbered value of group 3.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3INFCPAR_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW3INFCPAR_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW4INFCPAR_DESC")> _
      Public Property ERFVIELZW4INFCPAR_VALUE() As String
        Get
          ' The fourth INFCPAR group. ERFVIELZW4INFCPAR_VALUE carries the label
          ' ERFVIELZW4INFCPAR_DESC.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4INFCPAR_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4INFCPAR_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW4INFCPAR_VALUEFIC")> _
      Public Property ERFVIELZW4INFCPAR_VALUEFIC() As String
        Get
          ' This reads ERFVIELZW4INFCPAR_VALUEFICColumn through the owning view.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4INFCPAR_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4INFCPAR_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW4INFCPAR_VALUEQMODE")> _
      Public Property ERFVIELZW4INFCPAR_VALUEQMODE() As String
        Get
          ' The QMODE member of the fourth INFCPAR group.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4INFCPAR_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4INFCPAR_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW4INFCPAR_VALUEINFOCONDPARAM")> _
      Public Property ERFVIELZW4INFCPAR_VALUEINFOCONDPARAM() As String
        Get
          ' This reads the INFOCONDPARAM column of ERFVIELZW4INFCPAR. Its label is identical to
          ' its name.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4INFCPAR_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4INFCPAR_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW4INFCPAR")> _
      Public Property ERFVIELZW4INFCPAR_VALUEDB() As String
        Get
          ' Shown as ERFVIELZW4INFCPAR in bound views, and read from
          ' ERFVIELZW4INFCPAR_VALUEDBColumn.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4INFCPAR_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4INFCPAR_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW4INFCPAR_VALUE1")> _
      Public Property ERFVIELZW4INFCPAR_VALUE1() As String
        Get
          ' The first numbered value of group 4.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4INFCPAR_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4INFCPAR_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW4INFCPAR_VALUE2")> _
      Public Property ERFVIELZW4INFCPAR_VALUE2() As String
        Get
          ' The second numbered value of ERFVIELZW4INFCPAR.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4INFCPAR_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4INFCPAR_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW4INFCPAR_VALUE3")> _
      Public Property ERFVIELZW4INFCPAR_VALUE3() As String
        Get
          ' The third numbered value of ERFVIELZW4INFCPAR.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4INFCPAR_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          ' The write goes only to ERFVIELZW4INFCPAR_VALUE3Column, and the value passes through
          ' unchanged.
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW4INFCPAR_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW5INFCPAR_DESC")> _
      Public Property ERFVIELZW5INFCPAR_VALUE() As String
        Get
          ' The fifth and last INFCPAR group. ERFVIELZW5INFCPAR_VALUE is displayed as
          ' ERFVIELZW5INFCPAR_DESC.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5INFCPAR_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5INFCPAR_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW5INFCPAR_VALUEFIC")> _
      Public Property ERFVIELZW5INFCPAR_VALUEFIC() As String
        Get
          ' This reads the VALUEFIC column of the fifth INFCPAR group.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5INFCPAR_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5INFCPAR_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW5INFCPAR_VALUEQMODE")> _
      Public Property ERFVIELZW5INFCPAR_VALUEQMODE() As String
        Get
          ' The QMODE member of ERFVIELZW5INFCPAR, resolved from the owning view on each call.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5INFCPAR_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5INFCPAR_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW5INFCPAR_VALUEINFOCONDPARAM")> _
      Public Property ERFVIELZW5INFCPAR_VALUEINFOCONDPARAM() As String
        Get
          ' This reads ERFVIELZW5INFCPAR_VALUEINFOCONDPARAMColumn.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5INFCPAR_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5INFCPAR_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW5INFCPAR")> _
      Public Property ERFVIELZW5INFCPAR_VALUEDB() As String
        Get
          ' Labelled ERFVIELZW5INFCPAR and named ERFVIELZW5INFCPAR_VALUEDB, like the other
          ' _VALUEDB members.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5INFCPAR_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5INFCPAR_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW5INFCPAR_VALUE1")> _
      Public Property ERFVIELZW5INFCPAR_VALUE1() As String
        Get
          ' The first numbered value of the last group.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5INFCPAR_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5INFCPAR_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW5INFCPAR_VALUE2")> _
      Public Property ERFVIELZW5INFCPAR_VALUE2() As String
        Get
          ' The second numbered value of ERFVIELZW5INFCPAR.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5INFCPAR_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5INFCPAR_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----
      <System.ComponentModel.DisplayName("ERFVIELZW5INFCPAR_VALUE3")> _
      Public Property ERFVIELZW5INFCPAR_VALUE3() As String
        Get
          ' The third numbered value of group 5 and the last column exposed by these properties.
          Return Me.Get(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5INFCPAR_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          ' The final setter. Like the others, it depends on _container being an AKTEST13View
          ' whose column is a ModelColumn(Of String) at the moment of the call.
          Me.Set(Of String)(CType(CType(CObj(_container), AKTEST13View).ERFVIELZW5INFCPAR_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property
      '----

#End Region


    End Class ' AKTEST13RowView
#End Region

#End Region


  End Class


End Namespace
