' Defines a two-table data model and a flattened view over it. AKLIST04Table holds parent rows
' keyed by PKEY and owns a child CMERKIDTable, joined by the relation AKLIST04_CMERKID from the
' parent's PKEY to the child's REFPKEY. AKLIST04Row.CMERKID_Row finds or creates the child row
' that belongs to a parent row. The CMERKID setter on that row writes VALUEDB and VALUE together
' and resets every VALUEn column. AKLIST04View, named AKLI_AKLIST04, builds one view column per
' exposed source column in CreateColumns, and AKLIST04RowView reads and writes through those view
' columns. AKLIST04Table.CreateView chooses the AKLIST04View constructor that matches the type of
' the parent row it is given.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Imports ObroFen.Exceptions.Data
Imports ObroFen.Common.GeneralCommonFunctions
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.DataTypes
Imports ObroFen.Common
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.AKLI
#Region "View"
    Partial Public Class AKLIST04View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Table"
        ''' <summary>
        ''' Parent table of the model, registered under the name "AKLIST04". It holds six typed
        ''' columns and, when built with a parent AKLI table, owns the CMERKID child table and the
        ''' relation to it. Rows are typed as AKLIST04Row, so callers reach column values through
        ''' named properties rather than by column name.
        ''' </summary>
        Public Class AKLIST04Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Marked as the primary key. InitRow copies each new row's RowIdentifier into the
            ''' table's PrimaryKeyColumn. CMERKID_Row then uses this value as the REFPKEY that child
            ''' rows store to point back at their parent.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY, REFPKEYMAIN and IDX are added by AddColumns and have typed accessors on
            ''' AKLIST04Row. None of them is mapped into AKLIST04View by CreateColumns, so a row
            ''' view cannot read them.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
            ''' <summary>
            ''' CMERKEL and CMERKDT are the only columns of this table that AKLIST04View exposes, as
            ''' AKLIST04_CMERKEL and AKLIST04_CMERKDT.
            ''' </summary>
            Public ReadOnly CMERKELColumn As ModelColumn(Of String) = New ModelColumn(Of String)("CMERKEL", Nothing)
            Public ReadOnly CMERKDTColumn As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("CMERKDT", Nothing)

            ''' <summary>
            ''' Bare constructor, reached in this file only through Clone. It adds the columns but
            ''' creates no child table and no AKLIST04_CMERKID relation, so whatever a clone needs
            ''' beyond its columns must come from InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKLIST04")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Full constructor used when the table hangs under an AKLI table. The steps must run
            ''' in this order. The columns come first because the relation looks up "PKEY" by name.
            ''' The child table comes next because the relation also resolves the "REFPKEY" column
            ''' of the table named "CMERKID". InitClass runs last, once the shape is complete.
            ''' </summary>
            Public Sub New(parentTable As PO7DataClassLibrary.BaseTypes.P6.AKLI.AKLIView.AKLITable)
                MyBase.New("AKLIST04", parentTable)

                AddColumns()
                CreateChildTables()

                ' Links this table's PKEY to the CMERKID table's REFPKEY under the name
                ' AKLIST04_CMERKID. If the child table or either column were missing, this lookup
                ' would have nothing to resolve against. The meaning of the final True argument is
                ' defined by CreateRelation, not here.
                Me.CreateRelation("AKLIST04_CMERKID", Me.Columns.Column("PKEY"), Me.Column("CMERKID", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns a copy built on the bare constructor, then finished by InitClone. The new
            ''' table is never given a parent, so the parent link and child setup of the original do
            ''' not come from this method.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New AKLIST04Table())

            End Function

            ''' <summary>
            ''' Registers the six column objects in a fixed order. VB runs the field initialisers
            ''' right after MyBase.New returns, so these ReadOnly fields already hold their column
            ''' instances when either constructor calls this.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(REFPKEYMAINColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(CMERKELColumn)
                Me.Columns.Add(CMERKDTColumn)
            End Sub

            ''' <summary>
            ''' Overridable hook that creates the tables owned by this one. Here it creates the
            ''' single CMERKID child.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' The new table is not kept in any field. Later code finds it by its name
                ' "CMERKID": the relation in the constructor does, and so does
                ' GetSafeChildTableProperties in CMERKID_Row.
                Dim _tblCMERKID = New PO7DataClassLibrary.BaseTypes.P6.AKLI.AKLIST04View.CMERKIDTable(Me)
            End Sub

            ''' <summary>
            ''' Factory that builds an AKLIST04View for a given parent. The first TypeOf test that
            ''' matches decides which constructor runs, so each supported parent shape maps to its
            ''' own overload. Any other parent type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' With no parent row, the view is built directly over this table through the
                ' AKLIST04View(AKLIST04Table) constructor, and parentRelation is ignored.
                If parentRow Is Nothing Then
                    Return New AKLIST04View(Me)
                ElseIf TypeOf (parentRow) Is AKLIView.AKLIRowView Then
                    ' Parent is an AKLI row view. Like the branches below, it passes the parent
                    ' along with parentRelation so the view can be scoped under that parent.
                    Return New AKLIST04View(CType(parentRow, AKLIView.AKLIRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is AKLIView.AKLITable.AKLIRow Then
                    Return New AKLIST04View(CType(parentRow, AKLIView.AKLITable.AKLIRow), parentRelation)
                ElseIf TypeOf (parentRow) Is AKLIST04RowView Then
                    ' A view can also nest under a row of its own kind, whether given as an
                    ' AKLIST04RowView or, in the next branch, as a plain AKLIST04Row.
                    Return New AKLIST04View(CType(parentRow, AKLIST04RowView), parentRelation)
                ElseIf TypeOf (parentRow) Is AKLIST04Table.AKLIST04Row Then
                    Return New AKLIST04View(CType(parentRow, AKLIST04Table.AKLIST04Row), parentRelation)
                End If
                ' Parent rows of any type not tested above are handed to the base CreateView
                ' unchanged.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Seeds a new row's primary key with the row's RowIdentifier, so each row has a key
            ''' before a caller sets one. For example, a CMERKID row created by CMERKID_Row gets its
            ''' RowIdentifier here, and the caller then overwrites it with a GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Always returns a typed AKLIST04Row that has already passed through InitRow. Callers
            ''' therefore never see a row from this method with an empty PKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AKLIST04Row(Me))
            End Function

            ''' <summary>
            ''' Reports AKLIST04Row as the row class. It must stay in step with NewRow, which
            ''' constructs that same type.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKLIST04Row)
                End Get
            End Property

            ''' <summary>
            ''' Classifies the table as enumTableKind.Fnd56. The child CMERKID table reports
            ''' Fnd56Suchkrit instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Fnd56
                End Get
            End Property

            ''' <summary>
            ''' Typed row of AKLIST04Table. Each property casts the row's container to AKLIST04Table
            ''' to reach the matching column object. The cast throws InvalidCastException if the row
            ''' sits in any other kind of container.
            ''' </summary>
            Public Class AKLIST04Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As AKLIST04Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The key read and written here is the same value that CMERKID_Row matches against
                ''' the child REFPKEY index. If it changes after a child row exists, that child no
                ''' longer matches and a later read of CMERKID_Row creates a new one.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(Me._container, AKLIST04Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, AKLIST04Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(Me._container, AKLIST04Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, AKLIST04Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return MyBase.Get(CType(Me._container, AKLIST04Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, AKLIST04Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is typed Integer in this table and in the child table alike. The accessor
                ''' passes values straight to the base Get and Set with no range check.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(Me._container, AKLIST04Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(CType(Me._container, AKLIST04Table).IDXColumn, value)
                    End Set
                End Property

                Public Property CMERKEL As String
                    Get
                        Return MyBase.Get(CType(Me._container, AKLIST04Table).CMERKELColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, AKLIST04Table).CMERKELColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' CMERKDT is typed DateTime and is exposed by the view as AKLIST04_CMERKDT.
                ''' </summary>
                Public Property CMERKDT As DateTime
                    Get
                        Return MyBase.Get(CType(Me._container, AKLIST04Table).CMERKDTColumn)
                    End Get
                    Set(value As DateTime)
                        MyBase.Set(CType(Me._container, AKLIST04Table).CMERKDTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get-or-create lookup of the child row for this parent. It searches the CMERKID
                ''' index on REFPKEY for this row's PKEY and returns the first match. If there is
                ''' none, it creates, links and adds a new child row. Reading this property can
                ''' therefore add a row to the child table, and so can reading or writing CMERKID or
                ''' CMERKID_DESC, both of which go through it.
                ''' </summary>
                Public ReadOnly Property CMERKID_Row As CMERKIDTable.CMERKIDRow
                    Get
                        Dim result As CMERKIDTable.CMERKIDRow
                        ' Finds the child table by the name "CMERKID", the same name under which
                        ' CreateChildTables and the constructor's relation registered it.
                        Dim tblCMERKID As CMERKIDTable = GetSafeChildTableProperties("CMERKID")
                        ' Gets the collection of child rows whose REFPKEY equals this row's PKEY.
                        Dim idx = tblCMERKID.IndexContainer.GetIndex(tblCMERKID.REFPKEYColumn).Rows(Me.PKEY)
                        ' VB converts the Integer Count to Boolean, so zero means no child row
                        ' exists and any other count means at least one does. With two or more
                        ' matches, only the first is used and the rest are left untouched.
                        If idx.Count Then
                            result = idx(0)
                        Else
                            ' NewRow runs InitRow, which first sets PKEY to the row's
                            ' RowIdentifier. The next line replaces that value.
                            result = tblCMERKID.NewRow
                            ' Gives the child a fresh key: a new GUID formatted with "N", which is
                            ' 32 hex digits with no hyphens or braces.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' Links the child to this parent, so the REFPKEY index lookup above
                            ' matches it by this parent's PKEY.
                            result.REFPKEY = Me.PKEY
                            ' The new child is added to the table before it is returned. Callers
                            ' of the getter therefore always get a row that already belongs to the
                            ' CMERKID table.
                            tblCMERKID.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Raw stored value of the linked child row, read from VALUEDB. Its companion
                ''' CMERKID_DESC reads VALUE from the same row.
                ''' </summary>
                Public Property CMERKID As String
                    Get
                        Return CMERKID_Row.VALUEDB
                    End Get

                    Set(value As String)
                        With CMERKID_Row
                            ' Writes happen only when Compare.String treats the current VALUEDB
                            ' and the new value as different. Assigning the value already stored
                            ' leaves VALUE and all VALUEn columns as they were.
                            If Not Compare.String(.VALUEDB, value) Then
                                ' VALUEDB and VALUE receive the same string. Right after this
                                ' setter runs, CMERKID and CMERKID_DESC return the same text until
                                ' something else updates VALUE.
                                .VALUEDB = value
                                .VALUE = value
                                ' Every dependent field is reset together. The Double columns
                                ' VALUE1, VALUE18 and VALUE19 become 0.0, and the String columns
                                ' VALUE2 to VALUE17 become Nothing. For example, changing CMERKID
                                ' from "A" to "B" gives VALUEDB = "B", VALUE = "B", VALUE1 = 0 and
                                ' VALUE2 = Nothing.
                                .VALUE1 = 0.0R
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
                                .VALUE14 = Nothing
                                .VALUE15 = Nothing
                                .VALUE16 = Nothing
                                .VALUE17 = Nothing
                                ' VALUE18 and VALUE19 are Double columns, so like VALUE1 they are
                                ' cleared to 0.0 rather than Nothing.
                                .VALUE18 = 0.0R
                                .VALUE19 = 0.0R
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Read-only text taken from VALUE of the linked child row. The view exposes the
                ''' same column as CMERKID_VALUE under the display name "CMERKID_DESC".
                ''' </summary>
                Public ReadOnly Property CMERKID_DESC As String
                    Get
                        Return CMERKID_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table registered under the name "CMERKID". Each row carries a raw value (VALUEDB),
        ''' a text (VALUE), three more string fields and VALUE1 to VALUE19. Rows link to an AKLIST04
        ''' row through REFPKEY, and this table creates no children of its own.
        ''' </summary>
        Public Class CMERKIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Primary key, seeded by InitRow from RowIdentifier. CMERKID_Row replaces it with a
            ''' GUID string when it creates a row.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the PKEY of the owning AKLIST04 row. It is the target column of the
            ''' AKLIST04_CMERKID relation and the column indexed by CMERKID_Row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
            ''' <summary>
            ''' VALUE holds the text returned by CMERKID_DESC. The CMERKID setter copies the raw
            ''' value into it.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB holds the value read and written by AKLIST04Row.CMERKID. Its change test
            ''' decides whether the other value columns are reset.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1, VALUE18 and VALUE19 are the only Double columns among VALUE1 to VALUE19. The
            ''' rest are strings, which is why the CMERKID setter resets these three to 0.0.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of Double) = New ModelColumn(Of Double)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3", Nothing)
            Public ReadOnly VALUE4Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE4", Nothing)
            Public ReadOnly VALUE5Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE5", Nothing)
            Public ReadOnly VALUE6Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE6", Nothing)
            Public ReadOnly VALUE7Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE7", Nothing)
            Public ReadOnly VALUE8Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE8", Nothing)
            Public ReadOnly VALUE9Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE9", Nothing)
            Public ReadOnly VALUE10Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE10", Nothing)
            Public ReadOnly VALUE11Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE11", Nothing)
            Public ReadOnly VALUE12Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE12", Nothing)
            Public ReadOnly VALUE13Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE13", Nothing)
            Public ReadOnly VALUE14Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE14", Nothing)
            Public ReadOnly VALUE15Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE15", Nothing)
            Public ReadOnly VALUE16Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE16", Nothing)
            Public ReadOnly VALUE17Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE17", Nothing)
            Public ReadOnly VALUE18Column As ModelColumn(Of Double) = New ModelColumn(Of Double)("VALUE18", Nothing)
            Public ReadOnly VALUE19Column As ModelColumn(Of Double) = New ModelColumn(Of Double)("VALUE19", Nothing)

            ''' <summary>
            ''' Bare constructor used by Clone. Unlike the parented constructor, it passes no parent
            ''' table to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CMERKID")

                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Parented constructor, called from AKLIST04Table.CreateChildTables with the owning
            ''' table. It must add its columns before the parent's constructor goes on to build the
            ''' AKLIST04_CMERKID relation on REFPKEY.
            ''' </summary>
            Public Sub New(parentTable As PO7DataClassLibrary.BaseTypes.P6.AKLI.AKLIST04View.AKLIST04Table)
                MyBase.New("CMERKID", parentTable)

                ' No CreateChildTables step here, because this table owns no children.
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Copies the table through the bare constructor and InitClone, in the same way as
            ''' AKLIST04Table.Clone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New CMERKIDTable())

            End Function

            ''' <summary>
            ''' Adds all 27 columns: the keys, IDX, the four VALUE-prefixed text fields, VALUEDB,
            ''' and VALUE1 to VALUE19. Each VALUEn column is tagged just after it is added.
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
                Columns.Add(VALUE1Column)
                ' Each VALUEn column gets a "ColFunction" extended property holding a fixed
                ' string. The shown code only stores these tags; it never reads them.
                VALUE1Column.ExtendedProperties.Item("ColFunction") = "MITDATUM"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties.Item("ColFunction") = "COMBOWERTBER"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties.Item("ColFunction") = "TABNAME"
                Columns.Add(VALUE4Column)
                VALUE4Column.ExtendedProperties.Item("ColFunction") = "PKEYSPALTE"
                Columns.Add(VALUE5Column)
                VALUE5Column.ExtendedProperties.Item("ColFunction") = "BEZFELD"
                Columns.Add(VALUE6Column)
                VALUE6Column.ExtendedProperties.Item("ColFunction") = "WHEREKLAUSEL"
                Columns.Add(VALUE7Column)
                VALUE7Column.ExtendedProperties.Item("ColFunction") = "ORDERBYKLAUSEL"
                Columns.Add(VALUE8Column)
                VALUE8Column.ExtendedProperties.Item("ColFunction") = "BEZFELDAUSLBER(1)"
                Columns.Add(VALUE9Column)
                VALUE9Column.ExtendedProperties.Item("ColFunction") = "BEZFELDAUSLBER(2)"
                Columns.Add(VALUE10Column)
                VALUE10Column.ExtendedProperties.Item("ColFunction") = "BEZFELDAUSLBER(3)"
                Columns.Add(VALUE11Column)
                VALUE11Column.ExtendedProperties.Item("ColFunction") = "BEZFELDAUSLBER(4)"
                Columns.Add(VALUE12Column)
                VALUE12Column.ExtendedProperties.Item("ColFunction") = "LEEREINTRAG"
                Columns.Add(VALUE13Column)
                VALUE13Column.ExtendedProperties.Item("ColFunction") = "COMBOWERTAUSL01BER"
                Columns.Add(VALUE14Column)
                VALUE14Column.ExtendedProperties.Item("ColFunction") = "COMBOWERTAUSL02BER"
                Columns.Add(VALUE15Column)
                VALUE15Column.ExtendedProperties.Item("ColFunction") = "COMBOWERTAUSL03BER"
                Columns.Add(VALUE16Column)
                VALUE16Column.ExtendedProperties.Item("ColFunction") = "COMBOWERTAUSL04BER"
                Columns.Add(VALUE17Column)
                VALUE17Column.ExtendedProperties.Item("ColFunction") = "TOOLTIPTEXT"
                Columns.Add(VALUE18Column)
                ' The tag is stored exactly as written, including the trailing space. Any code
                ' that compares it must use the same text, character for character.
                VALUE18Column.ExtendedProperties.Item("ColFunction") = "DATUMOBLIGA "
                Columns.Add(VALUE19Column)
                VALUE19Column.ExtendedProperties.Item("ColFunction") = "KEINEINTRAG"
            End Sub
            ''' <summary>
            ''' Same key seeding as the parent table: a new row's primary key starts out as its
            ''' RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Returns a CMERKIDRow already passed through InitRow. CMERKID_Row relies on this
            ''' before it overwrites PKEY and sets REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CMERKIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CMERKIDRow)
                End Get
            End Property


            ''' <summary>
            ''' Classifies the table as Fnd56Suchkrit, while its parent reports Fnd56.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Fnd56Suchkrit
                End Get
            End Property

            ''' <summary>
            ''' Typed row of CMERKIDTable. Each accessor casts the container to CMERKIDTable to
            ''' reach its column object, so a row held by another container type fails with
            ''' InvalidCastException.
            ''' </summary>
            Public Class CMERKIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CMERKIDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Key of this child row. Rows created by CMERKID_Row hold a 32-character GUID
                ''' string here.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Back-reference to the parent's PKEY. Changing it moves the row to another parent
                ''' as far as the REFPKEY index lookup is concerned.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(CType(Me._container, CMERKIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Text shown through CMERKID_DESC and the view's CMERKID_VALUE column.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Raw value behind AKLIST04Row.CMERKID and the view column CMERKID_VALUEDB.
                ''' Writing it here directly skips the resets that the CMERKID setter performs.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Double column that the CMERKID setter resets to 0.0 whenever the raw value
                ''' changes.
                ''' </summary>
                Public Property VALUE1 As Double
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE1Column)
                    End Get
                    Set(value As Double)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3 As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE3Column, value)
                    End Set
                End Property

                Public Property VALUE4 As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5 As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE5Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE5Column, value)
                    End Set
                End Property

                Public Property VALUE6 As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE6Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE6Column, value)
                    End Set
                End Property

                Public Property VALUE7 As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE7Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE7Column, value)
                    End Set
                End Property

                Public Property VALUE8 As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE8Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE8Column, value)
                    End Set
                End Property

                Public Property VALUE9 As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE9Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE9Column, value)
                    End Set
                End Property

                Public Property VALUE10 As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE10Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE10Column, value)
                    End Set
                End Property

                Public Property VALUE11 As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE11Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE11Column, value)
                    End Set
                End Property

                Public Property VALUE12 As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE12Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE12Column, value)
                    End Set
                End Property

                Public Property VALUE13 As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE13Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE13Column, value)
                    End Set
                End Property

                Public Property VALUE14 As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE14Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE14Column, value)
                    End Set
                End Property

                Public Property VALUE15 As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE15Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE15Column, value)
                    End Set
                End Property

                Public Property VALUE16 As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE16Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE16Column, value)
                    End Set
                End Property

                Public Property VALUE17 As String
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE17Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE17Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE18 and VALUE19 are Doubles like VALUE1, and both are cleared to 0.0 by the
                ''' CMERKID setter.
                ''' </summary>
                Public Property VALUE18 As Double
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE18Column)
                    End Get
                    Set(value As Double)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE18Column, value)
                    End Set
                End Property

                Public Property VALUE19 As Double
                    Get
                        Return MyBase.Get(CType(Me._container, CMERKIDTable).VALUE19Column)
                    End Get
                    Set(value As Double)
                        MyBase.Set(CType(Me._container, CMERKIDTable).VALUE19Column, value)
                    End Set
                End Property

            End Class

        End Class
