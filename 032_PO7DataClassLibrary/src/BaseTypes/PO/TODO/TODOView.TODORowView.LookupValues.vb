Namespace BaseTypes.PO.TODO
Partial Public Class TODOView
  Inherits ObroFen.Data.Specialized.ModelView

  Partial Public Class TODORowView
    Inherits ObroFen.Data.ModelRowView

#Region "AKTSTATUS_VALUE..."

    ''' <summary>
    ''' Here the display name is the same as the property name. A lookup by either text finds this
    ''' one member. That holds for each FIC, INFOCONDPARAM and QMODE accessor in this file. The
    ''' plain value and database-value accessors are different: their display names do not match
    ''' their property names.
    ''' </summary>
    <System.ComponentModel.DisplayName("AKTSTATUS_VALUEFIC")>
    Public Property AKTSTATUS_VALUEFIC As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUS_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' The setter must name the same column as the getter. A pair pointing at different columns
        ' would read one value and write another without any error.
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUS_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' All accessors in this class are typed String. No conversion or check happens here, so any
    ''' string, including Nothing, reaches Set unchanged.
    ''' </summary>
    <System.ComponentModel.DisplayName("AKTSTATUS_VALUEINFOCONDPARAM")>
    Public Property AKTSTATUS_VALUEINFOCONDPARAM As String
      Get
        ' Both casts are DirectCast, so neither one converts anything. If _container holds some
        ' other type, the first cast throws InvalidCastException. If _container is Nothing, the
        ' cast yields Nothing and the member access on it throws NullReferenceException. In both
        ' cases the exception comes before Get is reached.
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUS_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUS_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The query mode is passed through as plain text. This accessor does not restrict which values
    ''' are accepted.
    ''' </summary>
    <System.ComponentModel.DisplayName("AKTSTATUS_VALUEQMODE")>
    Public Property AKTSTATUS_VALUEQMODE As String
      Get
        ' Nothing is cached between calls. Each read or write repeats both casts and fetches the
        ' column member from the container again.
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUS_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' The outer cast needs the column object's runtime type to be ModelColumn(Of String) or a
        ' type derived from it. A column with another generic argument, such as ModelColumn(Of
        ' Integer), is a different type. It throws InvalidCastException here even if its contents
        ' would read as text.
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUS_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

#End Region

#Region "AKTSTATUSUSER_VALUE..."

    ''' <summary>
    ''' The display name is the description column's name, not the property name, so
    ''' AKTSTATUSUSER_VALUE is reported as AKTSTATUSUSER_DESC. Renaming the property leaves the name
    ''' TypeDescriptor reports unchanged. Code that looks a property up by display name must use the
    ''' attribute text.
    ''' </summary>
    <System.ComponentModel.DisplayName("AKTSTATUSUSER_DESC")>
    Public Property AKTSTATUSUSER_VALUE As String
      Get
        ' The column member still follows the property name, AKTSTATUSUSER_VALUEColumn; only the
        ' display name differs. Code that names this member by property uses AKTSTATUSUSER_VALUE,
        ' and code that names it by display name uses AKTSTATUSUSER_DESC. Both reach the same
        ' column.
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUSUSER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' A write here changes only the column behind AKTSTATUSUSER_VALUE. The database-value
        ' accessor further down reads a separate column, and nothing in these accessors keeps the
        ' two in step.
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUSUSER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' This field has three numbered value columns, VALUE1 to VALUE3. KATEG has five and FEGRUBER
    ''' and PRIORITAET have none, so code that walks the numbered columns needs the count for each
    ''' field.
    ''' </summary>
    <System.ComponentModel.DisplayName("AKTSTATUSUSER_VALUE1")>
    Public Property AKTSTATUSUSER_VALUE1 As String
      Get
        ' Each numbered accessor has a display name equal to its property name, so a counter can
        ' build the name. For example, "AKTSTATUSUSER_VALUE" & i for i = 1 to 3 gives three names,
        ' and each one matches a property in this group. At i = 4 the name matches nothing in this
        ' group.
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUSUSER_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' Each numbered setter writes only its own column. Setting VALUE1 leaves VALUE2 and VALUE3
        ' as they were, and nothing here shifts or clears the other slots.
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUSUSER_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AKTSTATUSUSER_VALUE2")>
    Public Property AKTSTATUSUSER_VALUE2 As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUSUSER_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUSUSER_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' This is the third and last numbered slot for AKTSTATUSUSER in this file, so a counter loop
    ''' over this group ends here.
    ''' </summary>
    <System.ComponentModel.DisplayName("AKTSTATUSUSER_VALUE3")>
    Public Property AKTSTATUSUSER_VALUE3 As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUSUSER_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUSUSER_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The database value carries the bare field name as its display name. A lookup by display name
    ''' for AKTSTATUSUSER finds AKTSTATUSUSER_VALUEDB, not AKTSTATUSUSER_VALUE.
    ''' </summary>
    <System.ComponentModel.DisplayName("AKTSTATUSUSER")>
    Public Property AKTSTATUSUSER_VALUEDB As String
      Get
        ' This getter reads AKTSTATUSUSER_VALUEDBColumn, a different column member from the
        ' AKTSTATUSUSER_VALUEColumn behind AKTSTATUSUSER_VALUE. Each of the two accessors returns
        ' whatever its own column holds, so the two values need not be equal.
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUSUSER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUSUSER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' In this group only the value and database-value accessors carry display names that differ
    ''' from their property names. FIC keeps its own name, as in every other group.
    ''' </summary>
    <System.ComponentModel.DisplayName("AKTSTATUSUSER_VALUEFIC")>
    Public Property AKTSTATUSUSER_VALUEFIC As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUSUSER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUSUSER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The INFOCONDPARAM text is stored and returned exactly as given. This accessor does not split
    ''' or parse it into separate parameters.
    ''' </summary>
    <System.ComponentModel.DisplayName("AKTSTATUSUSER_VALUEINFOCONDPARAM")>
    Public Property AKTSTATUSUSER_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUSUSER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUSUSER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' Every region in this file ends with the same three accessors in the same order: FIC,
    ''' INFOCONDPARAM, then QMODE. The groups therefore line up member for member from the FIC
    ''' accessor onward.
    ''' </summary>
    <System.ComponentModel.DisplayName("AKTSTATUSUSER_VALUEQMODE")>
    Public Property AKTSTATUSUSER_VALUEQMODE As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUSUSER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AKTSTATUSUSER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

