' Extends the FRST table's row with Author and UZ values, each stored in a one-to-one child row,
' and defines the AMTAZID, ANLASS, BEZPRSID and BEZPRSNR child tables with a shared key/value
' column layout. Each value property first resolves its child row: it looks up the row whose
' REFPKEY equals this row's PKEY and, if there is none, creates, links and adds one. Because of
' that, even a plain read can insert a row into the child table. The setters write VALUEDB and
' VALUE together, only when Compare.String says the value changed, and the *_DESC properties read
' VALUE back. Each child table registers its columns in a fixed order, seeds the primary key of
' each new row from the row's identifier, and gives its row class typed accessors that go through
' the owning table's column objects.
Imports System
Imports System.ComponentModel
Imports System.Linq

Imports ObroFen.Common.CommonFunctions

Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports PatConstants

Namespace BaseTypes.P6.FRST

    Partial Public Class FRSTView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class FRSTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class FRSTRow
                Inherits ObroFen.Data.ModelRow

#Region "Author"

                ''' <summary>
                ''' Resolves the USERDATZUIDBER child row for this FRST row, creating and adding one
                ''' on first access. Callers therefore always get a row back, never Nothing. The
                ''' price is that reading this property can change the child table's contents.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' The DirectCast throws if the child table registered under
                        ' "USERDATZUIDBER" is not a USERDATZUIDBERTable. That keeps the typed
                        ' column access below consistent with the table's actual type.
                        Dim t As USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        ' The lookup key is the single REFPKEY column, so the index groups child
                        ' rows by the parent key they point to.
                        Dim keyColumns = {t.REFPKEYColumn}
                        Dim idx = t.IndexContainer.GetIndex(keyColumns)
                        ' Selects the child rows whose REFPKEY equals this row's PKEY. For a
                        ' parent with PKEY "abc", only child rows with REFPKEY "abc" are returned.
                        Dim rowx = idx.Rows(Me.PKEY)
                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
                        ' When several child rows share this parent key, only the first one the
                        ' index returns is used. The others are neither read nor written by these
                        ' properties.
                        If rowx.Count <> 0 Then
                            result = DirectCast(rowx(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            ' No child row exists yet, so a new one is created through the table's
                            ' own NewRow. That way, whatever row initialisation the table applies
                            ' still runs before the key is overwritten.
                            result = DirectCast(t.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            ' The "N" format gives 32 hexadecimal digits with no hyphens. This
                            ' assigns the child its own unique key, independent of the parent's.
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            ' Linking REFPKEY to this row's PKEY is what lets the index lookup
                            ' above find this same row on the next access instead of creating
                            ' another one.
                            result.REFPKEY = Me.PKEY
                            ' The row must be added to the table; otherwise it would not be part
                            ' of the table's rows and the next lookup would start over.
                            t.AddRow(result)
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' USERDATZUIDBER_Row.VALUEDB
                ''' </summary>
                Public Property Author As String
                    Get
                        ' Returns the stored VALUEDB of the child row. If this parent had no
                        ' USERDATZUIDBER row yet, this read creates one, whose VALUEDB keeps the
                        ' column's initial value.
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The With block evaluates USERDATZUIDBER_Row once, so the
                        ' lookup-or-create happens a single time per assignment rather than once
                        ' per member access.
                        With Me.USERDATZUIDBER_Row
                            ' When Compare.String reports the old and new values as equal, nothing
                            ' is written. An unchanged assignment therefore leaves both columns
                            ' untouched.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE is kept equal to VALUEDB on every effective change. After
                                ' Author = "x", Author_DESC also returns "x" until VALUE is
                                ' changed elsewhere.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' USERDATZUIDBER_Row.VALUE 
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        ' Reads VALUE rather than VALUEDB, so this can differ from Author only if
                        ' VALUE was written by some other path. Like the getter above, it creates
                        ' the child row if it is missing.
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property
#End Region

#Region "UZ"

                ''' <summary>
                ''' Same lookup-or-create pattern as USERDATZUIDBER_Row, against the child table
                ''' registered as "UZ". The key column is REFPKEY, matched to this row's PKEY, and a
                ''' new row gets a GUID key in "N" format.
                ''' </summary>
                Public ReadOnly Property UZ_Row As UZTable.UZRow
                    Get
                        ' The DirectCast fails with an exception if the "UZ" child table is of
                        ' another type.
                        Dim t As UZTable = DirectCast(Me.GetSafeChildTableProperties("UZ"), UZTable)
                        Dim keyColumns = {t.REFPKEYColumn}
                        Dim idx = t.IndexContainer.GetIndex(keyColumns)
                        ' Only the first matching row is used when more than one UZ row points to
                        ' this parent.
                        Dim rowx = idx.Rows(Me.PKEY)
                        Dim result As UZTable.UZRow
                        If rowx.Count <> 0 Then
                            result = DirectCast(rowx(0), UZTable.UZRow)
                        Else
                            ' A new UZ row is created through the table's NewRow so its
                            ' initialisation runs, then it is keyed, linked to this parent and
                            ' added.
                            result = DirectCast(t.NewRow(), UZTable.UZRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            ' Adding the row means later reads of UZ_Row resolve to it instead of
                            ' creating a second child.
                            t.AddRow(result)
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Exposes the UZ child row's VALUEDB. Reading it can insert a UZ row, just as with
                ''' Author.
                ''' </summary>
                Public Property UZ As String
                    Get
                        Return Me.UZ_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The With block resolves the child row once for the whole comparison and
                        ' update.
                        With Me.UZ_Row
                            ' Writes happen only when Compare.String treats the new value as
                            ' different from the stored VALUEDB.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE mirrors VALUEDB, which UZ_DESC then reads back.
                                .VALUE = value
                                ' A change to UZ also clears VALUE1 through VALUE3. Values held
                                ' there for the old UZ value do not survive an assignment of a
                                ' different one; an assignment judged equal keeps them.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the UZ row's VALUE, which the setter keeps equal to VALUEDB. It also
                ''' creates the child row when none exists.
                ''' </summary>
                Public ReadOnly Property UZ_DESC As String
                    Get
                        Return Me.UZ_Row.VALUE
                    End Get
                End Property
#End Region

            End Class

        End Class

#Region "Childtables"

        Partial Public Class AMTAZIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Marked as the primary key in both constructors via IsPKey, and it is the first
            ''' column registered.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Carries a parent key. It has the same name as the column the lookup properties above
            ''' index on to pair child rows with FRST rows.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)

            ''' <summary>
            ''' An integer column whose default is 0, unlike the string columns, which default to
            ''' Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Same name as the column the Author and UZ setters write and compare against.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless and Protected, so outside code cannot create a table with no parent.
            ''' Clone uses it to get an empty AMTAZIDTable of the same shape.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AMTAZID")
                ' ReadOnly fields can only be assigned in a constructor, which is why both
                ' constructors repeat every column creation.
                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)

                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns must run after all column fields are assigned; called earlier, it
                ' would add Nothing entries to Columns.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Ties the table to its FRSTTable parent by passing the parent to the base constructor
            ''' together with the table name "AMTAZID".
            ''' </summary>
            Public Sub New(ByVal parentTable As FRSTTable)
                MyBase.New("AMTAZID", parentTable)
                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)

                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' The columns are added in the same order as in the parameterless constructor, so
                ' a cloned table and a parent-bound table share the same layout.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh AMTAZIDTable through the protected constructor and hands it to
            ''' InitClone, so the clone has its own column objects rather than sharing this table's.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AMTAZIDTable())
            End Function

            ''' <summary>
            ''' The order of the Add calls fixes the column order: PKEY, REFPKEY, IDX, VALUE,
            ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)

                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Runs for every row created through NewRow. It seeds the primary key column with the
            ''' row's RowIdentifier, so a new row has a key before any caller sets one.
            ''' </summary>
            Protected Overloads Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Creates the row bound to this table and passes it through InitRow, which is why rows
            ''' returned here already carry a primary key value.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AMTAZIDRow(Me))
            End Function

            ''' <summary>
            ''' Reports AMTAZIDRow as the concrete row class, matching what NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(AMTAZIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies this table as a data table through enumTableKind.Data.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Data
                End Get
            End Property

            Partial Public Class AMTAZIDRow
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' The table passed here becomes the row's container, which every typed accessor
                ''' below casts back to AMTAZIDTable.
                ''' </summary>
                Public Sub New(ByVal table As AMTAZIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' DirectCast of the container to AMTAZIDTable throws if the row belongs to
                        ' another table type. When it succeeds, the accessor always reads through
                        ' this table's own PKEYColumn object.
                        Return Me.Get(Of String)(DirectCast(_container, AMTAZIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AMTAZIDTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Holds the parent key as a string, read and written through the table's
                ''' REFPKEYColumn.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AMTAZIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AMTAZIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer accessor; a row that has never been assigned IDX reads the column
                ''' default of 0, provided the base row applies column defaults.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, AMTAZIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, AMTAZIDTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE and the other string accessors follow the same cast-then-Get/Set pattern
                ''' as PKEY and differ only in the column object used.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AMTAZIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AMTAZIDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AMTAZIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AMTAZIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AMTAZIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AMTAZIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AMTAZIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AMTAZIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Typed access to the VALUEDB column; this is the column that, in the lookup
                ''' tables above, the setters keep in step with VALUE.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AMTAZIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AMTAZIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class ANLASSTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ANLASSTable declares the same eight columns as AMTAZIDTable, with PKEY as the
            ''' primary key.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)

            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Protected constructor used by Clone; it registers the table under the name "ANLASS"
            ''' without a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ANLASS")
                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)

                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' As in AMTAZIDTable, the columns are registered only after every ReadOnly column
                ' field has been assigned.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Binds the ANLASS table to its FRSTTable parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As FRSTTable)
                MyBase.New("ANLASS", parentTable)
                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)

                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Clone builds an empty ANLASSTable and passes it to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ANLASSTable())
            End Function

            ''' <summary>
            ''' The registration order matches AMTAZIDTable, so the two tables have identical column
            ''' positions.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)

                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Seeds each new ANLASS row's primary key from its RowIdentifier.
            ''' </summary>
            Protected Overloads Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' NewRow creates an ANLASSRow and runs InitRow, so each row it returns already has a
            ''' key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ANLASSRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class NewRow instantiates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ANLASSRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Data
                End Get
            End Property

            Partial Public Class ANLASSRow
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' Stores the table as the container, which the accessors cast to ANLASSTable.
                ''' </summary>
                Public Sub New(ByVal table As ANLASSTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' The cast ties this row class to ANLASSTable; a container of any other
                        ' type makes the accessor throw.
                        Return Me.Get(Of String)(DirectCast(_container, ANLASSTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ANLASSTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ANLASSTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ANLASSTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer accessor for IDX, whose column default is 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, ANLASSTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, ANLASSTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ANLASSTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ANLASSTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ANLASSTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ANLASSTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ANLASSTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ANLASSTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ANLASSTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ANLASSTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Accessor for the VALUEDB column of an ANLASS row.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ANLASSTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ANLASSTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class BEZPRSIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' BEZPRSIDTable repeats the same eight-column layout and key handling as the two
            ''' tables above.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)

            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Protected constructor that registers the table under "BEZPRSID"; it is used by
            ''' Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BEZPRSID")
                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)

                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns follows the field assignments so that no Nothing column is
                ' registered.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Binds the BEZPRSID table to its FRSTTable parent under the same name.
            ''' </summary>
            Public Sub New(ByVal parentTable As FRSTTable)
                MyBase.New("BEZPRSID", parentTable)
                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)

                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Clones through the protected constructor and InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BEZPRSIDTable())
            End Function

            ''' <summary>
            ''' Fixes the same column order as the other child tables.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)

                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Copies RowIdentifier into the primary key of each new BEZPRSID row.
            ''' </summary>
            Protected Overloads Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' NewRow returns rows that have already passed through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BEZPRSIDRow(Me))
            End Function

            ''' <summary>
            ''' Reports BEZPRSIDRow, the class NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BEZPRSIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Data
                End Get
            End Property

            Partial Public Class BEZPRSIDRow
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' The given BEZPRSIDTable becomes the container the accessors cast to.
                ''' </summary>
                Public Sub New(ByVal table As BEZPRSIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Throws on the cast if the row's container is not a BEZPRSIDTable.
                        Return Me.Get(Of String)(DirectCast(_container, BEZPRSIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, BEZPRSIDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BEZPRSIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, BEZPRSIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is an Integer accessor with a column default of 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, BEZPRSIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, BEZPRSIDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BEZPRSIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, BEZPRSIDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BEZPRSIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, BEZPRSIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BEZPRSIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, BEZPRSIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BEZPRSIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, BEZPRSIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Accessor for the VALUEDB column of a BEZPRSID row.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BEZPRSIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, BEZPRSIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class BEZPRSNRTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' BEZPRSNRTable declares the same columns as the other child tables, plus VALUE1Column
            ''' after VALUEDBColumn.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)

            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' The VALUEDB column, with the same name as in the other child tables.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' A column beyond the common layout, typed as String like the other value columns.
            ''' </summary>
            Public ReadOnly VALUE1Column As Generic.ModelColumn(Of String)

        End Class

#End Region
    End Class

End Namespace
