Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Common

Imports PO7DataClassLibrary.BaseTypes.PW.AKTE.P5AKTEView
Imports PO7DataClassLibrary.BaseTypes.PW.AKTE.P5AKTEView.P5AKTETable

Namespace BaseTypes.PW.AKTE

    Partial Public Class BV_KLASSMRBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Schema"
        '' =================================================================================================== ''

        Public Class BV_KLASSMRBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Definitions"
            '' =================================================================================================== ''

            Public ReadOnly IDXColumn                    As ModelColumn(Of Integer)
            ''' <summary>
            ''' PKEY is the column the four relations start from. Whatever string sits here is what
            ''' every child accessor on the row looks up in the children's REFPKEY index. Two detail
            ''' rows holding the same PKEY would therefore both be handed the same first child row
            ''' of each list.
            ''' </summary>
            Public ReadOnly PKEYColumn                   As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY of the detail table is read and written only through the row's REFPKEY
            ''' property. Nothing in this table's own code assigns it, unlike the children's
            ''' REFPKEY, which the row accessors stamp with the detail row's PKEY.
            ''' </summary>
            Public ReadOnly REFPKEYColumn                As ModelColumn(Of String)

#End Region

#Region "Construction"
            '' =================================================================================================== ''

            Protected Sub New()
                ' The parameterless path registers the table under the same name, "BV_KLASSMRBER",
                ' as the public constructor, but passes no parent. A table built this way
                ' therefore has the name without the place in the P5AKTE tree.
                MyBase.New("BV_KLASSMRBER")

                ' IDX defaults to 0 when unset.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                ' PKEY is the primary key. Its column default is Nothing until InitRow fills it,
                ' and the child rows point at it through their REFPKEY.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                ' REFPKEY starts as Nothing. InitRow fills only the primary key column, so a new
                ' detail row keeps REFPKEY at Nothing until a caller sets it.
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

                ' AddColumns has to run after the three fields are assigned, because it hands
                ' those field values to Columns.Add. Moved above the assignments, it would pass
                ' Nothing three times.
                AddColumns()
                ' InitClass is the final step of both constructors. Here it runs with the three
                ' columns already registered through AddColumns.
                InitClass()
            End Sub

            ''' <summary>
            ''' The parent parameter is typed P5AKTETable, so the fully built detail table, with its
            ''' children and relations, can only be created under that table.
            ''' </summary>
            Public Sub New(parentTable As P5AKTETable)
                ' The table name passed here is also the first half of every relation name below.
                ' For example, "BV_KLASSMRBER" plus "_KLASSMRANZBER" gives the first relation's
                ' name.
                MyBase.New("BV_KLASSMRBER", parentTable)

                ' These three column definitions repeat the parameterless constructor's exactly.
                ' The fields are ReadOnly, so each constructor has to assign them itself. A column
                ' added in only one constructor would make a clone differ in shape from the table
                ' it came from.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

                ' AddColumns must precede the relations. They reach this table's key through
                ' Me.Columns("PKEY"), which can only resolve once the column has been added.
                AddColumns()
                ' Child tables and relations are built only in this constructor. The protected
                ' parameterless constructor builds neither.
                CreateChildTables()

                ' Each relation ties this table's PKEY to REFPKEY of one child table. These calls
                ' must come after CreateChildTables, because Me("KLASSMRANZBER", "REFPKEY") looks
                ' the child column up by table and column name. The four table names here must
                ' match the names the child constructors pass to MyBase.New. They must also match
                ' the names used in GetSafeChildTableProperties on the row and in the view's
                ' _tables lookups.
                CreateRelation("BV_KLASSMRBER_KLASSMRANZBER", Me.Columns("PKEY"), Me("KLASSMRANZBER", "REFPKEY"), True)
                ' Same wiring for the KLASSMRBER list: the detail PKEY goes to the child REFPKEY,
                ' and the relation is named after both tables.
                CreateRelation("BV_KLASSMRBER_KLASSMRBER", Me.Columns("PKEY"), Me("KLASSMRBER", "REFPKEY"), True)
                ' Third relation, for KLASSMRANZMANBER, built the same way and in the same order
                ' as CreateChildTables created the table.
                CreateRelation("BV_KLASSMRBER_KLASSMRANZMANBER", Me.Columns("PKEY"), Me("KLASSMRANZMANBER", "REFPKEY"), True)
                ' Fourth relation, for KLASSMRNATBER. All four relations share the same source
                ' column, this table's PKEY.
                CreateRelation("BV_KLASSMRBER_KLASSMRNATBER", Me.Columns("PKEY"), Me("KLASSMRNATBER", "REFPKEY"), True)

                ' By the time InitClass runs here, the columns, the four child tables and the four
                ' relations all exist.
                InitClass()
            End Sub

            ''' <summary>
            ''' The return type is the base ModelTable. A caller has to cast the result back to
            ''' BV_KLASSMRBERTable to reach IDXColumn, PKEYColumn and REFPKEYColumn on it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone comes from the parameterless constructor. It has the three columns but
                ' no child tables and no relations. Only Expressions and ExtendedProperties are
                ' copied into it, and no rows are copied here.
                Dim result = New BV_KLASSMRBERTable
                ' Both CopyTo calls write into collections of the newly built clone, which already
                ' holds the same three columns, because both constructors add them through
                ' AddColumns.
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' AddColumns fixes the column order in Columns as IDX, PKEY, REFPKEY. Both
            ''' constructors call it, so a table and its clone list their columns in the same order.
            ''' </summary>
            Protected Sub AddColumns()
                ' IDX is added first, so it is the first entry in Columns on every table of this
                ' class.
                Columns.Add(IDXColumn)
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)

            End Sub

            ''' <summary>
            ''' CreateChildTables is Overridable. Any replacement still has to supply tables named
            ''' KLASSMRANZBER, KLASSMRBER, KLASSMRANZMANBER and KLASSMRNATBER, each with a REFPKEY
            ''' column. Without them, the four CreateRelation calls in the constructor have no
            ''' target column to name.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Each child table is constructed with Me as its parent. The child constructors
                ' take a BV_KLASSMRBERTable, so these four code lists can only sit under this
                ' table.
                Dim T_KLASSMRANZBERTable = New KLASSMRANZBERTable(Me)
                ' KLASSMRBERTable is the one child that carries an ID column group in addition to
                ' the VALUE group.
                Dim T_KLASSMRBERTable = New KLASSMRBERTable(Me)
                ' KLASSMRANZMANBERTable has the same eight columns as KLASSMRANZBERTable.
                Dim T_KLASSMRANZMANBERTable = New KLASSMRANZMANBERTable(Me)
                ' KLASSMRNATBERTable is built last. The relation for it is likewise created last
                ' in the constructor.
                Dim T_KLASSMRNATBERTable = New KLASSMRNATBERTable(Me)

            End Sub

            ''' <summary>
            ''' CreateView picks the view constructor by the runtime type of parentRow. Each branch
            ''' calls the BV_KLASSMRBERView overload with the matching parameter type and passes
            ''' parentRelation unchanged. The overload list and these branches have to change
            ''' together.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Without a parent row, the view covers the whole table. A parent row of a type
                ' not listed below falls through to the base implementation.
                If parentRow Is Nothing Then
                    ' With no parent row, parentRelation is not used at all. The view is built on
                    ' this table alone through the BV_KLASSMRBERTable overload.
                    Return New BV_KLASSMRBERView(Me)
                ElseIf TypeOf (parentRow) Is P5AKTERowView Then
                    ' A P5AKTERowView parent is passed on together with the relation. Which rows
                    ' the view then covers is decided by the base ModelView constructor.
                    Return New BV_KLASSMRBERView(CType(parentRow, P5AKTERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is P5AKTERow Then
                    ' The plain P5AKTERow case uses its own overload. It is tested after the
                    ' row-view case, so each parent type reaches the overload declared for exactly
                    ' that type.
                    Return New BV_KLASSMRBERView(CType(parentRow, P5AKTERow), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_KLASSMRBERRowView Then
                    ' A BV_KLASSMRBER row view can also act as the parent. With a matching
                    ' relation, a view of this table can then hang below one of its own rows.
                    Return New BV_KLASSMRBERView(CType(parentRow, BV_KLASSMRBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_KLASSMRBERRow Then
                    ' The plain BV_KLASSMRBERRow case, tested after its row-view counterpart,
                    ' mirrors the P5AKTE pair above.
                    Return New BV_KLASSMRBERView(CType(parentRow, BV_KLASSMRBERRow), parentRelation)
                End If

                ' MyBase.CreateView receives both arguments unchanged, so a parent row of an
                ' unlisted type is handled entirely by the base class.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' PrimaryKeyColumn resolves to PKEY, the one column marked IsPKey. If a new row's
            ''' RowIdentifier is R, the row starts with PKEY R, and the first child accessor then
            ''' creates children whose REFPKEY is R.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' A row from NewRow gets its RowIdentifier in the primary key column, so it has a
                ' key before any caller sets PKEY. The child accessors use PKEY as the REFPKEY of
                ' the rows they create.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                ' InitRow hands back the very row it was given, so NewRow can return its result
                ' directly.
                Return result
            End Function

            ''' <summary>
            ''' NewRow builds a BV_KLASSMRBERRow bound to this table and runs InitRow on it. The
            ''' child accessors further down show the pattern in use: NewRow on a table, then
            ''' AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' Passing Me ties the new row to this table, which is the container its properties
                ' later cast to BV_KLASSMRBERTable.
                Return InitRow(New BV_KLASSMRBERRow(Me))
            End Function

            ''' <summary>
            ''' RowType has to name the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BV_KLASSMRBERRow)
                End Get
            End Property

            ''' <summary>
            ''' TableKind is fixed per class. A caller can tell this detail table from its four
            ''' children without looking at table names.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' The detail table is of kind DETAIL, while its four child tables report
                    ' CODELIST_BEREICH.
                    Return PatConstants.enumTableKind.DETAIL
                End Get
            End Property

#End Region

#Region "Row Definition"
            '' =================================================================================================== ''

            Public Class BV_KLASSMRBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The constructor takes a BV_KLASSMRBERTable, which is the type every property
                ''' below casts _container to when it fetches its column object.
                ''' </summary>
                Public Sub New(table As BV_KLASSMRBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' IDX is an Integer column whose default is 0, so reading it on a row that never
                ''' had IDX set gives 0 rather than Nothing.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        ' The CType on _container makes every accessor here fail with
                        ' InvalidCastException unless the row belongs to a BV_KLASSMRBERTable, as
                        ' rows from NewRow do.
                        Return Me.Get(CType(_container, BV_KLASSMRBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, BV_KLASSMRBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' PKEY begins as the RowIdentifier stored by InitRow. Nothing in this setter
                ''' checks the new value, so a string already used by another detail row is accepted
                ''' here as well.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, BV_KLASSMRBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, BV_KLASSMRBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The child accessors read this row's PKEY, never its REFPKEY. REFPKEY has no part
                ''' in how the four code-list rows are found.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, BV_KLASSMRBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, BV_KLASSMRBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' KLASSMRANZBER_Row is the one path the KLASSMRANZ pair uses to reach its child.
                ''' Each read or write of KLASSMRANZ or KLASSMRANZ_DESC therefore costs one lookup
                ''' on the child table's REFPKEY index.
                ''' </summary>
                Public ReadOnly Property KLASSMRANZBER_Row As KLASSMRANZBERTable.KLASSMRANZBERRow
                    Get
                        ' GetSafeChildTableProperties is given the child's table name. The CType
                        ' then requires the table found under that name to be a
                        ' KLASSMRANZBERTable, as CreateChildTables built it.
                        With CType(GetSafeChildTableProperties("KLASSMRANZBER"), KLASSMRANZBERTable)
                            ' The child is found by matching its REFPKEY against this row's
                            ' current PKEY, using the child table's index on REFPKEYColumn. Only
                            ' the first match is used. Any further child rows with the same
                            ' REFPKEY are never read or written by these accessors. If PKEY is
                            ' changed after a child exists, the old child no longer matches, and
                            ' the next read adds another one.
                            Dim childRows = .IndexContainer.GetIndex({.REFPKEYColumn})(Me.PKEY)
                            ' Reading this property changes data. When no child row carries this
                            ' row's PKEY in REFPKEY, a new child row is built and added to the
                            ' KLASSMRANZBER table. KLASSMRANZ and KLASSMRANZ_DESC, in both getter
                            ' and setter, go through here, so just showing the description of a
                            ' fresh detail row adds a child row.
                            If childRows.Count <> 0 Then
                                ' childRows(0) is cast to the child row class. Rows created
                                ' through the child table's NewRow are of that class.
                                Return CType(childRows(0), KLASSMRANZBERTable.KLASSMRANZBERRow)
                            Else
                                ' The new child's VALUE, VALUEDB and other value columns stay at
                                ' their Nothing defaults. KLASSMRANZ and KLASSMRANZ_DESC therefore
                                ' return Nothing right after the child has been created.
                                Dim newChildRow = CType(.NewRow(), KLASSMRANZBERTable.KLASSMRANZBERRow)
                                ' The child's own key is a fresh GUID in "N" format: 32 hex digits
                                ' with no hyphens or braces, so 32 characters where the "D" format
                                ' would give 36. It is set here even though InitRow already filled
                                ' the primary key column with the RowIdentifier.
                                newChildRow.PKEY = Guid.NewGuid.ToString("N")
                                ' Example: if this row's PKEY is P, the new child gets REFPKEY P
                                ' and a new 32-character PKEY. The index lookup above, keyed by P,
                                ' then has this child to match on the next call.
                                newChildRow.REFPKEY = Me.PKEY
                                ' PKEY and REFPKEY are both set before AddRow, so the row goes
                                ' into the table already carrying the parent key that the lookup
                                ' above searches for.
                                .AddRow(newChildRow)
                                ' The caller receives the row that was just added. A setter
                                ' working inside a With block writes into the row that now sits in
                                ' the child table.
                                Return newChildRow
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' KLASSMRANZ maps the stored code of the KLASSMRANZBER list onto the detail row.
                ''' It never touches the child's VALUEFIC, VALUEQMODE or VALUEINFOCONDPARAM.
                ''' </summary>
                Public Property KLASSMRANZ As String
                    Get
                        ' KLASSMRANZ is the code held in VALUEDB of the child row. KLASSMRANZ_DESC
                        ' below reads VALUE of the same row.
                        Return KLASSMRANZBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The With block fetches the child row once. That fetch alone adds a child
                        ' row when none exists, so assigning KLASSMRANZ creates the child even
                        ' when the comparison below then writes nothing.
                        With Me.KLASSMRANZBER_Row
                            ' The child row is written only when CommonFunctions.Compare.String
                            ' reports the stored VALUEDB and the new value as different. Assigning
                            ' the current code again leaves both VALUEDB and VALUE as they are.
                            If (Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value)) Then
                                ' VALUEDB is written before VALUE. Both writes go to the one child
                                ' row held by the With block, so the lookup is not repeated
                                ' between them.
                                .VALUEDB = value
                                ' VALUE, read back as KLASSMRANZ_DESC, is overwritten with the raw
                                ' code. Right after a change the description equals the code:
                                ' setting "X" makes both KLASSMRANZ and KLASSMRANZ_DESC return "X"
                                ' until something else writes VALUE.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' KLASSMRANZ_DESC has no setter. Through this row class the description changes
                ''' only when KLASSMRANZ is set, or through the child row's own VALUE property.
                ''' </summary>
                Public ReadOnly Property KLASSMRANZ_DESC As String
                    Get
                        ' Like KLASSMRANZ, this read adds a child row when none matches this row's
                        ' PKEY.
                        Return KLASSMRANZBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' KLASSMRBER_Row returns the KLASSMRBER child, whose row class also carries the ID
                ''' group. Code that needs ID, IDFIC, IDQMODE, IDINFOCONDPARAM or IDDB goes through
                ''' this property or the view, not through KLASSMR.
                ''' </summary>
                Public ReadOnly Property KLASSMRBER_Row As KLASSMRBERTable.KLASSMRBERRow
                    Get
                        ' Same find-or-create as KLASSMRANZBER_Row, on the KLASSMRBER table.
                        ' Reading adds a child row when none has REFPKEY equal to this row's PKEY,
                        ' and only the first match is used.
                        With CType(GetSafeChildTableProperties("KLASSMRBER"), KLASSMRBERTable)
                            ' The index is built on REFPKEYColumn of the KLASSMRBER table, the
                            ' same column the BV_KLASSMRBER_KLASSMRBER relation points at.
                            Dim childRows = .IndexContainer.GetIndex({.REFPKEYColumn})(Me.PKEY)
                            If childRows.Count <> 0 Then
                                ' The first match is cast to KLASSMRBERRow, the class that
                                ' KLASSMRBERTable.NewRow creates.
                                Return CType(childRows(0), KLASSMRBERTable.KLASSMRBERRow)
                            Else
                                ' A newly created KLASSMRBER child starts with all ten ID and
                                ' VALUE columns at Nothing, so KLASSMR and KLASSMR_DESC return
                                ' Nothing at first.
                                Dim newChildRow = CType(.NewRow(), KLASSMRBERTable.KLASSMRBERRow)
                                ' Same key rule as the first accessor: a 32-character "N" GUID,
                                ' with PKEY and REFPKEY both set before AddRow.
                                newChildRow.PKEY = Guid.NewGuid.ToString("N")
                                ' REFPKEY takes this row's current PKEY. That ties the child to
                                ' the detail row in the way the relation built by the table
                                ' constructor expects.
                                newChildRow.REFPKEY = Me.PKEY
                                ' AddRow places the finished row into the KLASSMRBER table, so the
                                ' index lookup above has a row to match on the next read with the
                                ' same PKEY.
                                .AddRow(newChildRow)
                                ' The returned row is the same object just added, so the KLASSMR
                                ' setter writes into the row that is stored in the table.
                                Return newChildRow
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' KLASSMR reads and writes the KLASSMRBER child's VALUEDB, the same child column
                ''' the view maps as KLASSMRBER_VALUEDB.
                ''' </summary>
                Public Property KLASSMR As String
                    Get
                        ' Each read runs the full find-or-create in KLASSMRBER_Row, including the
                        ' index lookup.
                        Return KLASSMRBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The With header fetches the child once. The comparison and both
                        ' assignments inside then work on that one row.
                        With Me.KLASSMRBER_Row
                            ' Written only when Compare.String reports a difference. VALUE is
                            ' overwritten with the code as well, so KLASSMR_DESC returns the code
                            ' until VALUE is set elsewhere. The ID group of KLASSMRBER is never
                            ' touched by KLASSMR.
                            If (Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value)) Then
                                ' VALUEDB is written first, then VALUE, both on the single child
                                ' row fetched for the With block.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' KLASSMR_DESC reads VALUE. The view row shows the same child column under the
                ''' display name KLASSMRBER_DESC.
                ''' </summary>
                Public ReadOnly Property KLASSMR_DESC As String
                    Get
                        ' Like KLASSMR, this read goes through KLASSMRBER_Row and its lookup each
                        ' time it is called.
                        Return KLASSMRBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' KLASSMRANZMANBER_Row keeps the same order of steps as the other three accessors:
                ''' table by name, CType, index on REFPKEY, then either the first match or a new
                ''' row.
                ''' </summary>
                Public ReadOnly Property KLASSMRANZMANBER_Row As KLASSMRANZMANBERTable.KLASSMRANZMANBERRow
                    Get
                        ' Same find-or-create as KLASSMRANZBER_Row, on the KLASSMRANZMANBER table.
                        ' A read adds a child row when none matches.
                        With CType(GetSafeChildTableProperties("KLASSMRANZMANBER"), KLASSMRANZMANBERTable)
                            ' The lookup key is Me.PKEY as read at this moment, so the result
                            ' follows any change made to PKEY before the call.
                            Dim childRows = .IndexContainer.GetIndex({.REFPKEYColumn})(Me.PKEY)
                            If childRows.Count <> 0 Then
                                ' The first match is cast to KLASSMRANZMANBERRow, the class that
                                ' KLASSMRANZMANBERTable.NewRow produces.
                                Return CType(childRows(0), KLASSMRANZMANBERTable.KLASSMRANZMANBERRow)
                            Else
                                ' The new row comes from the child table's NewRow, so it is of the
                                ' KLASSMRANZMANBER row class before the cast.
                                Dim newChildRow = CType(.NewRow(), KLASSMRANZMANBERTable.KLASSMRANZMANBERRow)
                                ' Same key rule as the first accessor: a 32-character "N" GUID,
                                ' with both keys set before AddRow.
                                newChildRow.PKEY = Guid.NewGuid.ToString("N")
                                ' The child is stamped with the current PKEY, the value that the
                                ' lookup above used and that will find it again.
                                newChildRow.REFPKEY = Me.PKEY
                                ' After AddRow the row sits in the KLASSMRANZMANBER table, where
                                ' later lookups with the same PKEY can match it.
                                .AddRow(newChildRow)
                                ' The caller receives the stored row itself, so writes through
                                ' KLASSMRANZMAN land in the table.
                                Return newChildRow
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' KLASSMRANZMAN is the stored code of the KLASSMRANZMANBER list, held in its
                ''' child's VALUEDB.
                ''' </summary>
                Public Property KLASSMRANZMAN As String
                    Get
                        ' A read goes through KLASSMRANZMANBER_Row, so it involves the child
                        ' table's REFPKEY index lookup.
                        Return KLASSMRANZMANBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Fetching the child in the With header means one lookup per assignment,
                        ' although VALUEDB is then read and possibly written inside the block.
                        With Me.KLASSMRANZMANBER_Row
                            ' Written only when the values differ. VALUE receives the code too, so
                            ' KLASSMRANZMAN_DESC equals KLASSMRANZMAN right after a change.
                            If (Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value)) Then
                                ' VALUEDB receives the new code first, on the row held by the With
                                ' block.
                                .VALUEDB = value
                                ' VALUE then receives the same string, so the code and the
                                ' description match until VALUE is written again.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' This property is read-only. The same description column is writable on the view
                ''' row as KLASSMRANZMANBER_VALUE.
                ''' </summary>
                Public ReadOnly Property KLASSMRANZMAN_DESC As String
                    Get
                        Return KLASSMRANZMANBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Last of the four find-or-create accessors, this one serving the KLASSMRNATBER
                ''' table.
                ''' </summary>
                Public ReadOnly Property KLASSMRNATBER_Row As KLASSMRNATBERTable.KLASSMRNATBERRow
                    Get
                        ' Same find-or-create as KLASSMRANZBER_Row, on the KLASSMRNATBER table. A
                        ' read adds a child row when none matches.
                        With CType(GetSafeChildTableProperties("KLASSMRNATBER"), KLASSMRNATBERTable)
                            ' The index is on REFPKEYColumn of KLASSMRNATBER, the column the
                            ' BV_KLASSMRBER_KLASSMRNATBER relation targets.
                            Dim childRows = .IndexContainer.GetIndex({.REFPKEYColumn})(Me.PKEY)
                            If childRows.Count <> 0 Then
                                ' The first match is cast to KLASSMRNATBERRow, the class that
                                ' KLASSMRNATBERTable.NewRow creates.
                                Return CType(childRows(0), KLASSMRNATBERTable.KLASSMRNATBERRow)
                            Else
                                ' A new KLASSMRNATBER child starts with all VALUE columns at
                                ' Nothing, so KLASSMRNAT reads Nothing right after it is created.
                                Dim newChildRow = CType(.NewRow(), KLASSMRNATBERTable.KLASSMRNATBERRow)
                                ' Same key rule as the first accessor: a 32-character "N" GUID,
                                ' with both keys set before AddRow.
                                newChildRow.PKEY = Guid.NewGuid.ToString("N")
                                ' REFPKEY is set from this row's current PKEY, the same value the
                                ' lookup above searched for.
                                newChildRow.REFPKEY = Me.PKEY
                                ' AddRow puts the new child into the KLASSMRNATBER table alongside
                                ' any rows created elsewhere.
                                .AddRow(newChildRow)
                                Return newChildRow
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' KLASSMRNAT pairs with KLASSMRNAT_DESC in the same code-and-description scheme as
                ''' the other three lists.
                ''' </summary>
                Public Property KLASSMRNAT As String
                    Get
                        ' Reading the code runs the KLASSMRNATBER_Row lookup each time it is
                        ' called.
                        Return KLASSMRNATBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' One child fetch serves the comparison and both writes inside the block.
                        With Me.KLASSMRNATBER_Row
                            ' Written only when the values differ. VALUE receives the code too, so
                            ' KLASSMRNAT_DESC equals KLASSMRNAT right after a change.
                            If (Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value)) Then
                                ' VALUEDB is written first.
                                .VALUEDB = value
                                ' VALUE is written second with the same string, keeping
                                ' KLASSMRNAT_DESC equal to the code after the change.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property KLASSMRNAT_DESC As String
                    Get
                        ' Like the other description readers, this read runs the full
                        ' find-or-create of KLASSMRNATBER_Row.
                        Return KLASSMRNATBER_Row.VALUE
                    End Get
                End Property

            End Class


#End Region

        End Class

        ''' <summary>
        ''' One code-list entry per BV_KLASSMRBER row: REFPKEY holds the parent's PKEY, VALUEDB the
        ''' stored code, and VALUE the text shown as its description. The FIC, QMODE and
        ''' INFOCONDPARAM columns travel with the value and are mapped into the view unchanged.
        ''' </summary>
        Public Class KLASSMRANZBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Definitions"
            '' =================================================================================================== ''

            Public ReadOnly PKEYColumn                   As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning BV_KLASSMRBER row. It is the column the detail
            ''' row's accessor indexes, and the target of the BV_KLASSMRBER_KLASSMRANZBER relation.
            ''' </summary>
            Public ReadOnly REFPKEYColumn                As ModelColumn(Of String)
            ''' <summary>
            ''' IDX defaults to 0. The detail row's accessor does not assign it when it creates a
            ''' child, so rows made there keep 0.
            ''' </summary>
            Public ReadOnly IDXColumn                    As ModelColumn(Of Integer)
            ''' <summary>
            ''' VALUE holds the description text. The KLASSMRANZ setter overwrites it with the code,
            ''' and the view maps it as KLASSMRANZBER_VALUE.
            ''' </summary>
            Public ReadOnly VALUEColumn                  As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEFIC has no counterpart on the detail row. It is reached through
            ''' KLASSMRANZBERRow or through the view column KLASSMRANZBER_VALUEFIC.
            ''' </summary>
            Public ReadOnly VALUEFICColumn               As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEQMODE is carried the same way, through the child row class or the view column
            ''' KLASSMRANZBER_VALUEQMODE.
            ''' </summary>
            Public ReadOnly VALUEQMODEColumn             As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEINFOCONDPARAM likewise has no detail-row property and appears in the view as
            ''' KLASSMRANZBER_VALUEINFOCONDPARAM.
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn     As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEDB is the stored code. The KLASSMRANZ setter compares it with the incoming
            ''' value through CommonFunctions.Compare.String before writing.
            ''' </summary>
            Public ReadOnly VALUEDBColumn                As ModelColumn(Of String)

#End Region

#Region "Construction"
            '' =================================================================================================== ''

            Protected Sub New()
                ' This constructor is the one Clone uses. It gives the table the name
                ' KLASSMRANZBER but no parent.
                MyBase.New("KLASSMRANZBER")

                ' The order of these assignments has no effect on Columns. The order in which the
                ' columns appear there comes from AddColumns.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns has to follow the eight assignments, since it passes these field
                ' values to Columns.Add.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Only this constructor attaches the table to a parent. Its parameter type ties the
            ''' table to BV_KLASSMRBERTable.
            ''' </summary>
            Public Sub New(parentTable As BV_KLASSMRBERTable)
                ' The name passed here is the one that the detail table's Me(name, column) lookup,
                ' GetSafeChildTableProperties and the view's _tables lookup search for.
                MyBase.New("KLASSMRANZBER", parentTable)

                ' This column set has to stay identical to the parameterless constructor's, so
                ' that Clone yields a table of the same shape.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' Columns are registered before InitClass, in the same order as in the
                ' parameterless constructor.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The return type is the base ModelTable. The clone has the eight columns but is not
            ''' attached under any BV_KLASSMRBER table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone comes from the parameterless constructor, so it has no parent table.
                ' Only Expressions and ExtendedProperties are copied into it.
                Dim result = New KLASSMRANZBERTable
                ' Expressions go into the clone first, then ExtendedProperties. The two copies do
                ' not depend on each other.
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' The order in Columns is PKEY, REFPKEY, IDX, then the VALUE group with VALUEDB last.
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

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The RowIdentifier put in here stays as PKEY for rows created elsewhere. Rows
                ' made by the accessors on BV_KLASSMRBERRow get a GUID in PKEY instead.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Rows from here start with the RowIdentifier in PKEY. The detail row's
            ''' KLASSMRANZBER_Row accessor then replaces it with a GUID before calling AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New KLASSMRANZBERRow(Me))
            End Function

            ''' <summary>
            ''' RowType names KLASSMRANZBERRow, the class NewRow creates, so the two have to change
            ''' together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(KLASSMRANZBERRow)
                End Get
            End Property

            ''' <summary>
            ''' CODELIST_BEREICH sets this table apart from the DETAIL kind reported by its parent
            ''' table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.CODELIST_BEREICH
                End Get
            End Property

#End Region

#Region "Row Definition"
            '' =================================================================================================== ''

            Public Class KLASSMRANZBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table given here is of the type the properties below cast _container to when
                ''' fetching their columns.
                ''' </summary>
                Public Sub New(table As KLASSMRANZBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY holds either the RowIdentifier from InitRow or a 32-character GUID written
                ''' by the detail row's accessor.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRANZBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRANZBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The detail row's accessor finds this row only through REFPKEY. Changing it here
                ''' moves the row under whichever detail row has the new value as its PKEY.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRANZBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRANZBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is an Integer column with default 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, KLASSMRANZBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, KLASSMRANZBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is the description. After a KLASSMRANZ change on the detail row, it holds
                ''' the same string as VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRANZBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRANZBERTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEFIC is written only through this property or the view column, never by the
                ''' detail row's setters.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRANZBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRANZBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEQMODE is untouched by the detail row's KLASSMRANZ setter.
                ''' </summary>
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRANZBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRANZBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEINFOCONDPARAM is also left alone by the detail row's setters.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRANZBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRANZBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the stored code that KLASSMRANZ on the detail row reads and compares.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRANZBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRANZBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


#End Region

        End Class

        ''' <summary>
        ''' Unlike the other three lists, this table also carries an ID group: ID, IDFIC, IDQMODE,
        ''' IDINFOCONDPARAM and IDDB. KLASSMR on the detail row reads and writes only VALUEDB and
        ''' VALUE, so the ID group is reached only through this row class or the view columns.
        ''' </summary>
        Public Class KLASSMRBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Definitions"
            '' =================================================================================================== ''

            Public ReadOnly PKEYColumn                   As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning detail row and is indexed by the detail row's
            ''' KLASSMRBER_Row accessor.
            ''' </summary>
            Public ReadOnly REFPKEYColumn                As ModelColumn(Of String)
            Public ReadOnly IDXColumn                    As ModelColumn(Of Integer)
            ''' <summary>
            ''' ID opens the ID group. Its four companions below mirror the FIC, QMODE,
            ''' INFOCONDPARAM and DB suffixes of the VALUE group.
            ''' </summary>
            Public ReadOnly IDColumn                     As ModelColumn(Of String)
            ''' <summary>
            ''' IDFIC is reached only through this table's row class or the view column
            ''' KLASSMRBER_IDFIC.
            ''' </summary>
            Public ReadOnly IDFICColumn                  As ModelColumn(Of String)
            ''' <summary>
            ''' IDQMODE is likewise exposed only on KLASSMRBERRow and in the view.
            ''' </summary>
            Public ReadOnly IDQMODEColumn                As ModelColumn(Of String)
            ''' <summary>
            ''' IDINFOCONDPARAM follows the same pattern as IDQMODE.
            ''' </summary>
            Public ReadOnly IDINFOCONDPARAMColumn        As ModelColumn(Of String)
            ''' <summary>
            ''' IDDB is the ID group's counterpart to VALUEDB. Nothing on the detail row reads or
            ''' writes it.
            ''' </summary>
            Public ReadOnly IDDBColumn                   As ModelColumn(Of String)
            ''' <summary>
            ''' VALUE is the description that KLASSMR_DESC reads.
            ''' </summary>
            Public ReadOnly VALUEColumn                  As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEFIC is carried with the value and mapped into the view unchanged.
            ''' </summary>
            Public ReadOnly VALUEFICColumn               As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEQMODE is carried with the value and mapped into the view unchanged.
            ''' </summary>
            Public ReadOnly VALUEQMODEColumn             As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEINFOCONDPARAM is carried with the value and mapped into the view unchanged.
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn     As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEDB holds the code that KLASSMR compares and writes.
            ''' </summary>
            Public ReadOnly VALUEDBColumn                As ModelColumn(Of String)

#End Region

#Region "Construction"
            '' =================================================================================================== ''

            Protected Sub New()
                ' The constructor Clone uses. It names the table KLASSMRBER without a parent.
                MyBase.New("KLASSMRBER")

                ' Thirteen columns are built here. The parent-taking constructor has to build
                ' exactly the same set.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns registers all thirteen fields, so every assignment above has to come
                ' before it.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Only this constructor attaches the table to a BV_KLASSMRBERTable, which is what
            ''' CreateChildTables calls.
            ''' </summary>
            Public Sub New(parentTable As BV_KLASSMRBERTable)
                ' "KLASSMRBER" has to match the name used by the relation lookup, by
                ' GetSafeChildTableProperties("KLASSMRBER") and by _tables("KLASSMRBER").
                MyBase.New("KLASSMRBER", parentTable)

                ' This is the same thirteen-column set as the parameterless constructor, so a
                ' clone matches the original in shape.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' Columns are registered before InitClass, in the order AddColumns fixes.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns ModelTable. The clone has all thirteen columns but no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone comes from the parameterless constructor, so it has no parent table.
                ' Only Expressions and ExtendedProperties are copied into it.
                Dim result = New KLASSMRBERTable
                ' Expressions are copied first, then ExtendedProperties, into the clone built just
                ' above.
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' The order in Columns is PKEY, REFPKEY, IDX, then the five ID columns, then the five
            ''' VALUE columns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' As in the other child tables, the RowIdentifier goes into PKEY. The detail row's
            ''' KLASSMRBER_Row accessor replaces it with a GUID before the row is added.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' A new KLASSMRBERRow bound to this table is passed through InitRow before it is
                ' returned.
                Return InitRow(New KLASSMRBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' RowType and NewRow both name KLASSMRBERRow and have to agree.
                    Return GetType(KLASSMRBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' This table reports the same list kind as the other three children.
                    Return PatConstants.enumTableKind.CODELIST_BEREICH
                End Get
            End Property

#End Region

#Region "Row Definition"
            '' =================================================================================================== ''

            Public Class KLASSMRBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The properties below cast _container to KLASSMRBERTable, the type this
                ''' constructor takes.
                ''' </summary>
                Public Sub New(table As KLASSMRBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY holds the RowIdentifier or the GUID written by the detail row's accessor.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY decides which detail row's KLASSMRBER_Row finds this row.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, KLASSMRBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, KLASSMRBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ID is independent of VALUEDB. Setting KLASSMR on the detail row leaves it
                ''' unchanged.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDDB is read and written only here and through the view column KLASSMRBER_IDDB.
                ''' </summary>
                Public Property IDDB As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is the description. The detail row's KLASSMR setter copies the code into
                ''' it.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the code that the KLASSMR setter compares and writes.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


#End Region

        End Class

        ''' <summary>
        ''' Same layout and rules as KLASSMRANZBERTable: REFPKEY points at the detail row's PKEY,
        ''' VALUEDB holds the code and VALUE the description.
        ''' </summary>
        Public Class KLASSMRANZMANBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Definitions"
            '' =================================================================================================== ''

            Public ReadOnly PKEYColumn                   As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY is the column the detail row's KLASSMRANZMANBER_Row accessor indexes.
            ''' </summary>
            Public ReadOnly REFPKEYColumn                As ModelColumn(Of String)
            ''' <summary>
            ''' IDX defaults to 0. The detail row's accessor leaves it unset on rows it creates.
            ''' </summary>
            Public ReadOnly IDXColumn                    As ModelColumn(Of Integer)
            ''' <summary>
            ''' VALUE is the description read by KLASSMRANZMAN_DESC.
            ''' </summary>
            Public ReadOnly VALUEColumn                  As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn               As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn             As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn     As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEDB is the code compared and written by the KLASSMRANZMAN setter.
            ''' </summary>
            Public ReadOnly VALUEDBColumn                As ModelColumn(Of String)

#End Region

#Region "Construction"
            '' =================================================================================================== ''

            Protected Sub New()
                ' The constructor Clone uses. The table gets the name KLASSMRANZMANBER and no
                ' parent.
                MyBase.New("KLASSMRANZMANBER")

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns follows the eight assignments it depends on.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This constructor ties the table to a BV_KLASSMRBERTable parent.
            ''' </summary>
            Public Sub New(parentTable As BV_KLASSMRBERTable)
                ' The name has to match the one used in the relation and in the detail row's and
                ' the view's lookups.
                MyBase.New("KLASSMRANZMANBER", parentTable)

                ' This is the same column set as the parameterless constructor, so clones keep the
                ' shape.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns ModelTable. The clone has no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone comes from the parameterless constructor, so it has no parent table.
                ' Only Expressions and ExtendedProperties are copied into it.
                Dim result = New KLASSMRANZMANBERTable
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' The order in Columns is PKEY, REFPKEY, IDX, then the VALUE group ending with
            ''' VALUEDB.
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
            ''' The RowIdentifier goes into PKEY. The detail row's accessor then replaces it with a
            ''' GUID for the rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The new row is bound to this table before InitRow fills its key.
                Return InitRow(New KLASSMRANZMANBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' RowType matches the class NewRow creates.
                    Return GetType(KLASSMRANZMANBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' This table reports the list kind, like its three siblings.
                    Return PatConstants.enumTableKind.CODELIST_BEREICH
                End Get
            End Property

#End Region

#Region "Row Definition"
            '' =================================================================================================== ''

            Public Class KLASSMRANZMANBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The properties below cast _container to KLASSMRANZMANBERTable, the type this
                ''' constructor takes.
                ''' </summary>
                Public Sub New(table As KLASSMRANZMANBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY holds the RowIdentifier or the GUID written by the detail row's accessor.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRANZMANBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRANZMANBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY decides which detail row's KLASSMRANZMANBER_Row finds this row.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRANZMANBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRANZMANBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, KLASSMRANZMANBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, KLASSMRANZMANBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is overwritten with the code whenever KLASSMRANZMAN changes on the detail
                ''' row.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRANZMANBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRANZMANBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRANZMANBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRANZMANBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRANZMANBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRANZMANBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRANZMANBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRANZMANBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the code that the KLASSMRANZMAN setter compares and writes.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRANZMANBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRANZMANBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


#End Region

        End Class

        ''' <summary>
        ''' Same layout and rules as KLASSMRANZBERTable: REFPKEY points at the detail row's PKEY,
        ''' VALUEDB holds the code and VALUE the description.
        ''' </summary>
        Public Class KLASSMRNATBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Definitions"
            '' =================================================================================================== ''

            Public ReadOnly PKEYColumn                   As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY is the column the detail row's KLASSMRNATBER_Row accessor indexes.
            ''' </summary>
            Public ReadOnly REFPKEYColumn                As ModelColumn(Of String)
            ''' <summary>
            ''' IDX defaults to 0 and is not set by the detail row's accessor.
            ''' </summary>
            Public ReadOnly IDXColumn                    As ModelColumn(Of Integer)
            ''' <summary>
            ''' VALUE is the description read by KLASSMRNAT_DESC.
            ''' </summary>
            Public ReadOnly VALUEColumn                  As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn               As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn             As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn     As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEDB is the code compared and written by the KLASSMRNAT setter.
            ''' </summary>
            Public ReadOnly VALUEDBColumn                As ModelColumn(Of String)

#End Region

#Region "Construction"
            '' =================================================================================================== ''

            Protected Sub New()
                ' The constructor Clone uses. The table gets the name KLASSMRNATBER and no parent.
                MyBase.New("KLASSMRNATBER")

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This constructor ties the table to a BV_KLASSMRBERTable parent.
            ''' </summary>
            Public Sub New(parentTable As BV_KLASSMRBERTable)
                ' The name has to match the one used in the relation and in the detail row's and
                ' the view's lookups.
                MyBase.New("KLASSMRNATBER", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns ModelTable. The clone has the eight columns but no parent.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone comes from the parameterless constructor, so it has no parent table.
                ' Only Expressions and ExtendedProperties are copied into it.
                Dim result = New KLASSMRNATBERTable
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' Same column order as KLASSMRANZBERTable and KLASSMRANZMANBERTable.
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
            ''' The RowIdentifier goes into PKEY. The detail row's accessor then replaces it with a
            ''' GUID for the rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The new row is bound to this table before InitRow fills its key.
                Return InitRow(New KLASSMRNATBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' RowType matches the class NewRow creates.
                    Return GetType(KLASSMRNATBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.CODELIST_BEREICH
                End Get
            End Property

#End Region

#Region "Row Definition"
            '' =================================================================================================== ''

            Public Class KLASSMRNATBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The properties below cast _container to KLASSMRNATBERTable, the type this
                ''' constructor takes.
                ''' </summary>
                Public Sub New(table As KLASSMRNATBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRNATBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRNATBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY decides which detail row's KLASSMRNATBER_Row finds this row.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRNATBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRNATBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, KLASSMRNATBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, KLASSMRNATBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is overwritten with the code whenever KLASSMRNAT changes on the detail
                ''' row.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRNATBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRNATBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRNATBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRNATBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRNATBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRNATBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRNATBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRNATBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the code that the KLASSMRNAT setter compares and writes.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRNATBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KLASSMRNATBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


#End Region

        End Class

#End Region

#Region "Column Definitions"
        '' =================================================================================================== ''

        Protected _KLASSMRANZBER_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' These protected fields hold the view's mapped columns. They stay Nothing until
        ''' CreateColumns has run, and each public ...Column property simply returns one of them.
        ''' </summary>
        Protected _KLASSMRANZBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _KLASSMRANZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _KLASSMRANZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _KLASSMRANZBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The KLASSMRBER fields start here with the ID group. No other list has ID fields.
        ''' </summary>
        Protected _KLASSMRBER_IDColumn As ModelColumn(Of String, String)
        Protected _KLASSMRBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _KLASSMRBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _KLASSMRBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _KLASSMRBER_IDDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The KLASSMRBER VALUE group follows its ID group, in the same order as the columns of the
        ''' child table.
        ''' </summary>
        Protected _KLASSMRBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _KLASSMRBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _KLASSMRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _KLASSMRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _KLASSMRBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' KLASSMRANZMANBER contributes the same five VALUE-group fields as KLASSMRANZBER.
        ''' </summary>
        Protected _KLASSMRANZMANBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _KLASSMRANZMANBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _KLASSMRANZMANBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _KLASSMRANZMANBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' KLASSMRNATBER's five fields close the list, matching the last child built by
        ''' CreateChildTables.
        ''' </summary>
        Protected _KLASSMRNATBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _KLASSMRNATBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _KLASSMRNATBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _KLASSMRNATBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _KLASSMRNATBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region "Construction"
        '' =================================================================================================== ''

        Public Sub New(mt As BV_KLASSMRBERTable)
            ' Every constructor passes the same view name, "P5AKTE_BV_KLASSMRBER", whichever
            ' parent it receives.
            MyBase.New("P5AKTE_BV_KLASSMRBER", mt)
        End Sub

        ''' <summary>
        ''' CreateView uses this overload when the parent is a P5AKTE row view. The relation
        ''' argument comes straight from CreateView's parentRelation.
        ''' </summary>
        Public Sub New(parentRow As P5AKTERowView, relation As ModelRelation)
            MyBase.New("P5AKTE_BV_KLASSMRBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' This overload serves a plain P5AKTERow parent, with the relation passed through.
        ''' </summary>
        Public Sub New(parentRow As P5AKTETable.P5AKTERow, relation As ModelRelation)
            MyBase.New("P5AKTE_BV_KLASSMRBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A BV_KLASSMRBER row view can also be the parent. CreateView reaches this overload for
        ''' that case.
        ''' </summary>
        Public Sub New(parentRow As BV_KLASSMRBERRowView, relation As ModelRelation)
            MyBase.New("P5AKTE_BV_KLASSMRBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' The plain BV_KLASSMRBERRow parent case, the last of the four CreateView branches.
        ''' </summary>
        Public Sub New(parentRow As BV_KLASSMRBERTable.BV_KLASSMRBERRow, relation As ModelRelation)
            MyBase.New("P5AKTE_BV_KLASSMRBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' CreateColumns fills the protected column fields from top to bottom and registers each
        ''' one. The public ...Column properties and every row-view property depend on these fields
        ''' being set.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The child tables are fetched from _tables by the same four names the detail table
            ' uses for them. Each CType throws InvalidCastException if a table of another type is
            ' registered under that name.
            Dim childtableA = CType(_tables("KLASSMRANZBER"), KLASSMRANZBERTable)
            ' The KLASSMRBER table is needed both for its ID group and for its VALUE group.
            Dim childtableB = CType(_tables("KLASSMRBER"), KLASSMRBERTable)
            ' KLASSMRANZMANBER supplies five VALUE-group columns.
            Dim childtableC = CType(_tables("KLASSMRANZMANBER"), KLASSMRANZMANBERTable)
            ' KLASSMRNATBER supplies the last five VALUE-group columns.
            Dim childtableD = CType(_tables("KLASSMRNATBER"), KLASSMRNATBERTable)

            ' Each view column is named "<child table>_<child column>" and is bound to the child
            ' table's own column object. Only the VALUE group, and for KLASSMRBER also the ID
            ' group, are mapped here. PKEY, REFPKEY and IDX of the children get no view column.
            _KLASSMRANZBER_VALUEColumn = New ModelColumn(Of String, String)("KLASSMRANZBER_VALUE", childtableA.VALUEColumn, Nothing, Nothing)
            ' Each field is registered with Columns.Add right after it is built, so the order in
            ' Columns follows this method from top to bottom.
            Columns.Add(_KLASSMRANZBER_VALUEColumn)

            ' VALUEFIC of the first list is mapped as KLASSMRANZBER_VALUEFIC.
            _KLASSMRANZBER_VALUEFICColumn = New ModelColumn(Of String, String)("KLASSMRANZBER_VALUEFIC", childtableA.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRANZBER_VALUEFICColumn)

            _KLASSMRANZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KLASSMRANZBER_VALUEQMODE", childtableA.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRANZBER_VALUEQMODEColumn)

            _KLASSMRANZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KLASSMRANZBER_VALUEINFOCONDPARAM", childtableA.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRANZBER_VALUEINFOCONDPARAMColumn)

            ' VALUEDB of the first list is the column the row view shows under the display name
            ' KLASSMRANZBER.
            _KLASSMRANZBER_VALUEDBColumn = New ModelColumn(Of String, String)("KLASSMRANZBER_VALUEDB", childtableA.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRANZBER_VALUEDBColumn)

            ' KLASSMRBER is the only list with an ID group, so it alone contributes ten view
            ' columns; each other list contributes five. That gives 25 mapped columns in all.
            _KLASSMRBER_IDColumn = New ModelColumn(Of String, String)("KLASSMRBER_ID", childtableB.IDColumn, Nothing, Nothing)
            ' The ID column gets the view name KLASSMRBER_ID. Nothing on the detail table row
            ' exposes it.
            Columns.Add(_KLASSMRBER_IDColumn)

            _KLASSMRBER_IDFICColumn = New ModelColumn(Of String, String)("KLASSMRBER_IDFIC", childtableB.IDFICColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRBER_IDFICColumn)

            _KLASSMRBER_IDQMODEColumn = New ModelColumn(Of String, String)("KLASSMRBER_IDQMODE", childtableB.IDQMODEColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRBER_IDQMODEColumn)

            _KLASSMRBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KLASSMRBER_IDINFOCONDPARAM", childtableB.IDINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRBER_IDINFOCONDPARAMColumn)

            _KLASSMRBER_IDDBColumn = New ModelColumn(Of String, String)("KLASSMRBER_IDDB", childtableB.IDDBColumn, Nothing, Nothing)
            ' IDDB is mapped as KLASSMRBER_IDDB, the last of the ID group.
            Columns.Add(_KLASSMRBER_IDDBColumn)

            ' VALUE of KLASSMRBER is mapped as KLASSMRBER_VALUE and shown in the row view as
            ' KLASSMRBER_DESC.
            _KLASSMRBER_VALUEColumn = New ModelColumn(Of String, String)("KLASSMRBER_VALUE", childtableB.VALUEColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRBER_VALUEColumn)

            _KLASSMRBER_VALUEFICColumn = New ModelColumn(Of String, String)("KLASSMRBER_VALUEFIC", childtableB.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRBER_VALUEFICColumn)

            _KLASSMRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KLASSMRBER_VALUEQMODE", childtableB.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRBER_VALUEQMODEColumn)

            _KLASSMRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KLASSMRBER_VALUEINFOCONDPARAM", childtableB.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRBER_VALUEINFOCONDPARAMColumn)

            ' KLASSMRBER_VALUEDB is bound to the same child column that KLASSMR reads on the table
            ' row.
            _KLASSMRBER_VALUEDBColumn = New ModelColumn(Of String, String)("KLASSMRBER_VALUEDB", childtableB.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRBER_VALUEDBColumn)

            ' The KLASSMRANZMANBER group repeats the KLASSMRANZBER pattern with childtableC.
            _KLASSMRANZMANBER_VALUEColumn = New ModelColumn(Of String, String)("KLASSMRANZMANBER_VALUE", childtableC.VALUEColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRANZMANBER_VALUEColumn)

            _KLASSMRANZMANBER_VALUEFICColumn = New ModelColumn(Of String, String)("KLASSMRANZMANBER_VALUEFIC", childtableC.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRANZMANBER_VALUEFICColumn)

            _KLASSMRANZMANBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KLASSMRANZMANBER_VALUEQMODE", childtableC.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRANZMANBER_VALUEQMODEColumn)

            _KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KLASSMRANZMANBER_VALUEINFOCONDPARAM", childtableC.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn)

            ' KLASSMRANZMANBER_VALUEDB is bound to the column KLASSMRANZMAN reads on the table
            ' row.
            _KLASSMRANZMANBER_VALUEDBColumn = New ModelColumn(Of String, String)("KLASSMRANZMANBER_VALUEDB", childtableC.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRANZMANBER_VALUEDBColumn)

            ' The KLASSMRNATBER group, built from childtableD, comes last.
            _KLASSMRNATBER_VALUEColumn = New ModelColumn(Of String, String)("KLASSMRNATBER_VALUE", childtableD.VALUEColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRNATBER_VALUEColumn)

            _KLASSMRNATBER_VALUEFICColumn = New ModelColumn(Of String, String)("KLASSMRNATBER_VALUEFIC", childtableD.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRNATBER_VALUEFICColumn)

            _KLASSMRNATBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KLASSMRNATBER_VALUEQMODE", childtableD.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRNATBER_VALUEQMODEColumn)

            _KLASSMRNATBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KLASSMRNATBER_VALUEINFOCONDPARAM", childtableD.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRNATBER_VALUEINFOCONDPARAMColumn)

            ' KLASSMRNATBER_VALUEDB is the final column added, bound to the column KLASSMRNAT
            ' reads on the table row.
            _KLASSMRNATBER_VALUEDBColumn = New ModelColumn(Of String, String)("KLASSMRNATBER_VALUEDB", childtableD.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_KLASSMRNATBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Each of these read-only properties returns a protected field filled by CreateColumns.
        ''' The row-view properties reach their columns through these.
        ''' </summary>
        Public ReadOnly Property KLASSMRANZBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRANZBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRANZBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRANZBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRANZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRANZBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRANZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRANZBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRANZBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRANZBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The ID-group properties exist only for KLASSMRBER, matching its child table.
        ''' </summary>
        Public ReadOnly Property KLASSMRBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRBER_IDDBColumn
            End Get
        End Property

        ''' <summary>
        ''' This returns the view column bound to KLASSMRBER's VALUE, the description column.
        ''' </summary>
        Public ReadOnly Property KLASSMRBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' This returns the view column bound to KLASSMRBER's VALUEDB, the code column.
        ''' </summary>
        Public ReadOnly Property KLASSMRBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The KLASSMRANZMANBER properties mirror those of KLASSMRANZBER.
        ''' </summary>
        Public ReadOnly Property KLASSMRANZMANBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRANZMANBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRANZMANBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRANZMANBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRANZMANBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRANZMANBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRANZMANBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRANZMANBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The KLASSMRNATBER properties mirror those of KLASSMRANZBER.
        ''' </summary>
        Public ReadOnly Property KLASSMRNATBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRNATBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRNATBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRNATBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRNATBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRNATBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRNATBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRNATBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property KLASSMRNATBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRNATBER_VALUEDBColumn
            End Get
        End Property


#End Region

#Region "Row Definition"
        '' =================================================================================================== ''

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' innerRow must be a BV_KLASSMRBERRow. CType throws InvalidCastException for any other
            ' non-null row type.
            Return New BV_KLASSMRBERRowView(Me, CType(innerRow, BV_KLASSMRBERTable.BV_KLASSMRBERRow))
        End Function

        ''' <summary>
        ''' RowType names BV_KLASSMRBERRowView, the wrapper that NewRow(innerRow) returns, not the
        ''' table's row class.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_KLASSMRBERRowView)
            End Get
        End Property

        Partial Public Class BV_KLASSMRBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' The display names show VALUE as "&lt;child&gt;_DESC" and VALUEDB as the bare child
            ''' name. This matches the code and description pair KLASSMRANZ and KLASSMRANZ_DESC on
            ''' the table row.
            ''' </summary>
            <DisplayName("KLASSMRANZBER_DESC")> Public Property KLASSMRANZBER_VALUE As String
                Get
                    ' The getter casts _container to BV_KLASSMRBERView to reach the mapped column.
                    ' A row view created by this view's NewRow has that container.
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEColumn)
                End Get
                Set(value As String)
                    ' Writes only the VALUE column. Nothing in this class keeps VALUE and VALUEDB
                    ' in step.
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The FIC column keeps its own name as its display name, as do the QMODE and
            ''' INFOCONDPARAM columns below.
            ''' </summary>
            <DisplayName("KLASSMRANZBER_VALUEFIC")> Public Property KLASSMRANZBER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("KLASSMRANZBER_VALUEQMODE")> Public Property KLASSMRANZBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("KLASSMRANZBER_VALUEINFOCONDPARAM")> Public Property KLASSMRANZBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("KLASSMRANZBER")> Public Property KLASSMRANZBER_VALUEDB As String
                Get
                    ' VALUEDB is shown under the bare child name KLASSMRANZBER, which is the code
                    ' half of the pair.
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' This setter writes VALUEDB alone. Unlike KLASSMRANZ on BV_KLASSMRBERRow,
                    ' which writes the code into both VALUEDB and VALUE, nothing here updates the
                    ' description column.
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The ID properties are exposed only here and on KLASSMRBERRow. The detail table row
            ''' has no property for them.
            ''' </summary>
            <DisplayName("KLASSMRBER_ID")> Public Property KLASSMRBER_ID As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDColumn, value)
                End Set
            End Property

            <DisplayName("KLASSMRBER_IDFIC")> Public Property KLASSMRBER_IDFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDFICColumn, value)
                End Set
            End Property

            <DisplayName("KLASSMRBER_IDQMODE")> Public Property KLASSMRBER_IDQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDQMODEColumn, value)
                End Set
            End Property

            <DisplayName("KLASSMRBER_IDINFOCONDPARAM")> Public Property KLASSMRBER_IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDDB is read and written through the KLASSMRBER_IDDBColumn mapping, with no link to
            ''' VALUEDB.
            ''' </summary>
            <DisplayName("KLASSMRBER_IDDB")> Public Property KLASSMRBER_IDDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE of KLASSMRBER is shown as "KLASSMRBER_DESC", the same scheme as the other
            ''' three lists.
            ''' </summary>
            <DisplayName("KLASSMRBER_DESC")> Public Property KLASSMRBER_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEColumn)
                End Get
                Set(value As String)
                    ' This writes the description column of KLASSMRBER. KLASSMRBER_VALUEDB is left
                    ' unchanged.
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("KLASSMRBER_VALUEFIC")> Public Property KLASSMRBER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("KLASSMRBER_VALUEQMODE")> Public Property KLASSMRBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("KLASSMRBER_VALUEINFOCONDPARAM")> Public Property KLASSMRBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Writes VALUEDB only, as with the other VALUEDB setters in this class.
            ''' </summary>
            <DisplayName("KLASSMRBER")> Public Property KLASSMRBER_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The KLASSMRANZMANBER group follows the same display scheme: VALUE is shown as _DESC.
            ''' </summary>
            <DisplayName("KLASSMRANZMANBER_DESC")> Public Property KLASSMRANZMANBER_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEColumn)
                End Get
                Set(value As String)
                    ' Writes only VALUE. The code stays as it was in VALUEDB.
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("KLASSMRANZMANBER_VALUEFIC")> Public Property KLASSMRANZMANBER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("KLASSMRANZMANBER_VALUEQMODE")> Public Property KLASSMRANZMANBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("KLASSMRANZMANBER_VALUEINFOCONDPARAM")> Public Property KLASSMRANZMANBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Writes VALUEDB only, as with the other VALUEDB setters in this class.
            ''' </summary>
            <DisplayName("KLASSMRANZMANBER")> Public Property KLASSMRANZMANBER_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The KLASSMRNATBER group is the last, with VALUE displayed as KLASSMRNATBER_DESC.
            ''' </summary>
            <DisplayName("KLASSMRNATBER_DESC")> Public Property KLASSMRNATBER_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEColumn)
                End Get
                Set(value As String)
                    ' Writes only VALUE. The KLASSMRNATBER code in VALUEDB is left as it was.
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("KLASSMRNATBER_VALUEFIC")> Public Property KLASSMRNATBER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("KLASSMRNATBER_VALUEQMODE")> Public Property KLASSMRNATBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("KLASSMRNATBER_VALUEINFOCONDPARAM")> Public Property KLASSMRNATBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Writes VALUEDB only, as with the other VALUEDB setters in this class.
            ''' </summary>
            <DisplayName("KLASSMRNATBER")> Public Property KLASSMRNATBER_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' The last setter, like the other VALUEDB setters, leaves the KLASSMRNATBER
                    ' description as it was.
                    Me.Set(Of String)(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEDBColumn, value)
                End Set
            End Property


        End Class
#End Region

    End Class

End Namespace
