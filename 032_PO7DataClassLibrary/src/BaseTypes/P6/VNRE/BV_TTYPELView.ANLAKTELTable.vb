' Defines the ANLAKTEL child table of BV_TTYPELView and the ANLAKTELRow type it produces. Both
' constructors create the same eight column objects, add them to Columns in a fixed order and then
' call InitClass; only the public one hands a parent table to the base class. NewRow builds an
' ANLAKTELRow and passes it through InitRow, which seeds its primary key from the row identifier.
' Each ANLAKTELRow property reaches its column by casting the row's container back to
' ANLAKTELTable. BV_TTYPELRow.ANLAKTEL_Row finds a parent's ANLAKTEL row by matching the parent's
' PKEY against REFPKEY here.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Namespace BaseTypes.P6.VNRE

    Partial Public Class BV_TTYPELView

        Public Class ANLAKTELTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ' Field mapping
            Public Readonly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Links a child row to its BV_TTYPEL parent. BV_TTYPELRow.ANLAKTEL_Row stores the
            ''' parent's PKEY here and finds the child again through an index on this column, and
            ''' BV_TTYPELTable joins its BV_TTYPEL_ANLAKTEL relation to it by the literal name
            ''' REFPKEY.
            ''' </summary>
            Public Readonly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' The only non-string column; its default is 0 rather than Nothing, so a new row reads
            ''' IDX = 0 until something assigns it.
            ''' </summary>
            Public Readonly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' Paired with VALUEDB: when VALUEDB changes, the BV_TTYPELRow.ANLAKTEL setter writes
            ''' the same text here, and ANLAKTEL_DESC reads this column back.
            ''' </summary>
            Public Readonly VALUEColumn As ModelColumn(Of String)
            Public Readonly VALUEFICColumn As ModelColumn(Of String)
            Public Readonly VALUEQMODEColumn As ModelColumn(Of String)
            Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public Readonly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Reached only through Clone. It gives the base class just the table name and no
            ''' parent table, and otherwise builds the same columns as the public constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ANLAKTEL")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)


                ' AddColumns adds the fields assigned above, so it has to come after them or it
                ' would pass Nothing to Columns.Add; InitClass runs once the column set is
                ' complete.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from BV_TTYPELTable.CreateChildTables with the owning table. The name
            ''' ANLAKTEL is the key used by GetSafeChildTableProperties, by Me.Column in the
            ''' relation set-up and by the view's _tables lookup, so all of them must agree with it.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_TTYPELTable)
                MyBase.New("ANLAKTEL", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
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

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Builds a bare table through the protected constructor and returns whatever the
                ' base InitClone makes of it.
                Return MyBase.InitClone(New ANLAKTELTable())
            End Function


            ''' <summary>
            ''' Declared Overloads with the same empty signature as a base AddColumns would have, so
            ''' it hides that version instead of overriding it; the constructors call it directly
            ''' and get this one.
            ''' </summary>
            Protected Overloads Sub AddColumns()

                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub


            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' Every row from NewRow gets RowIdentifier as its primary key here; for rows that
                ' BV_TTYPELRow.ANLAKTEL_Row creates itself, PKEY is then overwritten with a GUID.
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ANLAKTELRow(Me))
            End Function

            ' Row type
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(ANLAKTELRow)
                End Get
            End Property

            ' table type
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.childTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties are thin wrappers over the base Get and Set with this
            ''' table's column fields.
            ''' </summary>
            Public Class ANLAKTELRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ANLAKTELTable)
                    MyBase.New(table)
                End Sub


                Public Property PKEY As String
                    Get
                        ' Each accessor casts _container to ANLAKTELTable to reach the column
                        ' field, so a row held by any other container type makes the CType throw
                        ' InvalidCastException.
                        Return Me.Get(Of String)(CType(_container, BV_TTYPELView.ANLAKTELTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BV_TTYPELView.ANLAKTELTable).PKEYColumn, value)
                    End Set
                End Property


                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BV_TTYPELView.ANLAKTELTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BV_TTYPELView.ANLAKTELTable).REFPKEYColumn, value)
                    End Set
                End Property


                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, BV_TTYPELView.ANLAKTELTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, BV_TTYPELView.ANLAKTELTable).IDXColumn, value)
                    End Set
                End Property


                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BV_TTYPELView.ANLAKTELTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BV_TTYPELView.ANLAKTELTable).VALUEColumn, value)
                    End Set
                End Property


                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BV_TTYPELView.ANLAKTELTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BV_TTYPELView.ANLAKTELTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BV_TTYPELView.ANLAKTELTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BV_TTYPELView.ANLAKTELTable).VALUEQMODEColumn, value)
                    End Set
                End Property


                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BV_TTYPELView.ANLAKTELTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BV_TTYPELView.ANLAKTELTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BV_TTYPELView.ANLAKTELTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BV_TTYPELView.ANLAKTELTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class

        End Class

    End Class

End Namespace
