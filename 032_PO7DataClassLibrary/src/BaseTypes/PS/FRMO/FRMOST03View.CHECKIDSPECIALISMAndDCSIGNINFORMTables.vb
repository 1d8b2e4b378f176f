' Defines two nested specialized tables of the FRMOST03View model view, CHECKIDSPECIALISM and
' DCSIGNINFORM, each with its own typed row class. Every table constructor does three things in
' order: it creates the column objects, AddColumns registers them in Columns, and InitClass runs
' last. NewRow builds a typed row bound to the table, and InitRow writes the row's RowIdentifier
' into the primary key column before the row is returned. Both tables start with the same eight
' columns, PKEY through VALUEDB, and CHECKIDSPECIALISM adds VALUE1 to VALUE23, each tagged with a
' ColFunction extended property. Row properties read and write a value by casting the row's
' _container to its table and passing the matching column field to Get or Set.
Namespace BaseTypes.PS.FRMO

    Partial Public Class FRMOST03View
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class CHECKIDSPECIALISMTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The owning FRMOST03Table is passed to the base together with the table name. The
            ''' columns are created before AddColumns runs because AddColumns hands these same
            ''' fields to Columns.Add. If the order were reversed, it would receive references that
            ''' are not yet assigned. PKEY is the only column created with IsPKey set.
            ''' </summary>
            Public Sub New(ByVal parentTable As FRMOST03Table)
                MyBase.New("CHECKIDSPECIALISM", parentTable)

                ' column initialisieren
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                ' REFPKEY gets no key flag, so only PKEY is marked as the key. Every string column
                ' here receives Nothing as its second constructor argument.
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                ' IDX is the only Integer column of the table, and its second constructor argument
                ' is 0 where the string columns pass Nothing.
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                ' VALUE1 to VALUE23 are created here without any tag. Their ColFunction roles are
                ' attached only inside AddColumns, so a column's role cannot be read until that
                ' call has finished.
                VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
                VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
                VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
                VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)
                VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE6", Nothing)
                VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE7", Nothing)
                VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE8", Nothing)
                VALUE9Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE9", Nothing)
                VALUE10Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE10", Nothing)
                VALUE11Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE11", Nothing)
                VALUE12Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE12", Nothing)
                VALUE13Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE13", Nothing)
                VALUE14Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE14", Nothing)
                VALUE15Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE15", Nothing)
                VALUE16Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE16", Nothing)
                VALUE17Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE17", Nothing)
                VALUE18Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE18", Nothing)
                VALUE19Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE19", Nothing)
                VALUE20Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE20", Nothing)
                VALUE21Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE21", Nothing)
                VALUE22Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE22", Nothing)
                VALUE23Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE23", Nothing)

                ' add columns
                AddColumns()

                ' class is ready
                InitClass()
            End Sub

            ''' <summary>
            ''' A fresh CHECKIDSPECIALISMTable is handed to InitClone, and whatever InitClone
            ''' returns is passed back as the clone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FRMOST03View.CHECKIDSPECIALISMTable)
            End Function

            ' - adds columns
            Protected Sub AddColumns()
                ' The eight leading columns, PKEY through VALUEDB, are added without a ColFunction
                ' entry. Only the VALUEn columns below carry one.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                ' Each VALUEn column is tagged right after it is added, always under the key
                ' "ColFunction". For example, the tag "UNITMIN" ends up on VALUE14 and
                ' "CURRENCYID" on VALUE18.
                Columns.Add(VALUE1Column)
                ' All 23 tag strings set in this method are distinct, so each tag names exactly
                ' one column of this table. Reusing a tag on a second column would make a match by
                ' tag ambiguous.
                VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "INSTEADOFNULL"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE4Column)
                VALUE4Column.ExtendedProperties("ColFunction") = "SQMODE"
                Columns.Add(VALUE5Column)
                ' VALUE5 carries "LKEY". As with every tag here, the value is a plain string, so a
                ' mistyped tag compiles without error and simply matches nothing.
                VALUE5Column.ExtendedProperties("ColFunction") = "LKEY"
                Columns.Add(VALUE6Column)
                VALUE6Column.ExtendedProperties("ColFunction") = "VFCNTX"
                Columns.Add(VALUE7Column)
                VALUE7Column.ExtendedProperties("ColFunction") = "VFMODE"
                Columns.Add(VALUE8Column)
                VALUE8Column.ExtendedProperties("ColFunction") = "WITHDATE"
                Columns.Add(VALUE9Column)
                VALUE9Column.ExtendedProperties("ColFunction") = "WITHREFERENCE"
                Columns.Add(VALUE10Column)
                VALUE10Column.ExtendedProperties("ColFunction") = "PROTECT"
                Columns.Add(VALUE11Column)
                VALUE11Column.ExtendedProperties("ColFunction") = "ATRTYPE"
                Columns.Add(VALUE12Column)
                ' "UNITID" on VALUE12 and "UNITIDVALUE" on VALUE21 are different strings, so an
                ' exact comparison tells them apart while a prefix match would not.
                VALUE12Column.ExtendedProperties("ColFunction") = "UNITID"
                Columns.Add(VALUE13Column)
                VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"
                Columns.Add(VALUE14Column)
                VALUE14Column.ExtendedProperties("ColFunction") = "UNITMIN"
                Columns.Add(VALUE15Column)
                VALUE15Column.ExtendedProperties("ColFunction") = "UNITMAX"
                Columns.Add(VALUE16Column)
                ' "USEUNITMIN" and "USEUNITMAX" on VALUE16 and VALUE17 are separate tags from
                ' "UNITMIN" and "UNITMAX" on VALUE14 and VALUE15. That gives four distinct min/max
                ' columns.
                VALUE16Column.ExtendedProperties("ColFunction") = "USEUNITMIN"
                Columns.Add(VALUE17Column)
                VALUE17Column.ExtendedProperties("ColFunction") = "USEUNITMAX"
                Columns.Add(VALUE18Column)
                VALUE18Column.ExtendedProperties("ColFunction") = "CURRENCYID"
                Columns.Add(VALUE19Column)
                VALUE19Column.ExtendedProperties("ColFunction") = "ISATTRIBUTE"
                Columns.Add(VALUE20Column)
                VALUE20Column.ExtendedProperties("ColFunction") = "COLORGRADIENT"
                Columns.Add(VALUE21Column)
                VALUE21Column.ExtendedProperties("ColFunction") = "UNITIDVALUE"
                Columns.Add(VALUE22Column)
                VALUE22Column.ExtendedProperties("ColFunction") = "WITHCOLORSCALE"
                Columns.Add(VALUE23Column)
                ' VALUE23 is the last column added, so the table ends up with 31 columns: eight
                ' untagged columns followed by 23 tagged ones.
                VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"

            End Sub

            ''' <summary>
            ''' This override is the single place where a new CHECKIDSPECIALISMRow gets its key. It
            ''' writes the row's own RowIdentifier into PrimaryKeyColumn and returns the same object
            ''' it received.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Because of this assignment, a row coming out of NewRow already carries a key
                ' value, and callers do not have to set PKEY before using it.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a CHECKIDSPECIALISMRow bound to this table and always routes it through
            ''' InitRow, so the key is filled in. The declared return type is ModelRowBase, so
            ''' callers cast it to reach the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New CHECKIDSPECIALISMTable.CHECKIDSPECIALISMRow(Me))
            End Function

            'gets the type of the generic row class
            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' This must name the same class that NewRow constructs. If the two ever
                    ' differed, code that relies on RowType would expect a type other than the
                    ' rows this table actually creates.
                    Return GetType(CHECKIDSPECIALISMTable.CHECKIDSPECIALISMRow)
                End Get
            End Property

            'gets the table kind of the specialized table
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' SpecializedView is returned unconditionally, and DCSIGNINFORMTable returns
                    ' the same value.
                    Return PatConstants.enumTableKind.SpecializedView
                End Get
            End Property

            ''' <summary>
            ''' Typed row for CHECKIDSPECIALISMTable. Every property looks up its column through the
            ''' owning table on each call instead of keeping a reference, so each access repeats the
            ''' cast of _container.
            ''' </summary>
            Public Class CHECKIDSPECIALISMRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed in becomes the row's container, and every property below casts
                ''' that container back to CHECKIDSPECIALISMTable.
                ''' </summary>
                Public Sub New(ByVal table As CHECKIDSPECIALISMTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As String
                    Get
                        ' CType on a reference type throws InvalidCastException when _container is
                        ' not a CHECKIDSPECIALISMTable. The same applies to every getter and
                        ' setter in this class.
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' The column field is read from the table at the time of the call, so the
                        ' row always writes into the column object that table currently holds.
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        ' REFPKEY uses the same Get and Set pattern as PKEY but works on the
                        ' column that carries no key flag.
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer property. The value returned by Get is converted to
                ''' Integer on return, and the setter passes an Integer to Set.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Visual Basic names are case-insensitive, so inside this setter the name value
                ''' refers to the parameter, which hides the property VALUE itself.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Here value is the incoming setter argument, not a recursive call to the
                        ' VALUE property.
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        ' VALUEFIC and the three properties after it follow the same pattern and
                        ' differ only in which column field they pass.
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        ' VALUEDB is the last of the eight shared columns. The typed VALUEn
                        ' properties follow.
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Mapping of the VALUEn properties to tags in AddColumns: VALUE1 NULLALLOWED,
                ''' VALUE2 INSTEADOFNULL, VALUE3 GALBETO and so on, up to VALUE23 ONLYONCE. When a tag
                ''' moves, keep this mapping in mind, because the property names do not change with
                ''' it.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        ' Reads VALUE1Column, the column tagged "NULLALLOWED". The type is String
                        ' even if its content is meant as a flag.
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE3Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE3Column, value)
                    End Set
                End Property

                Public Property VALUE4() As String
                    Get
                        ' VALUE4 reads the column that AddColumns tags "SQMODE".
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE4Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE5Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE5Column, value)
                    End Set
                End Property

                Public Property VALUE6() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE6Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE6Column, value)
                    End Set
                End Property

                Public Property VALUE7() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE7Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE7Column, value)
                    End Set
                End Property

                Public Property VALUE8() As String
                    Get
                        ' VALUE8 reads the column that AddColumns tags "WITHDATE".
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE8Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE8Column, value)
                    End Set
                End Property

                Public Property VALUE9() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE9Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE9Column, value)
                    End Set
                End Property

                Public Property VALUE10() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE10Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE10Column, value)
                    End Set
                End Property

                Public Property VALUE11() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE11Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE11Column, value)
                    End Set
                End Property

                Public Property VALUE12() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE12Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE12Column, value)
                    End Set
                End Property

                Public Property VALUE13() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE13Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE13Column, value)
                    End Set
                End Property

                Public Property VALUE14() As String
                    Get
                        ' VALUE14 reads the column tagged "UNITMIN". Its partner VALUE15 carries
                        ' "UNITMAX".
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE14Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE14Column, value)
                    End Set
                End Property

                Public Property VALUE15() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE15Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE15Column, value)
                    End Set
                End Property

                Public Property VALUE16() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE16Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE16Column, value)
                    End Set
                End Property

                Public Property VALUE17() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE17Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE17Column, value)
                    End Set
                End Property

                Public Property VALUE18() As String
                    Get
                        ' VALUE18 reads the column tagged "CURRENCYID".
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE18Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE18Column, value)
                    End Set
                End Property

                Public Property VALUE19() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE19Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE19Column, value)
                    End Set
                End Property

                Public Property VALUE20() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE20Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE20Column, value)
                    End Set
                End Property

                Public Property VALUE21() As String
                    Get
                        ' VALUE21 reads the column tagged "UNITIDVALUE", which is a different
                        ' column from VALUE12 with "UNITID".
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE21Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE21Column, value)
                    End Set
                End Property

                Public Property VALUE22() As String
                    Get
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE22Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE22Column, value)
                    End Set
                End Property

                Public Property VALUE23() As String
                    Get
                        ' VALUE23 reads the last column, the one tagged "ONLYONCE".
                        Return Me.Get(CType(_container, CHECKIDSPECIALISMTable).VALUE23Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, CHECKIDSPECIALISMTable).VALUE23Column, value)
                    End Set
                End Property

            End Class

        End Class

        'table 'DCSIGNINFORM'.
        Partial Public Class DCSIGNINFORMTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' This constructor takes no parent table and passes only the name to the base. Clone
            ''' uses it from inside this class, which is why Protected access is enough. It repeats
            ''' the column setup of the public constructor, so a change to the columns has to be
            ''' made in both.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DCSIGNINFORM")

                ' column initialisieren
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                ' The same column order is repeated in the public constructor. Both must create
                ' identical columns so that a clone matches the table it was made from.
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' add columns
                AddColumns()

                ' class is ready
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor for use under a FRMOST03Table. It builds the same eight columns
            ''' as the protected one, followed by AddColumns and InitClass in the same order.
            ''' </summary>
            Public Sub New(ByVal parentTable As FRMOST03Table)
                MyBase.New("DCSIGNINFORM", parentTable)

                ' column initialisieren
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' add columns
                AddColumns()

                ' class is ready
                InitClass()
            End Sub

            ''' <summary>
            ''' The fresh instance comes from the protected parameterless constructor, so no parent
            ''' table is passed to the base for it before InitClone receives it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FRMOST03View.DCSIGNINFORMTable)
            End Function

            ' columns
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' The column fields are ReadOnly. Visual Basic only lets them be assigned inside a
            ''' constructor of this class, which is why both constructors assign every one of them.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' These eight fields match the columns added in AddColumns, and no ColFunction tags
            ''' are set in this table.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ' - adds columns
            Protected Sub AddColumns()
                ' Only the eight untagged columns are registered here. Unlike
                ' CHECKIDSPECIALISMTable, this table has no VALUEn columns.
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
            ''' Works the same way as the InitRow of CHECKIDSPECIALISMTable. It copies RowIdentifier
            ''' into PrimaryKeyColumn so that each new row already has a key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row this method returns has passed through InitRow. Callers cast the
            ''' ModelRowBase result to DCSIGNINFORMRow to use the typed property.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New DCSIGNINFORMTable.DCSIGNINFORMRow(Me))
            End Function

            'gets the type of the generic row class
            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' This must stay in step with the class built in NewRow.
                    Return GetType(DCSIGNINFORMTable.DCSIGNINFORMRow)
                End Get
            End Property

            'gets the table kind of the specialized table
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Same table kind as the other table declared here.
                    Return PatConstants.enumTableKind.SpecializedView
                End Get
            End Property

            Partial Public Class DCSIGNINFORMRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed in becomes the row's container, and the PKEY property casts it
                ''' back to DCSIGNINFORMTable.
                ''' </summary>
                Public Sub New(ByVal table As DCSIGNINFORMTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' This part of the partial row class declares only PKEY as a typed property. The
                ''' other seven columns have no typed accessor here.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' The cast throws InvalidCastException if the row's container is not a
                        ' DCSIGNINFORMTable.
                        Return Me.Get(CType(_container, DCSIGNINFORMTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, DCSIGNINFORMTable).PKEYColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