#End Region

#Region "AUFWANDUSER_VALUE..."

    ''' <summary>
    ''' As with the status user, the description column's name is the display name here.
    ''' AUFWANDUSER_VALUE is reported as AUFWANDUSER_DESC.
    ''' </summary>
    <System.ComponentModel.DisplayName("AUFWANDUSER_DESC")>
    Public Property AUFWANDUSER_VALUE As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AUFWANDUSER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AUFWANDUSER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' As with AKTSTATUSUSER, the numbered accessors here run from 1 to 3. Building
    ''' "AUFWANDUSER_VALUE" &amp; i for i = 1 to 3 reaches all of them, and i = 4 reaches none.
    ''' </summary>
    <System.ComponentModel.DisplayName("AUFWANDUSER_VALUE1")>
    Public Property AUFWANDUSER_VALUE1 As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AUFWANDUSER_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AUFWANDUSER_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AUFWANDUSER_VALUE2")>
    Public Property AUFWANDUSER_VALUE2 As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AUFWANDUSER_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AUFWANDUSER_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AUFWANDUSER_VALUE3")>
    Public Property AUFWANDUSER_VALUE3 As String
      Get
        ' The getter returns whatever Get(Of String) yields for this column. This accessor
        ' substitutes no default, so any handling of an empty result falls to the caller.
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AUFWANDUSER_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AUFWANDUSER_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The bare name AUFWANDUSER belongs to the database-value property. A display-name lookup for
    ''' that text returns this accessor.
    ''' </summary>
    <System.ComponentModel.DisplayName("AUFWANDUSER")>
    Public Property AUFWANDUSER_VALUEDB As String
      Get
        ' This getter reads AUFWANDUSER_VALUEDBColumn, which is separate from the
        ' AUFWANDUSER_VALUE column. A change made through one of these two accessors is not
        ' carried to the other by any code in this file.
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AUFWANDUSER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AUFWANDUSER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' Like the other FIC accessors, this one is reached by the same text whether a caller looks it
    ''' up by property name or by display name.
    ''' </summary>
    <System.ComponentModel.DisplayName("AUFWANDUSER_VALUEFIC")>
    Public Property AUFWANDUSER_VALUEFIC As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AUFWANDUSER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AUFWANDUSER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AUFWANDUSER_VALUEINFOCONDPARAM")>
    Public Property AUFWANDUSER_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AUFWANDUSER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AUFWANDUSER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AUFWANDUSER_VALUEQMODE")>
    Public Property AUFWANDUSER_VALUEQMODE As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).AUFWANDUSER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).AUFWANDUSER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

#End Region

#Region "FEGRUBER_VALUE..."

    ''' <summary>
    ''' This field has no numbered value columns. Only the description, database value, FIC,
    ''' INFOCONDPARAM and QMODE accessors exist for it.
    ''' </summary>
    <System.ComponentModel.DisplayName("FEGRUBER_DESC")>
    Public Property FEGRUBER_VALUE As String
      Get
        ' This getter reads FEGRUBER_VALUEColumn. The group has no numbered slots, so a loop that
        ' builds "FEGRUBER_VALUE" & i matches no property, even at i = 1.
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).FEGRUBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).FEGRUBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The bare name FEGRUBER maps to the database-value accessor, and FEGRUBER_DESC maps to
    ''' FEGRUBER_VALUE.
    ''' </summary>
    <System.ComponentModel.DisplayName("FEGRUBER")>
    Public Property FEGRUBER_VALUEDB As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).FEGRUBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).FEGRUBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("FEGRUBER_VALUEFIC")>
    Public Property FEGRUBER_VALUEFIC As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).FEGRUBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).FEGRUBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("FEGRUBER_VALUEINFOCONDPARAM")>
    Public Property FEGRUBER_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).FEGRUBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).FEGRUBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' QMODE, like every accessor here, is a plain String pass-through. Any meaning a particular
    ''' mode text carries is applied outside this accessor.
    ''' </summary>
    <System.ComponentModel.DisplayName("FEGRUBER_VALUEQMODE")>
    Public Property FEGRUBER_VALUEQMODE As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).FEGRUBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).FEGRUBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

