' Gives typed String access to the named value columns of a row held in a CHECKIDDEPARTMENTTable,
' and sets up the construction, cloning and column set of CHECKIDFIRMTable, both nested in
' FRMOST03View. Each row property resolves its column object from the owning table on every get
' and set, and passes it to the inherited Get(Of String) or Set(Of String). So a row works only
' while _container refers to a CHECKIDDEPARTMENTTable. Both CHECKIDFIRMTable constructors pass the
' table name "CHECKIDFIRM" to the base, then call AddColumns and then InitClass in that order.
' Clone goes through the protected parameterless constructor.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PS.FRMO
    Partial Public Class FRMOST03View
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class CHECKIDDEPARTMENTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class CHECKIDDEPARTMENTRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Every property in this row follows one pattern: cast the container to
                ''' CHECKIDDEPARTMENTTable, take the matching column field, and hand it to the base
                ''' Get or Set. No value is cached on the row, so a read always goes through the
                ''' column object the table holds at that moment.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        ' CType needs _container to be a CHECKIDDEPARTMENTTable or a subclass of
                        ' it. If the row sits in a CHECKIDFIRMTable, the cast throws
                        ' InvalidCastException, because that class derives from ModelTable and not
                        ' from CHECKIDDEPARTMENTTable. If _container is Nothing, the cast returns
                        ' Nothing and the member access throws NullReferenceException.
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        ' The setter uses the same cast and column as the getter, so a value
                        ' written here is read back through the identical column object. For
                        ' example, VALUEFIC = "A" calls Set(Of String)(VALUEFICColumn, "A"), and
                        ' the next get calls Get(Of String)(VALUEFICColumn).
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUEFICColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Same pattern with VALUEQMODEColumn. A rename has to change the getter, the
                ''' setter and the table's column field together, or this will not compile.
                ''' </summary>
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Same pattern with VALUEDBColumn. Its type is String on both sides, so no
                ''' conversion happens in this property.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE1 through VALUE23 form a numbered series that matches VALUE1Column through
                ''' VALUE23Column one for one. Adding VALUE24 would need both a column field on the
                ''' table and a property here.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE2Column, value)
                    End Set
                End Property
                Public Property VALUE3 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE3Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE3Column, value)
                    End Set
                End Property
                Public Property VALUE4 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE4Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE4Column, value)
                    End Set
                End Property
                Public Property VALUE5 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE5Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE5Column, value)
                    End Set
                End Property
                Public Property VALUE6 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE6Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE6Column, value)
                    End Set
                End Property
                Public Property VALUE7 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE7Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE7Column, value)
                    End Set
                End Property
                Public Property VALUE8 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE8Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE8Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE9 works like the others. Because the column is taken from the table at each
                ''' call, a row moved to a different CHECKIDDEPARTMENTTable reads that table's
                ''' VALUE9Column.
                ''' </summary>
                Public Property VALUE9 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE9Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE9Column, value)
                    End Set
                End Property
                Public Property VALUE10 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE10Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE10Column, value)
                    End Set
                End Property
                Public Property VALUE11 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE11Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE11Column, value)
                    End Set
                End Property
                Public Property VALUE12 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE12Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE12Column, value)
                    End Set
                End Property
                Public Property VALUE13 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE13Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE13Column, value)
                    End Set
                End Property
                Public Property VALUE14 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE14Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE14Column, value)
                    End Set
                End Property
                Public Property VALUE15 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE15Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE15Column, value)
                    End Set
                End Property
                Public Property VALUE16 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE16Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE16Column, value)
                    End Set
                End Property
                Public Property VALUE17 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE17Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE17Column, value)
                    End Set
                End Property
                Public Property VALUE18 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE18Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE18Column, value)
                    End Set
                End Property
                Public Property VALUE19 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE19Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE19Column, value)
                    End Set
                End Property
                Public Property VALUE20 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE20Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE20Column, value)
                    End Set
                End Property
                Public Property VALUE21 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE21Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE21Column, value)
                    End Set
                End Property
                Public Property VALUE22 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE22Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE22Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE23 is the last of the numbered properties and maps to VALUE23Column,
                ''' matching the last field declared on CHECKIDFIRMTable below.
                ''' </summary>
                Public Property VALUE23 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE23Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUE23Column, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class CHECKIDFIRMTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' This parameterless constructor creates a table with no parent. It is Protected, so
            ''' outside code must use the overload that takes a FRMOST03Table, while Clone inside
            ''' the class can still build a fresh instance.
            ''' </summary>
            Protected Sub New()
                ' The name "CHECKIDFIRM" is the same literal used in the parented constructor. A
                ' table built either way therefore reports the same name, and changing it means
                ' editing both places.
                MyBase.New("CHECKIDFIRM")

                ' VB runs field initializers after MyBase.New returns and before the rest of this
                ' body. All the ReadOnly column fields below already hold their ModelColumn
                ' objects when AddColumns runs.
                Me.AddColumns()

                ' init table
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' This public constructor attaches the table to a parent FRMOST03Table through the
            ''' base constructor. It then repeats the same AddColumns then InitClass sequence as the
            ''' protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As FRMOST03Table)
                MyBase.New("CHECKIDFIRM", parentTable)

                ' Both constructors keep AddColumns ahead of InitClass. Reordering one and not the
                ' other would let parented tables and clones start from different setups.
                Me.AddColumns()

                ' init table
                Me.InitClass()
            End Sub


            ''' <summary>
            ''' The return type is the base ModelTable. A caller that needs CHECKIDFIRMTable members
            ''' such as VALUE5Column must cast the result.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The new instance comes from the protected constructor, so it has run AddColumns
                ' and InitClass and has no parent before InitClone receives it. The value returned
                ' is whatever InitClone returns.
                Return Me.InitClone(New CHECKIDFIRMTable())
            End Function

            ''' <summary>
            ''' PKEY is the only column created with IsPKey = True, so it is the single column
            ''' marked as the key of this table.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY is a plain String column with no key flag set here, unlike PKEY.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the only column typed Integer; every other column in this table is
            ''' ModelColumn(Of String).
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            ''' <summary>
            ''' VALUE is a separate column from the numbered VALUE1 through VALUE23 and from the
            ''' suffixed VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB columns.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            ''' <summary>
            ''' VALUEFIC through VALUEDB carry the same names as the suffixed properties on
            ''' CHECKIDDEPARTMENTRow. Those properties cast to CHECKIDDEPARTMENTTable, though, so
            ''' they never read these CHECKIDFIRMTable fields.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
            ''' <summary>
            ''' The numbered columns pass their own name as the string argument. For example,
            ''' VALUE7Column is constructed with "VALUE7", and each field name minus "Column" equals
            ''' its string.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3")
            Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4")
            Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5")
            Public ReadOnly VALUE6Column As New ModelColumn(Of String)("VALUE6")
            Public ReadOnly VALUE7Column As New ModelColumn(Of String)("VALUE7")
            Public ReadOnly VALUE8Column As New ModelColumn(Of String)("VALUE8")
            Public ReadOnly VALUE9Column As New ModelColumn(Of String)("VALUE9")
            Public ReadOnly VALUE10Column As New ModelColumn(Of String)("VALUE10")
            Public ReadOnly VALUE11Column As New ModelColumn(Of String)("VALUE11")
            Public ReadOnly VALUE12Column As New ModelColumn(Of String)("VALUE12")
            Public ReadOnly VALUE13Column As New ModelColumn(Of String)("VALUE13")
            Public ReadOnly VALUE14Column As New ModelColumn(Of String)("VALUE14")
            Public ReadOnly VALUE15Column As New ModelColumn(Of String)("VALUE15")
            Public ReadOnly VALUE16Column As New ModelColumn(Of String)("VALUE16")
            Public ReadOnly VALUE17Column As New ModelColumn(Of String)("VALUE17")
            Public ReadOnly VALUE18Column As New ModelColumn(Of String)("VALUE18")
            Public ReadOnly VALUE19Column As New ModelColumn(Of String)("VALUE19")
            Public ReadOnly VALUE20Column As New ModelColumn(Of String)("VALUE20")
            Public ReadOnly VALUE21Column As New ModelColumn(Of String)("VALUE21")
            Public ReadOnly VALUE22Column As New ModelColumn(Of String)("VALUE22")
            ''' <summary>
            ''' VALUE23Column closes the list. The table declares 31 column fields in all: PKEY,
            ''' REFPKEY, IDX, VALUE, the four suffixed VALUE columns and VALUE1 to VALUE23.
            ''' </summary>
            Public ReadOnly VALUE23Column As New ModelColumn(Of String)("VALUE23")

        End Class

    End Class

End Namespace
