' Gives each row of an FRMOST03View typed String properties for three families of values:
' CHECKIDBUSINESSUNIT_VALUE2 through VALUE23, a CHECKIDDEPARTMENT set (VALUE, VALUEFIC,
' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB and VALUE1 through VALUE23), and a CHECKIDFIRM set
' (VALUE, VALUEFIC, VALUEQMODE). No property keeps a value of its own. Each getter and setter
' casts the inherited _container to FRMOST03View, takes the matching column object from it, and
' passes that column to the base class's [Get] or [Set]. A row can therefore be read or written
' only while its container is a live FRMOST03View, and that view must expose a column member for
' every property declared here. The DisplayName attributes supply the names that binding and
' property-grid tools show.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.FRMO
Partial Public Class FRMOST03View

  Inherits ObroFen.Data.Specialized.ModelView

  Partial Public Class FRMOST03RowView

    Inherits ModelRowView

    ''' <summary>
    ''' DisplayName sets the name that TypeDescriptor-based consumers, such as data binding and a
    ''' PropertyGrid, report for the property. Here it repeats the property name exactly, so
    ''' renaming the property means changing both strings if the displayed name and the coded name
    ''' are to stay the same.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE2")>
    Public Property CHECKIDBUSINESSUNIT_VALUE2() As String
      Get
        ' The getter first casts the inherited _container to FRMOST03View, then reads the matching
        ' column object and asks the base [Get] for this row's value in that column. DirectCast
        ' succeeds only when _container is an FRMOST03View or a derived type; otherwise it throws
        ' InvalidCastException. A container of Nothing casts to Nothing, and the member access
        ' then raises NullReferenceException. So a row with no container throws on its first read
        ' rather than returning Nothing.
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE2Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        ' The setter passes value to the base [Set] unchanged, so Nothing, an empty string or
        ' untrimmed text reach the column exactly as given. Any checks belong to [Set], not to
        ' this property. Get and Set are in brackets because both are Visual Basic keywords, and
        ' the brackets let them be used as method names.
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE2Column, ModelColumn(Of String)), value)
      End Set
    End Property


    ''' <summary>
    ''' Every property follows one naming rule: the column member read from the view is the property
    ''' name with Column appended, so CHECKIDBUSINESSUNIT_VALUE3 uses
    ''' CHECKIDBUSINESSUNIT_VALUE3Column. Keeping that rule when adding numbered values makes a
    ''' wrong pairing easy to spot.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE3")>
    Public Property CHECKIDBUSINESSUNIT_VALUE3() As String
      Get
        ' CType states the column as ModelColumn(Of String), which matches the property's String
        ' type. If a property ever changes to another type, the declared type and both casts must
        ' change together, or the getter and setter will disagree about the column's type
        ' argument.
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE3Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        ' The getter and setter must name the same column. If an edit changed only one of them, a
        ' value written through CHECKIDBUSINESSUNIT_VALUE3 would not be the value read back
        ' through it.
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE3Column, ModelColumn(Of String)), value)
      End Set
    End Property


    ''' <summary>
    ''' Each access casts _container again instead of keeping a reference to the view. If the row's
    ''' container is replaced, the next read or write therefore goes to the new view's column with
    ''' no extra code here, at the cost of one cast per access.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE4")>
    Public Property CHECKIDBUSINESSUNIT_VALUE4() As String
      Get
        ' For example, reading CHECKIDBUSINESSUNIT_VALUE4 on a row whose container is an
        ' FRMOST03View fetches that view's CHECKIDBUSINESSUNIT_VALUE4Column and returns whatever
        ' String the base [Get] yields for it.
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE4Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        ' String is immutable and passed ByVal, so once this call returns, the caller cannot
        ' change the text handed to [Set] by altering its own variable. Only another assignment to
        ' the property can.
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE4Column, ModelColumn(Of String)), value)
      End Set
    End Property


    ''' <summary>
    ''' The business-unit properties form a numbered run, one column per suffix. This code declares
    ''' no indexed accessor, so code that walks the run must call each property by name or find it
    ''' through reflection.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE5")>
    Public Property CHECKIDBUSINESSUNIT_VALUE5() As String
      Get
        ' A read only ever calls [Get]. Inspecting the property in a debugger or showing it in a
        ' bound grid goes through the same cast and column lookup but never passes a value to
        ' [Set].
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE5Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        ' The setter neither validates nor catches anything. An exception from the cast or from
        ' [Set] propagates straight to the caller, including a bound control that is pushing an
        ' edited value.
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE5Column, ModelColumn(Of String)), value)
      End Set
    End Property


    ''' <summary>
    ''' The DirectCast to FRMOST03View lets the compiler check that each column member really exists
    ''' on the view. Renaming or removing a column on the view breaks the build here rather than
    ''' failing at run time.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE6")>
    Public Property CHECKIDBUSINESSUNIT_VALUE6() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE6Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE6Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE7")>
    Public Property CHECKIDBUSINESSUNIT_VALUE7() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE7Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE7Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE8")>
    Public Property CHECKIDBUSINESSUNIT_VALUE8() As String
      Get
        ' A property can be made read-only only by adding the ReadOnly modifier and removing the
        ' Set block. Visual Basic requires the modifier whenever a property has no setter.
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE8Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE8Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE9")>
    Public Property CHECKIDBUSINESSUNIT_VALUE9() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE9Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE9Column, ModelColumn(Of String)), value)
      End Set
    End Property


    ''' <summary>
    ''' The numeric suffixes are not zero-padded. Sorting these property names as plain text
    ''' therefore puts CHECKIDBUSINESSUNIT_VALUE10 before CHECKIDBUSINESSUNIT_VALUE2, so anything
    ''' that needs numeric order has to parse the suffix.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE10")>
    Public Property CHECKIDBUSINESSUNIT_VALUE10() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE10Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE10Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE11")>
    Public Property CHECKIDBUSINESSUNIT_VALUE11() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE11Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE11Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE12")>
    Public Property CHECKIDBUSINESSUNIT_VALUE12() As String
      Get
        ' The order of declaration here has no effect on behaviour at run time. Reflection does
        ' not guarantee the order in which it returns properties, so consumers that list these
        ' values must sort them themselves.
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE12Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE12Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE13")>
    Public Property CHECKIDBUSINESSUNIT_VALUE13() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE13Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE13Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE14")>
    Public Property CHECKIDBUSINESSUNIT_VALUE14() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE14Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE14Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE15")>
    Public Property CHECKIDBUSINESSUNIT_VALUE15() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE15Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE15Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE16")>
    Public Property CHECKIDBUSINESSUNIT_VALUE16() As String
      Get
        ' As with every property in this run, the value travels only through the column object.
        ' Two rows of the same view reach the same column member and differ only in the row that
        ' [Get] and [Set] are called on.
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE16Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE16Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE17")>
    Public Property CHECKIDBUSINESSUNIT_VALUE17() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE17Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE17Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE18")>
    Public Property CHECKIDBUSINESSUNIT_VALUE18() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE18Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE18Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE19")>
    Public Property CHECKIDBUSINESSUNIT_VALUE19() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE19Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE19Column, ModelColumn(Of String)), value)
      End Set
    End Property


    ''' <summary>
    ''' CHECKIDBUSINESSUNIT_VALUE20 through VALUE23 close the business-unit run. Extending it to
    ''' VALUE24 needs a matching column on FRMOST03View, a property written in this same pattern,
    ''' and a DisplayName that repeats the property name.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE20")>
    Public Property CHECKIDBUSINESSUNIT_VALUE20() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE20Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE20Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE21")>
    Public Property CHECKIDBUSINESSUNIT_VALUE21() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE21Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE21Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE22")>
    Public Property CHECKIDBUSINESSUNIT_VALUE22() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE22Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE22Column, ModelColumn(Of String)), value)
      End Set
    End Property


    ''' <summary>
    ''' CHECKIDBUSINESSUNIT_VALUE23 is the last business-unit property in this class. The department
    ''' run that follows goes up to the same suffix.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE23")>
    Public Property CHECKIDBUSINESSUNIT_VALUE23() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE23Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE23Column, ModelColumn(Of String)), value)
      End Set
    End Property


    ''' <summary>
    ''' The DisplayName here is CHECKIDDEPARTMENT_DESC, while the property and its column are
    ''' CHECKIDDEPARTMENT_VALUE. Anything that looks the property up by display name must use the
    ''' _DESC text, and code that uses the property name must not.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_DESC")>
    Public Property CHECKIDDEPARTMENT_VALUE() As String
      Get
        ' The column read is CHECKIDDEPARTMENT_VALUEColumn, which follows the property name rather
        ' than the display name. The attribute text can therefore change without affecting which
        ' column is read or written.
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUEColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUEColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The FIC, QMODE and INFOCONDPARAM properties use the same cast-and-forward pattern. Nothing
    ''' in this code links their values to CHECKIDDEPARTMENT_VALUE, so setting one of them changes
    ''' none of the others through this class.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUEFIC")>
    Public Property CHECKIDDEPARTMENT_VALUEFIC() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUEFICColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUEFICColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUEQMODE")>
    Public Property CHECKIDDEPARTMENT_VALUEQMODE() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUEQMODEColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUEQMODEColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' CHECKIDDEPARTMENT_VALUEINFOCONDPARAM reads and writes
    ''' CHECKIDDEPARTMENT_VALUEINFOCONDPARAMColumn, and its DisplayName matches the property name
    ''' exactly.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUEINFOCONDPARAM")>
    Public Property CHECKIDDEPARTMENT_VALUEINFOCONDPARAM() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The display name here is the bare CHECKIDDEPARTMENT, while the property is
    ''' CHECKIDDEPARTMENT_VALUEDB. In a bound grid this column therefore shows the plain name, and
    ''' the other department properties show names with suffixes.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT")>
    Public Property CHECKIDDEPARTMENT_VALUEDB() As String
      Get
        ' The column used is CHECKIDDEPARTMENT_VALUEDBColumn, keyed to the property name, so the
        ' getter and setter ignore the attribute's text.
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUEDBColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUEDBColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The numbered department run starts at VALUE1, while the business-unit run in this class
    ''' starts at VALUE2. The same suffix sits at a different position in each run: VALUE2 is first
    ''' among the business-unit properties but second among the numbered department properties.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE1")>
    Public Property CHECKIDDEPARTMENT_VALUE1() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE1Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE1Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE2")>
    Public Property CHECKIDDEPARTMENT_VALUE2() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE2Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE2Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE3")>
    Public Property CHECKIDDEPARTMENT_VALUE3() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE3Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE3Column, ModelColumn(Of String)), value)
      End Set
    End Property


    ''' <summary>
    ''' Each numbered department property has its own column, so writing CHECKIDDEPARTMENT_VALUE4
    ''' leaves CHECKIDBUSINESSUNIT_VALUE4 untouched even though the two share a suffix.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE4")>
    Public Property CHECKIDDEPARTMENT_VALUE4() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE4Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE4Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE5")>
    Public Property CHECKIDDEPARTMENT_VALUE5() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE5Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE5Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE6")>
    Public Property CHECKIDDEPARTMENT_VALUE6() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE6Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE6Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE7")>
    Public Property CHECKIDDEPARTMENT_VALUE7() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE7Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE7Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE8")>
    Public Property CHECKIDDEPARTMENT_VALUE8() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE8Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE8Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE9")>
    Public Property CHECKIDDEPARTMENT_VALUE9() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE9Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE9Column, ModelColumn(Of String)), value)
      End Set
    End Property


    ''' <summary>
    ''' CHECKIDDEPARTMENT_VALUE10 follows VALUE9 with no padding, so a text sort of these names also
    ''' places it before CHECKIDDEPARTMENT_VALUE2.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE10")>
    Public Property CHECKIDDEPARTMENT_VALUE10() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE10Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE10Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE11")>
    Public Property CHECKIDDEPARTMENT_VALUE11() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE11Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE11Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE12")>
    Public Property CHECKIDDEPARTMENT_VALUE12() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE12Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE12Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE13")>
    Public Property CHECKIDDEPARTMENT_VALUE13() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE13Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE13Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE14")>
    Public Property CHECKIDDEPARTMENT_VALUE14() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE14Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE14Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE15")>
    Public Property CHECKIDDEPARTMENT_VALUE15() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE15Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE15Column, ModelColumn(Of String)), value)
      End Set
    End Property


    ''' <summary>
    ''' As everywhere in this class, a failed cast of _container surfaces from the getter or setter
    ''' of whichever property is touched first, not at the point where the row is created.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE16")>
    Public Property CHECKIDDEPARTMENT_VALUE16() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE16Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE16Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE17")>
    Public Property CHECKIDDEPARTMENT_VALUE17() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE17Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE17Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE18")>
    Public Property CHECKIDDEPARTMENT_VALUE18() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE18Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE18Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE19")>
    Public Property CHECKIDDEPARTMENT_VALUE19() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE19Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE19Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE20")>
    Public Property CHECKIDDEPARTMENT_VALUE20() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE20Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE20Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE21")>
    Public Property CHECKIDDEPARTMENT_VALUE21() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE21Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE21Column, ModelColumn(Of String)), value)
      End Set
    End Property


    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE22")>
    Public Property CHECKIDDEPARTMENT_VALUE22() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE22Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE22Column, ModelColumn(Of String)), value)
      End Set
    End Property


    ''' <summary>
    ''' CHECKIDDEPARTMENT_VALUE23 ends the department run. Its setter, like the others, passes
    ''' Nothing through unchanged to [Set].
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDDEPARTMENT_VALUE23")>
    Public Property CHECKIDDEPARTMENT_VALUE23() As String
      Get
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE23Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDDEPARTMENT_VALUE23Column, ModelColumn(Of String)), value)
      End Set
    End Property


    ''' <summary>
    ''' The DisplayName is CHECKIDFIRM_DESC, while the property and its column are
    ''' CHECKIDFIRM_VALUE. This is the same pairing of _DESC with _VALUE used for
    ''' CHECKIDDEPARTMENT_VALUE, so display-name lookups need the _DESC text.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDFIRM_DESC")>
    Public Property CHECKIDFIRM_VALUE() As String
      Get
        ' The column read is CHECKIDFIRM_VALUEColumn, taken from the view on each call like every
        ' other property here.
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDFIRM_VALUEColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDFIRM_VALUEColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The firm set repeats the department set's FIC and QMODE members but, in this class, has no
    ''' INFOCONDPARAM, DB or numbered properties.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUEFIC")>
    Public Property CHECKIDFIRM_VALUEFIC() As String
      Get
        ' CHECKIDFIRM_VALUEFIC is read through CHECKIDFIRM_VALUEFICColumn. Its value is
        ' independent of CHECKIDDEPARTMENT_VALUEFIC, because each property uses its own column
        ' member.
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDFIRM_VALUEFICColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDFIRM_VALUEFICColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' CHECKIDFIRM_VALUEQMODE has a DisplayName equal to its property name, unlike
    ''' CHECKIDFIRM_VALUE above it.
    ''' </summary>
    <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUEQMODE")>
    Public Property CHECKIDFIRM_VALUEQMODE() As String
      Get
        ' As with every getter here, the result is exactly what the base [Get] returns for this
        ' column. No default, trimming or conversion is applied in this property.
        Return [Get](CType(DirectCast(_container, FRMOST03View).CHECKIDFIRM_VALUEQMODEColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        ' The last setter in the class behaves like the rest: it passes value to [Set] on
        ' CHECKIDFIRM_VALUEQMODEColumn, and any exception from the cast or from [Set] goes to the
        ' caller.
        [Set](CType(DirectCast(_container, FRMOST03View).CHECKIDFIRM_VALUEQMODEColumn, ModelColumn(Of String)), value)
      End Set
    End Property

  End Class

End Class
End Namespace
