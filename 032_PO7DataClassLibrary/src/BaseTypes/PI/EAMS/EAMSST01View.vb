' Models the EAMSST01 table with a one-to-one TXTID child table, and a view that flattens both
' into one row shape. EAMSST01Table builds its columns and, when created under an EAMS parent
' table, also builds a TXTIDTable and a relation from its PKEY to the child's REFPKEY. Each
' EAMSST01Row reaches its child through TXTID_Row, which finds the child by REFPKEY and creates
' and adds one if none exists, so even reading TXTID or TXTID_DESC can insert a row. EAMSST01View
' maps its own columns onto columns of both tables in CreateColumns, and EAMSST01RowView exposes
' those columns as display-named properties.
Imports PatConstants
Imports ObroFen.Interfaces
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PI.EAMS
    'Views für die Tabelle EAMSST01
    Public Class EAMSST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Each of these six view columns is assigned only in CreateColumns and stays Nothing
        ''' before that; the public ...Column properties further down just return them.
        ''' </summary>
        Protected _TXTVALUEColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Table named EAMSST01 with seven columns, PKEY flagged as primary key; its rows are
        ''' EAMSST01Row and each row owns at most the first matching row of the TXTID child table.
        ''' </summary>
        Public Class EAMSST01Table

            Inherits ObroFen.Data.Specialized.ModelTable

            'public Spalten 
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly TXTVALUEColumn As ModelColumn(Of String)


            ''' <summary>
            ''' Used by Clone: it builds the same columns as the parent-aware constructor but
            ''' creates no TXTID child table and no relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("EAMSST01")

                ' Every column field must be assigned before AddColumns runs, because AddColumns
                ' adds the field values and an unassigned field would add Nothing.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                TXTVALUEColumn = New ModelColumn(Of String)("TXTVALUE")

                ' Columns are added before InitClass so InitClass runs against a complete column
                ' set.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Parent-aware constructor: columns first, then the TXTID child table, then the
            ''' relation, then InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As EAMSView.EAMSTable)
                MyBase.New("EAMSST01", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                TXTVALUEColumn = New ModelColumn(Of String)("TXTVALUE")

                AddColumns()
                CreateChildTables()
                ' The relation pairs this table's PKEY with the REFPKEY column looked up by the
                ' names TXTID and REFPKEY, so CreateChildTables must already have built the
                ' TXTIDTable; this is the same link TXTID_Row writes when it sets the child's
                ' REFPKEY to the parent's PKEY.
                CreateRelation("EAMSST01_TXTID", Columns("PKEY"), Me("TXTID", "REFPKEY"))

                InitClass()
            End Sub

            ''' <summary>
            ''' The copy is built with the parameterless constructor and then handed to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New EAMSST01Table())
            End Function

            ''' <summary>
            ''' The order of Columns.Add fixes the column order of the table: PKEY, the two
            ''' user-data columns, REFPKEY, REFPKEYMAIN, IDX, TXTVALUE.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(TXTVALUEColumn)
            End Sub

            ''' <summary>
            ''' The new TXTIDTable receives Me as its parent; the local is not read again, and later
            ''' code reaches the child only by the name TXTID. Overridable, so a derived table can
            ''' build further children here.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim ctTXTID As New TXTIDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor by the runtime type of parentRow, tested in order:
            ''' Nothing gives a view over this table, then EAMS row view, EAMS row, EAMSST01 row
            ''' view, EAMSST01 row. For example an EAMSView.EAMSTable.EAMSRow lands in the third
            ''' test; any other type falls to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New EAMSST01View(Me)
                End If
                If TypeOf parentRow Is EAMSView.EAMSRowView Then
                    Return New EAMSST01View(DirectCast(parentRow, EAMSView.EAMSRowView), parentRelation)
                End If
                If TypeOf parentRow Is EAMSView.EAMSTable.EAMSRow Then
                    Return New EAMSST01View(DirectCast(parentRow, EAMSView.EAMSTable.EAMSRow), parentRelation)
                End If
                If TypeOf parentRow Is EAMSST01View.EAMSST01RowView Then
                    Return New EAMSST01View(DirectCast(parentRow, EAMSST01View.EAMSST01RowView), parentRelation)
                End If
                If TypeOf parentRow Is EAMSST01View.EAMSST01Table.EAMSST01Row Then
                    Return New EAMSST01View(DirectCast(parentRow, EAMSST01View.EAMSST01Table.EAMSST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' A fresh row gets its RowIdentifier as primary key value, so it has a key before any
            ''' property is set; TXTID_Row later overwrites the child's key with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Only creates and initialises the row; TXTID_Row shows the pattern of calling AddRow
            ''' afterwards to put a new row into its table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New EAMSST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(EAMSST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Reported as a persistent user table, unlike TXTIDTable which reports
            ''' SpecialUserTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.PersistentUserTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties all cast _container to EAMSST01Table; a row held by any
            ''' other container type makes every accessor throw InvalidCastException.
            ''' </summary>
            Public Class EAMSST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As EAMSST01Table)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' PKEY is also the value TXTID_Row searches for in the child's REFPKEY column.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, EAMSST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, EAMSST01Table).PKEYColumn, value)
                    End Set
                End Property


                Public Property USERDATZUIDBER() As String
                    Get
                        Return [Get](DirectCast(_container, EAMSST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, EAMSST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property


                Public Property USERDATAENIDBER() As String
                    Get
                        Return [Get](DirectCast(_container, EAMSST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, EAMSST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property


                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, EAMSST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, EAMSST01Table).REFPKEYColumn, value)
                    End Set
                End Property


                Public Property REFPKEYMAIN() As String
                    Get
                        Return [Get](DirectCast(_container, EAMSST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, EAMSST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' IDX is the only integer column of this row; all others are strings.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, EAMSST01Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, EAMSST01Table).IDXColumn, value)
                    End Set
                End Property


                Public Property TXTVALUE() As String
                    Get
                        Return [Get](DirectCast(_container, EAMSST01Table).TXTVALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, EAMSST01Table).TXTVALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Gets the TXTID child table by name, asks its index over REFPKEY for rows equal
                ''' to this row's PKEY and returns the first; with several matches the rest are
                ''' ignored. With none it creates, links and adds a new child. Example: a row with
                ''' PKEY "A1" and no child gets a new child whose REFPKEY is "A1" on the first read.
                ''' </summary>
                Public ReadOnly Property TXTID_Row() As TXTIDTable.TXTIDRow
                    Get
                        Dim childTableAlias = DirectCast(GetSafeChildTableProperties("TXTID"), TXTIDTable)
                        Dim index = childTableAlias.IndexContainer.GetIndex(childTableAlias.REFPKEYColumn)
                        Dim rows As ModelRowCollection = index.Rows(PKEY)

                        Dim result As TXTIDTable.TXTIDRow
                        If rows.Count = 0 Then
                            result = DirectCast(childTableAlias.NewRow(), TXTIDTable.TXTIDRow)

                            ' "N" formats the GUID as 32 hex digits without hyphens; it replaces
                            ' the RowIdentifier that InitRow put into the child's key.
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            ' Adding the row makes it part of the child table, so a getter call
                            ' can change the table contents.
                            childTableAlias.AddRow(result)
                        Else
                            result = DirectCast(rows(0), TXTIDTable.TXTIDRow)
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes the child's VALUEDB. The setter writes VALUEDB and VALUE
                ''' together, and writes nothing when Compare.String finds the stored VALUEDB equal
                ''' to the new value; both directions may create the child row through TXTID_Row.
                ''' </summary>
                Public Property TXTID() As String
                    Get
                        Return TXTID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With TXTID_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.[String](.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE; right after the TXTID setter has changed the value it
                ''' equals VALUEDB, until something writes VALUE separately.
                ''' </summary>
                Public ReadOnly Property TXTID_DESC() As String
                    Get
                        Return TXTID_Row.VALUE
                    End Get
                End Property

            End Class

        End Class
        ''' <summary>
        ''' Child table named TXTID with eight columns; it builds no children or relations of its
        ''' own, and the relation to EAMSST01 is created by the parent table's constructor.
        ''' </summary>
        Public Class TXTIDTable

            Inherits ObroFen.Data.Specialized.ModelTable

            'public Spalten 
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


            ''' <summary>
            ''' Used by Clone; builds the same columns as the parent-aware constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TXTID")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Same column setup as the parameterless constructor, plus the parent EAMSST01Table
            ''' passed to the base; there is no CreateChildTables step here.
            ''' </summary>
            Public Sub New(ByVal parentTable As EAMSST01Table)
                MyBase.New("TXTID", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' The copy comes from the parameterless constructor and is completed by InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New TXTIDTable())
            End Function

            ''' <summary>
            ''' The order of Columns.Add fixes the column order: PKEY, REFPKEY, IDX, then the five
            ''' VALUE columns.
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
            ''' Same key initialisation as EAMSST01Table.InitRow; for rows made by TXTID_Row the key
            ''' is then replaced with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Only creates and initialises the row; TXTID_Row adds it to the table with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TXTIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(TXTIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as SpecialUserTable, while the parent reports PersistentUserTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.SpecialUserTable
                End Get
            End Property

            ''' <summary>
            ''' Typed child row; every accessor casts _container to TXTIDTable and throws
            ''' InvalidCastException for any other container.
            ''' </summary>
            Public Class TXTIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As TXTIDTable)
                    MyBase.New(table)
                End Sub


                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).PKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' REFPKEY holds the owning EAMSST01 row's PKEY and is the column TXTID_Row looks
                ''' rows up by.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).REFPKEYColumn, value)
                    End Set
                End Property


                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, TXTIDTable).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' VALUE is what TXTID_DESC returns; the parent's TXTID setter overwrites it
                ''' together with VALUEDB.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEColumn, value)
                    End Set
                End Property


                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property


                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' VALUEDB is what the parent's TXTID property reads and writes.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class
        Partial Public Class EAMSST01RowView
            Inherits ObroFen.Data.ModelRowView
            ''' <summary>
            ''' The DisplayName attribute sets the name that property-based binding and grids show;
            ''' each property reads or writes one view column of the owning EAMSST01View, so
            ''' _container must be that view type.
            ''' </summary>
            <System.ComponentModel.DisplayName("TXTVALUE")>
            Public Property TXTVALUE As String
                Get
                    Return [Get](DirectCast(_container, EAMSST01View).TXTVALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, EAMSST01View).TXTVALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as TXTID_DESC because it maps the child's VALUE column, the same value
            ''' EAMSST01Row.TXTID_DESC returns.
            ''' </summary>
            <System.ComponentModel.DisplayName("TXTID_DESC")>
            Public Property TXTID_VALUE As String
                Get
                    Return [Get](DirectCast(_container, EAMSST01View).TXTID_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, EAMSST01View).TXTID_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("TXTID_VALUEFIC")>
            Public Property TXTID_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, EAMSST01View).TXTID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, EAMSST01View).TXTID_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("TXTID_VALUEQMODE")>
            Public Property TXTID_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, EAMSST01View).TXTID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, EAMSST01View).TXTID_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("TXTID_VALUEINFOCONDPARAM")>
            Public Property TXTID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, EAMSST01View).TXTID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, EAMSST01View).TXTID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as TXTID because it maps the child's VALUEDB column, the same value
            ''' EAMSST01Row.TXTID reads. Its setter goes through this single view column, so the
            ''' paired write of VALUE done by EAMSST01Row.TXTID is not part of it.
            ''' </summary>
            <System.ComponentModel.DisplayName("TXTID")>
            Public Property TXTID_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, EAMSST01View).TXTID_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, EAMSST01View).TXTID_VALUEDBColumn, value)
                End Set
            End Property
        End Class

        ''' <summary>
        ''' View over the table itself; every constructor passes the same view name EAMS_EAMSST01.
        ''' </summary>
        Public Sub New(ByVal mt As EAMSST01Table)
            MyBase.New("EAMS_EAMSST01", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors match the four typed branches in
        ''' EAMSST01Table.CreateView and differ only in the parent row type.
        ''' </summary>
        Public Sub New(ByVal parentRow As EAMSView.EAMSRowView, ByVal relation As ModelRelation)
            MyBase.New("EAMS_EAMSST01", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As EAMSView.EAMSTable.EAMSRow, ByVal relation As ModelRelation)
            MyBase.New("EAMS_EAMSST01", parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As EAMSST01RowView, ByVal relation As ModelRelation)
            MyBase.New("EAMS_EAMSST01", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As EAMSST01Table.EAMSST01Row, ByVal relation As ModelRelation)
            MyBase.New("EAMS_EAMSST01", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Fetches both tables by name; if either EAMSST01 or TXTID is absent from _tables,
        ''' DirectCast yields Nothing and the first member access throws NullReferenceException.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mtEAMSST01 As EAMSST01Table = DirectCast(_tables("EAMSST01"), EAMSST01Table)
            Dim mtTXTID As TXTIDTable = DirectCast(_tables("TXTID"), TXTIDTable)

            ' Each view column gets its own name and the table column it maps; the field is
            ' assigned before Columns.Add so the public property returns the same object the view
            ' holds.
            _TXTVALUEColumn = New ModelColumn(Of String, String)("TXTVALUE", mtEAMSST01.TXTVALUEColumn)
            Columns.Add(_TXTVALUEColumn)

            ' The five TXTID columns keep their table names behind a TXTID_ prefix, so they cannot
            ' clash with the EAMSST01 column names in the view.
            _TXTID_VALUEColumn = New ModelColumn(Of String, String)("TXTID_VALUE", mtTXTID.VALUEColumn)
            Columns.Add(_TXTID_VALUEColumn)
            _TXTID_VALUEFICColumn = New ModelColumn(Of String, String)("TXTID_VALUEFIC", mtTXTID.VALUEFICColumn)
            Columns.Add(_TXTID_VALUEFICColumn)
            _TXTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("TXTID_VALUEQMODE", mtTXTID.VALUEQMODEColumn)
            Columns.Add(_TXTID_VALUEQMODEColumn)
            _TXTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TXTID_VALUEINFOCONDPARAM", mtTXTID.VALUEINFOCONDPARAMColumn)
            Columns.Add(_TXTID_VALUEINFOCONDPARAMColumn)
            _TXTID_VALUEDBColumn = New ModelColumn(Of String, String)("TXTID_VALUEDB", mtTXTID.VALUEDBColumn)
            Columns.Add(_TXTID_VALUEDBColumn)

        End Sub
        Public ReadOnly Property TXTVALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTVALUEColumn
            End Get
        End Property
        Public ReadOnly Property TXTID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property TXTID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property TXTID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property TXTID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property TXTID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEDBColumn
            End Get
        End Property


        ''' <summary>
        ''' Wraps the inner table row in an EAMSST01RowView; an inner row that is not an EAMSST01Row
        ''' throws InvalidCastException here.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New EAMSST01RowView(Me, DirectCast(innerRow, EAMSST01Table.EAMSST01Row))
        End Function

        ''' <summary>
        ''' Reports the view row type, while EAMSST01Table.RowType reports the underlying
        ''' EAMSST01Row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(EAMSST01RowView)
            End Get
        End Property

    End Class
End Namespace