#End Region

        ''' <summary>
        ''' View-level columns, one for each source column the view exposes. They stay Nothing until
        ''' CreateColumns assigns them. The public accessors below return these fields as they are,
        ''' so reading them before CreateColumns yields Nothing.
        ''' </summary>
        Protected _AKLIST04_CMERKELColumn As ModelColumn(Of String, String)
        Protected _AKLIST04_CMERKDTColumn As ModelColumn(Of DateTime, DateTime)

        ''' <summary>
        ''' The CMERKID fields cover VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB and
        ''' VALUE1 to VALUE19. The child's PKEY, REFPKEY and IDX have no view column.
        ''' </summary>
        Protected _CMERKID_VALUEColumn As ModelColumn(Of String, String)
        Protected _CMERKID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CMERKID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _CMERKID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CMERKID_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Double-typed view column. Its type arguments match the Double source column it is built
        ''' from.
        ''' </summary>
        Protected _CMERKID_VALUE1Column As ModelColumn(Of Double, Double)

        Protected _CMERKID_VALUE2Column As ModelColumn(Of String, String)
        Protected _CMERKID_VALUE3Column As ModelColumn(Of String, String)
        Protected _CMERKID_VALUE4Column As ModelColumn(Of String, String)
        Protected _CMERKID_VALUE5Column As ModelColumn(Of String, String)
        Protected _CMERKID_VALUE6Column As ModelColumn(Of String, String)
        Protected _CMERKID_VALUE7Column As ModelColumn(Of String, String)
        Protected _CMERKID_VALUE8Column As ModelColumn(Of String, String)
        Protected _CMERKID_VALUE9Column As ModelColumn(Of String, String)
        Protected _CMERKID_VALUE10Column As ModelColumn(Of String, String)
        Protected _CMERKID_VALUE11Column As ModelColumn(Of String, String)
        Protected _CMERKID_VALUE12Column As ModelColumn(Of String, String)
        Protected _CMERKID_VALUE13Column As ModelColumn(Of String, String)
        Protected _CMERKID_VALUE14Column As ModelColumn(Of String, String)
        Protected _CMERKID_VALUE15Column As ModelColumn(Of String, String)
        Protected _CMERKID_VALUE16Column As ModelColumn(Of String, String)
        Protected _CMERKID_VALUE17Column As ModelColumn(Of String, String)
        Protected _CMERKID_VALUE18Column As ModelColumn(Of Double, Double)
        Protected _CMERKID_VALUE19Column As ModelColumn(Of Double, Double)

        ''' <summary>
        ''' View directly over an AKLIST04 table. Every constructor passes the same view name,
        ''' "AKLI_AKLIST04", to the base.
        ''' </summary>
        Public Sub New(ByVal mt As AKLIST04Table)
            MyBase.New("AKLI_AKLIST04", mt)
        End Sub

        ''' <summary>
        ''' The next four constructors scope the view under a parent row together with the relation
        ''' that leads to it. They match, one for one, the branches of AKLIST04Table.CreateView.
        ''' </summary>
        Public Sub New(parentRow As PO7DataClassLibrary.BaseTypes.P6.AKLI.AKLIView.AKLIRowView, relation As ModelRelation)
            MyBase.New("AKLI_AKLIST04", parentRow, relation)
        End Sub
        Public Sub New(parentRow As PO7DataClassLibrary.BaseTypes.P6.AKLI.AKLIView.AKLITable.AKLIRow, relation As ModelRelation)
            MyBase.New("AKLI_AKLIST04", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Overload for a parent given as a row view of this view's own kind.
        ''' </summary>
        Public Sub New(parentRow As AKLIST04RowView, relation As ModelRelation)
            MyBase.New("AKLI_AKLIST04", parentRow, relation)
        End Sub

        Public Sub New(parentRow As AKLIST04Table.AKLIST04Row, relation As ModelRelation)
            MyBase.New("AKLI_AKLIST04", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the view's columns from the two source tables, looked up in _tables by the names
        ''' "AKLIST04" and "CMERKID". Each CType throws if the entry under that name is not the
        ''' expected table type. Each view column is named "&lt;table&gt;_&lt;column&gt;" and built
        ''' from its source column.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim _AKLIST04Table = CType(Me._tables.Value("AKLIST04"), AKLIST04Table)
            Dim _CMERKIDTable = CType(Me._tables.Value("CMERKID"), CMERKIDTable)

            ' Each view column is created and then added straight away, so Columns lists them in
            ' the order of the statements here.
            Me._AKLIST04_CMERKELColumn = New ModelColumn(Of String, String)("AKLIST04_CMERKEL", _AKLIST04Table.CMERKELColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKLIST04_CMERKELColumn)

            Me._AKLIST04_CMERKDTColumn = New ModelColumn(Of DateTime, DateTime)("AKLIST04_CMERKDT", _AKLIST04Table.CMERKDTColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKLIST04_CMERKDTColumn)

            ' The child VALUE column becomes CMERKID_VALUE. AKLIST04RowView shows it under the
            ' display name "CMERKID_DESC", matching the name of the row property that reads the
            ' same column.
            Me._CMERKID_VALUEColumn = New ModelColumn(Of String, String)("CMERKID_VALUE", _CMERKIDTable.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUEColumn)

            Me._CMERKID_VALUEFICColumn = New ModelColumn(Of String, String)("CMERKID_VALUEFIC", _CMERKIDTable.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUEFICColumn)

            Me._CMERKID_VALUEQMODEColumn = New ModelColumn(Of String, String)("CMERKID_VALUEQMODE", _CMERKIDTable.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUEQMODEColumn)

            Me._CMERKID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CMERKID_VALUEINFOCONDPARAM", _CMERKIDTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUEINFOCONDPARAMColumn)

            ' The child VALUEDB column becomes CMERKID_VALUEDB, which AKLIST04RowView shows under
            ' the display name "CMERKID".
            Me._CMERKID_VALUEDBColumn = New ModelColumn(Of String, String)("CMERKID_VALUEDB", _CMERKIDTable.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUEDBColumn)

            ' Type arguments follow the source column, which is why VALUE1, VALUE18 and VALUE19
            ' use Double while the other VALUEn view columns use String.
            Me._CMERKID_VALUE1Column = New ModelColumn(Of Double, Double)("CMERKID_VALUE1", _CMERKIDTable.VALUE1Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE1Column)

            Me._CMERKID_VALUE2Column = New ModelColumn(Of String, String)("CMERKID_VALUE2", _CMERKIDTable.VALUE2Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE2Column)

            Me._CMERKID_VALUE3Column = New ModelColumn(Of String, String)("CMERKID_VALUE3", _CMERKIDTable.VALUE3Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE3Column)

            Me._CMERKID_VALUE4Column = New ModelColumn(Of String, String)("CMERKID_VALUE4", _CMERKIDTable.VALUE4Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE4Column)

            Me._CMERKID_VALUE5Column = New ModelColumn(Of String, String)("CMERKID_VALUE5", _CMERKIDTable.VALUE5Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE5Column)

            Me._CMERKID_VALUE6Column = New ModelColumn(Of String, String)("CMERKID_VALUE6", _CMERKIDTable.VALUE6Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE6Column)

            Me._CMERKID_VALUE7Column = New ModelColumn(Of String, String)("CMERKID_VALUE7", _CMERKIDTable.VALUE7Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE7Column)

            Me._CMERKID_VALUE8Column = New ModelColumn(Of String, String)("CMERKID_VALUE8", _CMERKIDTable.VALUE8Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE8Column)

            Me._CMERKID_VALUE9Column = New ModelColumn(Of String, String)("CMERKID_VALUE9", _CMERKIDTable.VALUE9Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE9Column)

            Me._CMERKID_VALUE10Column = New ModelColumn(Of String, String)("CMERKID_VALUE10", _CMERKIDTable.VALUE10Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE10Column)

            Me._CMERKID_VALUE11Column = New ModelColumn(Of String, String)("CMERKID_VALUE11", _CMERKIDTable.VALUE11Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE11Column)

            Me._CMERKID_VALUE12Column = New ModelColumn(Of String, String)("CMERKID_VALUE12", _CMERKIDTable.VALUE12Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE12Column)

            Me._CMERKID_VALUE13Column = New ModelColumn(Of String, String)("CMERKID_VALUE13", _CMERKIDTable.VALUE13Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE13Column)

            Me._CMERKID_VALUE14Column = New ModelColumn(Of String, String)("CMERKID_VALUE14", _CMERKIDTable.VALUE14Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE14Column)

            Me._CMERKID_VALUE15Column = New ModelColumn(Of String, String)("CMERKID_VALUE15", _CMERKIDTable.VALUE15Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE15Column)

            Me._CMERKID_VALUE16Column = New ModelColumn(Of String, String)("CMERKID_VALUE16", _CMERKIDTable.VALUE16Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE16Column)

            Me._CMERKID_VALUE17Column = New ModelColumn(Of String, String)("CMERKID_VALUE17", _CMERKIDTable.VALUE17Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE17Column)

            ' The final two view columns, VALUE18 and VALUE19, are Double-typed like their source
            ' columns.
            Me._CMERKID_VALUE18Column = New ModelColumn(Of Double, Double)("CMERKID_VALUE18", _CMERKIDTable.VALUE18Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE18Column)

            Me._CMERKID_VALUE19Column = New ModelColumn(Of Double, Double)("CMERKID_VALUE19", _CMERKIDTable.VALUE19Column, Nothing, Nothing)
            Me.Columns.Add(Me._CMERKID_VALUE19Column)

        End Sub
        ''' <summary>
        ''' Accessors that return the fields CreateColumns fills. AKLIST04RowView reads these on
        ''' every Get and Set.
        ''' </summary>
        Public ReadOnly Property AKLIST04_CMERKELColumn As ModelColumn(Of String, String)
            Get
                Return Me._AKLIST04_CMERKELColumn
            End Get
        End Property

        Public ReadOnly Property AKLIST04_CMERKDTColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return Me._AKLIST04_CMERKDTColumn
            End Get
        End Property


        ''' <summary>
        ''' AKLIST04RowView.CMERKID_VALUE reads and writes through the column returned here.
        ''' </summary>
        Public ReadOnly Property CMERKID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' AKLIST04RowView.CMERKID_VALUEDB reads and writes through the column returned here.
        ''' </summary>
        Public ReadOnly Property CMERKID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUE1Column As ModelColumn(Of Double, Double)
            Get
                Return Me._CMERKID_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUE4Column As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUE4Column
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUE5Column As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUE5Column
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUE6Column As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUE6Column
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUE7Column As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUE7Column
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUE8Column As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUE8Column
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUE9Column As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUE9Column
            End Get
        End Property


        Public ReadOnly Property CMERKID_VALUE10Column As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUE10Column
            End Get
        End Property


        Public ReadOnly Property CMERKID_VALUE11Column As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUE11Column
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUE12Column As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUE12Column
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUE13Column As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUE13Column
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUE14Column As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUE14Column
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUE15Column As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUE15Column
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUE16Column As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUE16Column
            End Get
        End Property


        Public ReadOnly Property CMERKID_VALUE17Column As ModelColumn(Of String, String)
            Get
                Return Me._CMERKID_VALUE17Column
            End Get
        End Property


        Public ReadOnly Property CMERKID_VALUE18Column As ModelColumn(Of Double, Double)
            Get
                Return Me._CMERKID_VALUE18Column
            End Get
        End Property

        Public ReadOnly Property CMERKID_VALUE19Column As ModelColumn(Of Double, Double)
            Get
                Return Me._CMERKID_VALUE19Column
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in an AKLIST04RowView bound to this view, so the row view's
        ''' accessors can cast their container to AKLIST04View.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New AKLIST04RowView(Me, innerRow)
        End Function

        ''' <summary>
        ''' Reports AKLIST04RowView as the row class, in line with NewRow above.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKLIST04RowView)
            End Get
        End Property

        Partial Public Class AKLIST04RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName comes from System.ComponentModel, imported at the top of the file. Each
            ''' property on this row view goes through the matching AKLIST04View column, found by
            ''' casting the container to AKLIST04View.
            ''' </summary>
            <DisplayName("CMERKEL")>
            Public Property AKLIST04_CMERKEL As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).AKLIST04_CMERKELColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).AKLIST04_CMERKELColumn, value)
                End Set
            End Property

            <DisplayName("CMERKDT")>
            Public Property AKLIST04_CMERKDT As DateTime
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).AKLIST04_CMERKDTColumn)
                End Get
                Set(value As DateTime)
                    Me.Set(CType(Me._container, AKLIST04View).AKLIST04_CMERKDTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Exposed as "CMERKID_DESC", the same name as AKLIST04Row's read-only text property.
            ''' Unlike that property, this one also has a setter, which writes the VALUE column
            ''' through the view.
            ''' </summary>
            <DisplayName("CMERKID_DESC")>
            Public Property CMERKID_VALUE As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("CMERKID_VALUEFIC")>
            Public Property CMERKID_VALUEFIC As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("CMERKID_VALUEQMODE")>
            Public Property CMERKID_VALUEQMODE As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("CMERKID_VALUEINFOCONDPARAM")>
            Public Property CMERKID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Exposed as "CMERKID". This setter passes only the VALUEDB column to Set. It does not
            ''' reset VALUE or VALUE1 to VALUE19 the way AKLIST04Row.CMERKID does.
            ''' </summary>
            <DisplayName("CMERKID")>
            Public Property CMERKID_VALUEDB As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Double view property, paired with the Double source column VALUE1.
            ''' </summary>
            <DisplayName("CMERKID_VALUE1")>
            Public Property CMERKID_VALUE1 As Double
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE1Column)
                End Get
                Set(value As Double)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE1Column, value)
                End Set
            End Property

            <DisplayName("CMERKID_VALUE2")>
            Public Property CMERKID_VALUE2 As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE2Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE2Column, value)
                End Set
            End Property

            <DisplayName("CMERKID_VALUE3")>
            Public Property CMERKID_VALUE3 As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE3Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE3Column, value)
                End Set
            End Property

            <DisplayName("CMERKID_VALUE4")>
            Public Property CMERKID_VALUE4 As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE4Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE4Column, value)
                End Set
            End Property

            <DisplayName("CMERKID_VALUE5")>
            Public Property CMERKID_VALUE5 As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE5Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE5Column, value)
                End Set
            End Property
            <DisplayName("CMERKID_VALUE6")>
            Public Property CMERKID_VALUE6 As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE6Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE6Column, value)
                End Set
            End Property

            <DisplayName("CMERKID_VALUE7")>
            Public Property CMERKID_VALUE7 As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE7Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE7Column, value)
                End Set
            End Property

            <DisplayName("CMERKID_VALUE8")>
            Public Property CMERKID_VALUE8 As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE8Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE8Column, value)
                End Set
            End Property

            <DisplayName("CMERKID_VALUE9")>
            Public Property CMERKID_VALUE9 As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE9Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE9Column, value)
                End Set
            End Property

            <DisplayName("CMERKID_VALUE10")>
            Public Property CMERKID_VALUE10 As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE10Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE10Column, value)
                End Set
            End Property

            <DisplayName("CMERKID_VALUE11")>
            Public Property CMERKID_VALUE11 As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE11Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE11Column, value)
                End Set
            End Property

            <DisplayName("CMERKID_VALUE12")>
            Public Property CMERKID_VALUE12 As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE12Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE12Column, value)
                End Set
            End Property

            <DisplayName("CMERKID_VALUE13")>
            Public Property CMERKID_VALUE13 As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE13Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE13Column, value)
                End Set
            End Property

            <DisplayName("CMERKID_VALUE14")>
            Public Property CMERKID_VALUE14 As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE14Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE14Column, value)
                End Set
            End Property

            <DisplayName("CMERKID_VALUE15")>
            Public Property CMERKID_VALUE15 As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE15Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE15Column, value)
                End Set
            End Property
            <DisplayName("CMERKID_VALUE16")>
            Public Property CMERKID_VALUE16 As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE16Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE16Column, value)
                End Set
            End Property
            <DisplayName("CMERKID_VALUE17")>
            Public Property CMERKID_VALUE17 As String
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE17Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE17Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE18 and VALUE19 are the last two Double view properties. Their display names
            ''' repeat the view column names unchanged.
            ''' </summary>
            <DisplayName("CMERKID_VALUE18")>
            Public Property CMERKID_VALUE18 As Double
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE18Column)
                End Get
                Set(value As Double)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE18Column, value)
                End Set
            End Property
            ''' <summary>
            ''' Last property of the row view. It reads and writes VALUE19 through the view column
            ''' that CreateColumns added last.
            ''' </summary>
            <DisplayName("CMERKID_VALUE19")>
            Public Property CMERKID_VALUE19 As Double
                Get
                    Return Me.Get(CType(Me._container, AKLIST04View).CMERKID_VALUE19Column)
                End Get
                Set(value As Double)
                    Me.Set(CType(Me._container, AKLIST04View).CMERKID_VALUE19Column, value)
                End Set
            End Property

        End Class

    End Class
#End Region

End Namespace