#End Region

#Region "KATEG_VALUE..."

    <System.ComponentModel.DisplayName("KATEG_DESC")>
    Public Property KATEG_VALUE As String
      Get
        ' The column member follows the property name, KATEG_VALUE, not the display name
        ' KATEG_DESC. A caller that builds the member name from the display name would not find
        ' KATEG_DESCColumn.
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' KATEG is the widest group, with five numbered slots. "KATEG_VALUE" &amp; i matches a
    ''' property for i = 1 to 5 and matches none at i = 6. The same upper bound of 5 used on
    ''' AKTSTATUSUSER or AUFWANDUSER would miss at i = 4.
    ''' </summary>
    <System.ComponentModel.DisplayName("KATEG_VALUE1")>
    Public Property KATEG_VALUE1 As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("KATEG_VALUE2")>
    Public Property KATEG_VALUE2 As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("KATEG_VALUE3")>
    Public Property KATEG_VALUE3 As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("KATEG_VALUE4")>
    Public Property KATEG_VALUE4 As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUE4Column, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUE4Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' This is the fifth and last numbered slot. Nothing in these accessors links it to the lower
    ''' slots, so each of the five can be set or left empty on its own.
    ''' </summary>
    <System.ComponentModel.DisplayName("KATEG_VALUE5")>
    Public Property KATEG_VALUE5 As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUE5Column, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUE5Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The bare name KATEG maps to the database-value accessor. KATEG_DESC maps to KATEG_VALUE.
    ''' </summary>
    <System.ComponentModel.DisplayName("KATEG")>
    Public Property KATEG_VALUEDB As String
      Get
        ' KATEG has more numbered slots than any other group here, but it still has just one
        ' database-value accessor. That accessor reads KATEG_VALUEDBColumn.
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("KATEG_VALUEFIC")>
    Public Property KATEG_VALUEFIC As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("KATEG_VALUEINFOCONDPARAM")>
    Public Property KATEG_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' This accessor uses the same column lookup and casts as the other QMODE accessors. Only the
    ''' column member name, KATEG_VALUEQMODEColumn, differs.
    ''' </summary>
    <System.ComponentModel.DisplayName("KATEG_VALUEQMODE")>
    Public Property KATEG_VALUEQMODE As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).KATEG_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

#End Region

#Region "PRIORITAET_VALUE..."

    ''' <summary>
    ''' The priority description is shown under PRIORITAET_DESC, and the bare PRIORITAET name goes
    ''' to the database-value property below.
    ''' </summary>
    <System.ComponentModel.DisplayName("PRIORITAET_DESC")>
    Public Property PRIORITAET_VALUE As String
      Get
        ' This getter reads PRIORITAET_VALUEColumn, which is distinct from the
        ' PRIORITAET_VALUEDBColumn read by the next accessor. The description and database value
        ' can therefore hold unrelated text.
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).PRIORITAET_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).PRIORITAET_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' Priority is held as String. Under ordinal string comparison "10" sorts before "9", so
    ''' convert it before ordering or comparing it by size.
    ''' </summary>
    <System.ComponentModel.DisplayName("PRIORITAET")>
    Public Property PRIORITAET_VALUEDB As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).PRIORITAET_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' Set receives the text exactly as given. A value such as " 5", with a leading space, is
        ' not trimmed here, and that can also affect any later numeric conversion.
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).PRIORITAET_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("PRIORITAET_VALUEFIC")>
    Public Property PRIORITAET_VALUEFIC As String
      Get
        ' Like PRIORITAET, the FIC text is held as String with no length or format limit enforced
        ' in this accessor.
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).PRIORITAET_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).PRIORITAET_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("PRIORITAET_VALUEINFOCONDPARAM")>
    Public Property PRIORITAET_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).PRIORITAET_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).PRIORITAET_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("PRIORITAET_VALUEQMODE")>
    Public Property PRIORITAET_VALUEQMODE As String
      Get
        ' This is the last accessor in the file. Like every other one, it reads a plain String
        ' through the container's typed column, and it throws if either cast fails, with no
        ' fallback.
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, TODOView).PRIORITAET_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, TODOView).PRIORITAET_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

#End Region

  End Class

End Class
End Namespace
