' Holds the table side of FRSTView: the column layout, the child tables, how new rows and views
' are produced, and the typed FRSTRow class. FRSTRow properties do not store values themselves.
' Each one casts the row's _container to FRSTTable and reads or writes through Get(Of T)/Set(Of
' T), using that table's column object. Child-row accessors look up rows in a child table's
' IndexContainer whose REFPKEY equals this row's PKEY, and with ensureRow they append the missing
' rows. Fresh rows come from NewRow, which passes each FRSTRow through InitRow so its primary key
' column is set before anyone sees it.
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.P6.FRST
    Partial Public Class FRSTView
        Inherits ModelView

        Partial Public Class FRSTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Registers every column object in Me.Columns, one Add per column. The order of the
            ''' calls is the order of the columns in the collection, so inserting or moving a line
            ''' changes any position-based access to Columns. Each column that a FRSTRow property
            ''' reads must be added here, or that property refers to a column this table does not
            ''' hold.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEYColumn is added first. It is also the column that FRSTRow.PKEY reads, and
                ' the child accessors compare that value against each child's REFPKEY.
                Me.Columns.Add(PKEYColumn)

                ' Three Date/String pairs, DATUMÄN1/USERÄN1 to DATUMÄN3/USERÄN3, are added
                ' alternately. The matching FRSTRow properties expose each DATUM column as Date
                ' and each USER column as String.
                Me.Columns.Add(DATUMÄN1Column)
                Me.Columns.Add(USERÄN1Column)
                Me.Columns.Add(DATUMÄN2Column)
                Me.Columns.Add(USERÄN2Column)
                Me.Columns.Add(DATUMÄN3Column)
                Me.Columns.Add(USERÄN3Column)

                ' DATUMZU and USERZU follow the same Date-then-String pairing as the three pairs
                ' above.
                Me.Columns.Add(DATUMZUColumn)
                Me.Columns.Add(USERZUColumn)


                ' KW, added among Date and String columns, is the only Integer-typed column in
                ' this group according to its FRSTRow property.
                Me.Columns.Add(STRDATColumn)
                Me.Columns.Add(STRUIDColumn)
                Me.Columns.Add(TERMINColumn)
                Me.Columns.Add(KWColumn)
                Me.Columns.Add(TERTXTColumn)

                Me.Columns.Add(LANDSLColumn)
                Me.Columns.Add(STIWOColumn)
                Me.Columns.Add(BEZPRSIZColumn)
                Me.Columns.Add(BEZPRSColumn)
                Me.Columns.Add(EMPFNAMEPOSTIZColumn)
                Me.Columns.Add(EMPFNAMEPOSTColumn)
                Me.Columns.Add(GEGIZColumn)
                Me.Columns.Add(GEGNAMEColumn)

                ' BETEKE in this block is read and written as Integer by FRSTRow, while POSTEIN
                ' and TERBIS are Date and the rest are String.
                Me.Columns.Add(AMTAZColumn)
                Me.Columns.Add(POSTEINColumn)
                Me.Columns.Add(VNREColumn)
                Me.Columns.Add(BETEKEColumn)
                Me.Columns.Add(TERBISColumn)
                Me.Columns.Add(WEIVONColumn)
                Me.Columns.Add(STRANMColumn)

                ' DATUMPRF2 and DATUMPRF3 are added before USERPRF2 and USERPRF3. FRSTRow declares
                ' its properties in a different order, but only the order of these Add calls fixes
                ' the column order.
                Me.Columns.Add(DATUMPRFColumn)
                Me.Columns.Add(USERPRFColumn)
                Me.Columns.Add(BELBETRColumn)
                Me.Columns.Add(DATUMPRF2Column)
                Me.Columns.Add(DATUMPRF3Column)
                Me.Columns.Add(USERPRF2Column)
                Me.Columns.Add(USERPRF3Column)

                ' All five SER columns are exposed as Integer by FRSTRow, SERKEINFEIERTAG
                ' included.
                Me.Columns.Add(SERIEColumn)
                Me.Columns.Add(SERWDYColumn)
                Me.Columns.Add(SERDAYColumn)
                Me.Columns.Add(SERMONColumn)
                Me.Columns.Add(SERKEINFEIERTAGColumn)


                Me.Columns.Add(ZTAUFWColumn)
                Me.Columns.Add(UNIFLDColumn)
                Me.Columns.Add(FRSTMEMOColumn)


                Me.Columns.Add(STIWO2Column)
                Me.Columns.Add(ERLDATColumn)
                Me.Columns.Add(ERLUIDColumn)
                Me.Columns.Add(PRIOColumn)
                ' GEBZHLColumn is the last column added, so it ends up last in Me.Columns.
                Me.Columns.Add(GEBZHLColumn)

            End Sub

            ''' <summary>
            ''' Create the child-tables of this table
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Builds each child table by passing this table to its constructor. FRSTRow later
                ' fetches FRSTST01, FRSTST02, FEGRU and VARFLDIDBER by name through
                ' GetSafeChildTableProperties. Those are the first four types constructed here.
                ' Each of them needs a REFPKEY column and an IndexContainer, because the row
                ' accessors use both.
                Dim table As FRSTST01View.FRSTST01Table
                table = New FRSTST01View.FRSTST01Table(Me)
                Dim table2 As FRSTST02View.FRSTST02Table
                table2 = New FRSTST02View.FRSTST02Table(Me)
                Dim table3 As FEGRUView.FEGRUTable
                table3 = New FEGRUView.FEGRUTable(Me)
                Dim table4 As VARFLDIDBERView.VARFLDIDBERTable
                table4 = New VARFLDIDBERView.VARFLDIDBERTable(Me)
                Dim table5 As AMTAZIDTable
                table5 = New AMTAZIDTable(Me)
                Dim table6 As ANLASSTable
                table6 = New ANLASSTable(Me)
                Dim table7 As BEZPRSIDTable
                table7 = New BEZPRSIDTable(Me)
                Dim table8 As BEZPRSNRTable
                table8 = New BEZPRSNRTable(Me)
                Dim table9 As C01FELDTable
                table9 = New C01FELDTable(Me)
                Dim table10 As C01FELD2Table
                table10 = New C01FELD2Table(Me)
                Dim table11 As EMPFNAMEPOSTIDTable
                table11 = New EMPFNAMEPOSTIDTable(Me)
                Dim table12 As EMPFNAMEPOSTNRTable
                table12 = New EMPFNAMEPOSTNRTable(Me)
                Dim table13 As ETIDTable
                table13 = New ETIDTable(Me)
                Dim table14 As FRINSTTable
                table14 = New FRINSTTable(Me)
                Dim table15 As GEGIDTable
                table15 = New GEGIDTable(Me)
                Dim table16 As GEGNRTable
                table16 = New GEGNRTable(Me)
                Dim table17 As HINWEISTable
                table17 = New HINWEISTable(Me)
                Dim table18 As TERSTATable
                table18 = New TERSTATable(Me)
                Dim table19 As TERTYPTable
                table19 = New TERTYPTable(Me)
                ' These two are qualified with FRSTView because they are nested in FRSTView, not
                ' in a separate view type as the first four are.
                Dim table21 As FRSTView.USERDATAENIDBERTable
                table21 = New FRSTView.USERDATAENIDBERTable(Me)
                Dim table22 As FRSTView.USERDATZUIDBERTable
                table22 = New FRSTView.USERDATZUIDBERTable(Me)
                Dim table23 As UZTable
                table23 = New UZTable(Me)
            End Sub


            ''' <summary>
            ''' create a new FRSTView
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' parentRelation and parentRow do not affect the result. Every call returns a new
                ' FRSTView built on this table, whatever parent is passed in.
                Return New FRSTView(Me)
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Stamps initialPrimaryKeyValue into the primary key column of the row passed in,
                ' and returns that same row instance, so callers can chain it as NewRow does.
                result(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Create an empty <see cref="FRSTRow"/>
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Creates an FRSTRow bound to this table and runs it through InitRow, so the
                ' primary key already holds initialPrimaryKeyValue. The row is only returned here.
                ' The child accessors below show the pattern: call NewRow, set the keys, then call
                ' AddRow.
                Return InitRow(New FRSTRow(Me))
            End Function


            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Reports FRSTRow, the same type that NewRow instantiates. Keep the two in
                    ' step if the row class changes.
                    Return GetType(FRSTRow)
                End Get
            End Property


            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Always reports enumTableKind.Table for this table.
                    Return enumTableKind.Table
                End Get
            End Property

        End Class

        Partial Public Class FRSTTable
            Partial Public Class FRSTRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Binds the row to its owning table. The property accessors later cast that
                ''' container back to FRSTTable, so a row constructed with this constructor always
                ''' passes that cast.
                ''' </summary>
                Sub New(table As FRSTTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is the key every child accessor passes to the child indexes as Me.PKEY. If
                ''' it is changed after children exist, lookups use the new value, and children
                ''' whose REFPKEY still holds the old value are no longer returned.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' This DirectCast, repeated in every property, throws InvalidCastException
                        ' if _container is not an FRSTTable. The returned value comes from the
                        ' column object that the table holds.
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).PKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Exposes the column as Date. Whatever Get(Of Date) yields for an unset cell is
                ''' what callers receive, because the getter adds no null handling of its own.
                ''' </summary>
                Public Property DATUMÄN1 As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, FRSTTable).DATUMÄN1Column)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, FRSTTable).DATUMÄN1Column, value)
                    End Set
                End Property

                Public Property USERÄN1 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).USERÄN1Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).USERÄN1Column, value)
                    End Set
                End Property

                Public Property DATUMÄN2 As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, FRSTTable).DATUMÄN2Column)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, FRSTTable).DATUMÄN2Column, value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).USERÄN2Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).USERÄN2Column, value)
                    End Set
                End Property

                Public Property DATUMÄN3 As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, FRSTTable).DATUMÄN3Column)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, FRSTTable).DATUMÄN3Column, value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).USERÄN3Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).USERÄN3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same shape as the DATUMÄN pairs. The Date setter hands the value straight to
                ''' Set(Of Date), with no range or ordering check against USERZU.
                ''' </summary>
                Public Property DATUMZU As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, FRSTTable).DATUMZUColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, FRSTTable).DATUMZUColumn, value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).USERZUColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).USERZUColumn, value)
                    End Set
                End Property

                Public Property STRDAT As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, FRSTTable).STRDATColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, FRSTTable).STRDATColumn, value)
                    End Set
                End Property

                Public Property STRUID As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).STRUIDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).STRUIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' TERMIN is a Date while KW below is an Integer. Nothing in this class derives one
                ''' from the other, so both must be set explicitly.
                ''' </summary>
                Public Property TERMIN As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, FRSTTable).TERMINColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, FRSTTable).TERMINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' KW is read and written as Integer through Get(Of Integer)/Set(Of Integer).
                ''' Callers that treat it as text must convert it themselves.
                ''' </summary>
                Public Property KW As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FRSTTable).KWColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, FRSTTable).KWColumn, value)
                    End Set
                End Property

                Public Property TERTXT As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).TERTXTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).TERTXTColumn, value)
                    End Set
                End Property

                Public Property LANDSL As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).LANDSLColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).LANDSLColumn, value)
                    End Set
                End Property

                Public Property STIWO As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).STIWOColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).STIWOColumn, value)
                    End Set
                End Property

                Public Property BEZPRSIZ As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).BEZPRSIZColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).BEZPRSIZColumn, value)
                    End Set
                End Property

                Public Property BEZPRS As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).BEZPRSColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).BEZPRSColumn, value)
                    End Set
                End Property

                Public Property EMPFNAMEPOSTIZ As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).EMPFNAMEPOSTIZColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).EMPFNAMEPOSTIZColumn, value)
                    End Set
                End Property

                Public Property EMPFNAMEPOST As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).EMPFNAMEPOSTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).EMPFNAMEPOSTColumn, value)
                    End Set
                End Property


                Public Property GEGIZ As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).GEGIZColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).GEGIZColumn, value)
                    End Set
                End Property

                Public Property GEGNAME As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).GEGNAMEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).GEGNAMEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' AMTAZ is typed String. The AMTAZIDTable child built in CreateChildTables has no
                ''' accessor in this row class.
                ''' </summary>
                Public Property AMTAZ As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).AMTAZColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).AMTAZColumn, value)
                    End Set
                End Property


                Public Property POSTEIN As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, FRSTTable).POSTEINColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, FRSTTable).POSTEINColumn, value)
                    End Set
                End Property


                Public Property VNRE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).VNREColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).VNREColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' BETEKE is typed Integer, unlike the String columns around it, so Set(Of Integer)
                ''' receives the value as given.
                ''' </summary>
                Public Property BETEKE As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FRSTTable).BETEKEColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, FRSTTable).BETEKEColumn, value)
                    End Set
                End Property


                Public Property TERBIS As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, FRSTTable).TERBISColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, FRSTTable).TERBISColumn, value)
                    End Set
                End Property

                Public Property WEIVON As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).WEIVONColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).WEIVONColumn, value)
                    End Set
                End Property

                Public Property STRANM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).STRANMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).STRANMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' DATUMPRF, DATUMPRF2 and DATUMPRF3 go with USERPRF, USERPRF2 and USERPRF3. Each
                ''' pair is independent, and no property here keeps them consistent.
                ''' </summary>
                Public Property DATUMPRF As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, FRSTTable).DATUMPRFColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, FRSTTable).DATUMPRFColumn, value)
                    End Set
                End Property

                Public Property USERPRF As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).USERPRFColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).USERPRFColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' BELBETR is typed String, so any numeric interpretation is left to the caller.
                ''' </summary>
                Public Property BELBETR As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).BELBETRColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).BELBETRColumn, value)
                    End Set
                End Property

                Public Property DATUMPRF2 As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, FRSTTable).DATUMPRF2Column)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, FRSTTable).DATUMPRF2Column, value)
                    End Set
                End Property

                Public Property DATUMPRF3 As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, FRSTTable).DATUMPRF3Column)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, FRSTTable).DATUMPRF3Column, value)
                    End Set
                End Property

                Public Property USERPRF2 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).USERPRF2Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).USERPRF2Column, value)
                    End Set
                End Property

                Public Property USERPRF3 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).USERPRF3Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).USERPRF3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' SERIE, SERWDY, SERDAY, SERMON and SERKEINFEIERTAG are all exposed as Integer, in
                ''' the same order AddColumns registers them.
                ''' </summary>
                Public Property SERIE As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FRSTTable).SERIEColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, FRSTTable).SERIEColumn, value)
                    End Set
                End Property

                Public Property SERWDY As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FRSTTable).SERWDYColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, FRSTTable).SERWDYColumn, value)
                    End Set
                End Property

                Public Property SERDAY As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FRSTTable).SERDAYColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, FRSTTable).SERDAYColumn, value)
                    End Set
                End Property

                Public Property SERMON As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FRSTTable).SERMONColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, FRSTTable).SERMONColumn, value)
                    End Set
                End Property

                Public Property SERKEINFEIERTAG As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FRSTTable).SERKEINFEIERTAGColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, FRSTTable).SERKEINFEIERTAGColumn, value)
                    End Set
                End Property

                Public Property ZTAUFW As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).ZTAUFWColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).ZTAUFWColumn, value)
                    End Set
                End Property

                Public Property UNIFLD As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).UNIFLDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).UNIFLDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' FRSTMEMO is a plain String property, with no length handling in this accessor.
                ''' </summary>
                Public Property FRSTMEMO As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).FRSTMEMOColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).FRSTMEMOColumn, value)
                    End Set
                End Property

                Public Property STIWO2 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).STIWO2Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).STIWO2Column, value)
                    End Set
                End Property

                Public Property ERLDAT As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, FRSTTable).ERLDATColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, FRSTTable).ERLDATColumn, value)
                    End Set
                End Property

                Public Property ERLUID As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).ERLUIDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).ERLUIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' PRIO is typed String, so comparing priorities here is text comparison unless the
                ''' caller converts.
                ''' </summary>
                Public Property PRIO As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FRSTTable).PRIOColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FRSTTable).PRIOColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' GEBZHL is Integer and maps to the last column that AddColumns adds.
                ''' </summary>
                Public Property GEBZHL As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FRSTTable).GEBZHLColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, FRSTTable).GEBZHLColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Default indexer: row(i) or row(i, True) resolves to this property. It returns
                ''' the child FRSTST01 row at position rowIndex among the children whose REFPKEY
                ''' equals this row's PKEY. With ensureRow False, an index past the end gives
                ''' Nothing. With ensureRow True, rows are appended until the index exists.
                ''' </summary>
                Default Public ReadOnly Property FRSTST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FRSTST01View.FRSTST01Table.FRSTST01Row
                    Get
                        ' GetSafeChildTableProperties("FRSTST01") supplies the child table. The
                        ' DirectCast requires the result to be an FRSTST01Table.
                        Dim childTable = DirectCast(GetSafeChildTableProperties("FRSTST01"), FRSTST01View.FRSTST01Table)
                        ' The index keyed on REFPKEYColumn returns the rows referencing this row's
                        ' PKEY. rows is read again after each AddRow, so the loop below depends on
                        ' this collection growing as rows are added.
                        Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        Dim row As FRSTST01View.FRSTST01Table.FRSTST01Row
                        ' An existing row is returned when rowIndex is below the count. For
                        ' example, with 3 children, rowIndex 0 to 2 return rows(0) to rows(2).
                        If rows.Count > rowIndex Then
                            row = rows(rowIndex)
                        Else
                            ' Fills the gap up to rowIndex. Worked example: with 2 children and
                            ' rowIndex 4, the loop creates rows with IDX 2, 3 and 4. It stops once
                            ' rows.Count reaches 5 and returns the last row created, the one with
                            ' IDX 4.
                            If ensureRow Then
                                Do
                                    row = CType(childTable.NewRow, FRSTST01View.FRSTST01Table.FRSTST01Row)
                                    ' Each created child gets a fresh GUID formatted with "N",
                                    ' which is 32 hex digits without hyphens, as its own PKEY.
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    ' IDX is set to rows.Count before AddRow, which is the
                                    ' position the new row takes when appended to this parent's
                                    ' children.
                                    row.IDX = rows.Count
                                    childTable.AddRow(row)
                                Loop While rows.Count <= rowIndex
                            Else
                                ' Nothing is returned when the index is out of range and ensureRow
                                ' is False. Callers must check for it before using the row.
                                row = Nothing
                            End If
                        End If
                        ' The returned row is either the existing child at rowIndex or the last
                        ' row the loop appended.
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Every FRSTST01 child of this row is returned through the same REFPKEY index,
                ''' typed by AsEnumerable(Of FRSTST01Row). Nothing is created, and a row without
                ''' children yields whatever the index returns for a key with no match.
                ''' </summary>
                Public ReadOnly Property FRSTST01_Rows As IEnumerable(Of FRSTST01View.FRSTST01Table.FRSTST01Row)
                    Get
                        Dim childTable = DirectCast(GetSafeChildTableProperties("FRSTST01"), FRSTST01View.FRSTST01Table)
                        Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        Return rows.AsEnumerable(Of FRSTST01View.FRSTST01Table.FRSTST01Row)
                    End Get
                End Property

                ''' <summary>
                ''' Same logic as FRSTST01_Row, applied to the FRSTST02 child table, but this
                ''' property is not Default, so it must be called by name.
                ''' </summary>
                Public ReadOnly Property FRSTST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FRSTST02View.FRSTST02Table.FRSTST02Row
                    Get
                        Dim childTable = DirectCast(GetSafeChildTableProperties("FRSTST02"), FRSTST02View.FRSTST02Table)
                        Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        Dim row As FRSTST02View.FRSTST02Table.FRSTST02Row
                        If rows.Count > rowIndex Then
                            row = rows(rowIndex)
                        Else
                            If ensureRow Then
                                Do
                                    row = CType(childTable.NewRow, FRSTST02View.FRSTST02Table.FRSTST02Row)
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    ' As above, IDX equals the child count at the moment of
                                    ' creation, counted among this parent's FRSTST02 rows only.
                                    row.IDX = rows.Count
                                    childTable.AddRow(row)
                                Loop While rows.Count <= rowIndex
                            Else
                                row = Nothing
                            End If
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Lists all FRSTST02 children whose REFPKEY matches this row's PKEY, without
                ''' creating any.
                ''' </summary>
                Public ReadOnly Property FRSTST02_Rows As IEnumerable(Of FRSTST02View.FRSTST02Table.FRSTST02Row)
                    Get
                        Dim childTable = DirectCast(GetSafeChildTableProperties("FRSTST02"), FRSTST02View.FRSTST02Table)
                        Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        Return rows.AsEnumerable(Of FRSTST02View.FRSTST02Table.FRSTST02Row)
                    End Get
                End Property

                ''' <summary>
                ''' FEGRU counterpart of the positional accessor. It uses the same REFPKEY index,
                ''' the same GUID key creation and the same IDX assignment when ensureRow is True.
                ''' </summary>
                Public ReadOnly Property FEGRU_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
                    Get
                        Dim childTable = DirectCast(GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                        Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        Dim row As FEGRUView.FEGRUTable.FEGRURow
                        If rows.Count > rowIndex Then
                            row = rows(rowIndex)
                        Else
                            If ensureRow Then
                                Do
                                    row = CType(childTable.NewRow, FEGRUView.FEGRUTable.FEGRURow)
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    row.IDX = rows.Count
                                    childTable.AddRow(row)
                                Loop While rows.Count <= rowIndex
                            Else
                                row = Nothing
                            End If
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates the FEGRU children of this row through the REFPKEY index.
                ''' </summary>
                Public ReadOnly Property FEGRU_Rows As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                    Get
                        Dim childTable = DirectCast(GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                        Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        Return rows.AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                    End Get
                End Property


                ''' <summary>
                ''' Positional VARFLDIDBER accessor. Rows created here leave IDDB as NewRow produced
                ''' it, unlike the id-based overload below, which sets IDDB.
                ''' </summary>
                Public ReadOnly Property VARFLDIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
                    Get
                        Dim childTable = DirectCast(GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
                        Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        Dim row As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
                        If rows.Count > rowIndex Then
                            row = rows(rowIndex)
                        Else
                            If ensureRow Then
                                Do
                                    row = CType(childTable.NewRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    row.IDX = rows.Count
                                    childTable.AddRow(row)
                                Loop While rows.Count <= rowIndex
                            Else
                                row = Nothing
                            End If
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Overload chosen when the first argument is a String. It returns the child whose
                ''' REFPKEY is this row's PKEY and whose IDDB equals id, skipping the first skipRows
                ''' matches. For example, skipRows 1 returns the second matching row.
                ''' </summary>
                Public ReadOnly Property VARFLDIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
                    Get
                        Dim childTable = DirectCast(GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
                        ' This uses a composite index on REFPKEY and IDDB, so rows holds only this
                        ' parent's children that carry this id, not every VARFLDIDBER child.
                        Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(Me.PKEY, id)
                        Dim row As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow

                        ' skipRows acts as the position within the id-filtered rows, in the same
                        ' way rowIndex does in the positional overload.
                        If rows.Count > skipRows Then
                            row = rows(skipRows)
                        Else
                            ' Appends rows carrying this id until more than skipRows exist. For
                            ' example, with no row for id "A" and skipRows 1, two rows are created
                            ' with IDX 0 and 1, and the second is returned.
                            If ensureRow Then
                                Do
                                    row = CType(childTable.NewRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    ' IDX counts only the rows with this id. It can therefore
                                    ' repeat an IDX already used by this parent's VARFLDIDBER rows
                                    ' with another IDDB.
                                    row.IDX = rows.Count
                                    ' IDDB must be set before AddRow, so the new row falls into
                                    ' the (PKEY, id) index entry that the loop condition counts.
                                    row.IDDB = id
                                    childTable.AddRow(row)
                                Loop While rows.Count <= skipRows
                            Else
                                row = Nothing
                            End If
                        End If
                        ' Returns the matched row, the last appended row, or Nothing when
                        ' ensureRow is False and fewer than skipRows + 1 matches exist.
                        Return row
                    End Get
                End Property


            End Class
        End Class

    End Class


End Namespace
