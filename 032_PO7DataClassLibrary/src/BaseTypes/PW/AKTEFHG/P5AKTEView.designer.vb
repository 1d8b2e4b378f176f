Namespace BaseTypes.PW.AKTEFHG
Partial Public Class P5AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Multi users table AKTEEX01Table "
    Partial Public Class AKTEEX01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        Protected Sub New()
            MyBase.New("AKTEEX01")

            CreateUserColumns()
            AddColumns()
            InitClass()
        End Sub
        Public Sub New(ByVal parentTable As P5AKTETable)
            MyBase.New("AKTEEX01", parentTable)

#Region " User column creation "
            CreateUserColumns()
            AddColumns()
#End Region

            ' Multi Childs creation
            CreateChildTables()

            CreateRelation("AKTEEX01_AKTEEX01ST01", Columns.Column("PKEY"), Me.Column("AKTEEX01ST01", "REFPKEY"), True)
            CreateRelation("AKTEEX01_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
            CreateRelation("AKTEEX01_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("AKTEEX01_FEGRUCAPTIONIDBER", Columns.Column("PKEY"), Me.Column("FEGRUCAPTIONIDBER", "REFPKEY"), True)

            InitClass()
        End Sub

        Private Sub CreateUserColumns()
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", CType(Nothing, String)) With {.IsPKey = True}
            APNAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("APNAME", CType(Nothing, String))
            APTELColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("APTEL", CType(Nothing, String))
            APEMAILColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("APEMAIL", CType(Nothing, String))
            APBEMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("APBEM", CType(Nothing, String))
            TECHNOColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TECHNO", CType(Nothing, String))
            DESCRIPTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("DESCRIPTION", CType(Nothing, String))
            WEIGHTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("WEIGHT", CType(Nothing, Integer))
            FACTORColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FACTOR", CType(Nothing, Integer))
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("VALUE", CType(Nothing, Double))
            INTNRColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INTNR", CType(Nothing, String))
            FACHGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FACHG", CType(Nothing, String))
            ABLGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ABLG", CType(Nothing, String))
            BEMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEM", CType(Nothing, String))
            LIPROColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("LIPRO", CType(Nothing, String))
            INHRIGHTSColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INHRIGHTS", CType(Nothing, String))
            VTRGINFColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VTRGINF", CType(Nothing, String))
            LIZBEMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("LIZBEM", CType(Nothing, String))
            FEGRUBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FEGRUBER", CType(Nothing, String))
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New AKTEEX01Table()

            MyBase.Expressions.CopyTo(result.Expressions)
            MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)

            Return result
        End Function
        Protected Sub AddColumns()
            ' User columns
            Columns.Add(PKEYColumn)
            Columns.Add(APNAMEColumn)
            Columns.Add(APTELColumn)
            Columns.Add(APEMAILColumn)
            Columns.Add(APBEMColumn)
            Columns.Add(TECHNOColumn)
            Columns.Add(DESCRIPTIONColumn)
            Columns.Add(WEIGHTColumn)
            Columns.Add(FACTORColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(INTNRColumn)
            Columns.Add(FACHGColumn)
            Columns.Add(ABLGColumn)
            Columns.Add(BEMColumn)
            Columns.Add(LIPROColumn)
            Columns.Add(INHRIGHTSColumn)
            Columns.Add(VTRGINFColumn)
            Columns.Add(LIZBEMColumn)
            Columns.Add(FEGRUBERColumn)
        End Sub
        Protected Overridable Sub CreateChildTables()
            ' MUST BE CREATED BECAUSE OF GENERATED RELATIONS
            Dim subTable As P5AKTEView.AKTEEX01ST01Table = New P5AKTEView.AKTEEX01ST01Table(Me)
            Dim subTable0 As P5AKTEView.USERDATZUIDBERTable = New P5AKTEView.USERDATZUIDBERTable(Me)
            Dim subTable1 As P5AKTEView.USERDATAENIDBERTable = New P5AKTEView.USERDATAENIDBERTable(Me)
            Dim subTable2 As P5AKTEView.FEGRUCAPTIONIDBERTable = New P5AKTEView.FEGRUCAPTIONIDBERTable(Me)
        End Sub

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New AKTEEX01Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(AKTEEX01Row)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Sub
            End Get
        End Property

        Public Class AKTEEX01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As P5AKTEView.AKTEEX01Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).PKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property APNAME() As String
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).APNAMEColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).APNAMEColumn, value)
                End Set
            End Property

            Public Property APTEL() As String
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).APTELColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).APTELColumn, value)
                End Set
            End Property

            Public Property APEMAIL() As String
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).APEMAILColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).APEMAILColumn, value)
                End Set
            End Property

            Public Property APBEM() As String
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).APBEMColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).APBEMColumn, value)
                End Set
            End Property

            Public Property TECHNO() As String
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).TECHNOColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).TECHNOColumn, value)
                End Set
            End Property

            Public Property DESCRIPTION() As String
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).DESCRIPTIONColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).DESCRIPTIONColumn, value)
                End Set
            End Property

            Public Property WEIGHT() As Integer
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).WEIGHTColumn)
                End Get
                Set(value As Integer)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).WEIGHTColumn, value)
                End Set
            End Property

            Public Property FACTOR() As Integer
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).FACTORColumn)
                End Get
                Set(value As Integer)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).FACTORColumn, value)
                End Set
            End Property

            Public Property VALUE() As Double
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).VALUEColumn)
                End Get
                Set(value As Double)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).VALUEColumn, value)
                End Set
            End Property

            Public Property INTNR() As String
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).INTNRColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).INTNRColumn, value)
                End Set
            End Property

            Public Property FACHG() As String
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).FACHGColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).FACHGColumn, value)
                End Set
            End Property

            Public Property ABLG() As String
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).ABLGColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).ABLGColumn, value)
                End Set
            End Property

            Public Property BEM() As String
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).BEMColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).BEMColumn, value)
                End Set
            End Property

            Public Property LIPRO() As String
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).LIPROColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).LIPROColumn, value)
                End Set
            End Property

            Public Property INHRIGHTS() As String
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).INHRIGHTSColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).INHRIGHTSColumn, value)
                End Set
            End Property

            Public Property VTRGINF() As String
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).VTRGINFColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).VTRGINFColumn, value)
                End Set
            End Property

            Public Property LIZBEM() As String
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).LIZBEMColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).LIZBEMColumn, value)
                End Set
            End Property

            Public Property FEGRUBER() As String
                Get
                    Return Me.Get(CType(_container, P5AKTEView.AKTEEX01Table).FEGRUBERColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, P5AKTEView.AKTEEX01Table).FEGRUBERColumn, value)
                End Set
            End Property
            Public ReadOnly Property USERDATZUIDBER_Row() As P5AKTEView.USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim t As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)

                    Dim r As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Dim ri As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
                    If ri.Count = 0 Then
                        r = CType(t.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        r.PKEY = Guid.NewGuid.ToString("N")
                        r.REFPKEY = PKEY
                        t.AddRow(r)
                    Else
                        r = CType(ri(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    End If

                    Return r
                End Get
            End Property
            Public Property Author() As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With USERDATZUIDBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property Author_DESC() As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property
            Public ReadOnly Property USERDATAENIDBER_Row() As P5AKTEView.USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim t As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)

                    Dim r As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Dim ri As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
                    If ri.Count = 0 Then
                        r = CType(t.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        r.PKEY = Guid.NewGuid.ToString("N")
                        r.REFPKEY = PKEY
                        t.AddRow(r)
                    Else
                        r = CType(ri(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    End If

                    Return r
                End Get
            End Property
            Public Property LastModifiedBy() As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With USERDATAENIDBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property LastModifiedBy_DESC() As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property
            Public ReadOnly Property FEGRUCAPTIONIDBER_Row() As P5AKTEView.FEGRUCAPTIONIDBERTable.FEGRUCAPTIONIDBERRow
                Get
                    Dim t As FEGRUCAPTIONIDBERTable = CType(GetSafeChildTableProperties("FEGRUCAPTIONIDBER"), FEGRUCAPTIONIDBERTable)

                    Dim r As FEGRUCAPTIONIDBERTable.FEGRUCAPTIONIDBERRow
                    Dim ri As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
                    If ri.Count = 0 Then
                        r = CType(t.NewRow(), FEGRUCAPTIONIDBERTable.FEGRUCAPTIONIDBERRow)
                        r.PKEY = Guid.NewGuid.ToString("N")
                        r.REFPKEY = PKEY
                        t.AddRow(r)
                    Else
                        r = CType(ri(0), FEGRUCAPTIONIDBERTable.FEGRUCAPTIONIDBERRow)
                    End If

                    Return r
                End Get
            End Property
            Public Property FEGRUCAPTIONIDBER() As String
                Get
                    Return FEGRUCAPTIONIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With FEGRUCAPTIONIDBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property FEGRUCAPTIONIDBER_DESC() As String
                Get
                    Return FEGRUCAPTIONIDBER_Row.VALUE
                End Get
            End Property
        End Class

    End Class
#End Region

    Partial Public Class FEGRUCAPTIONIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "User column creation"
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", CType(Nothing, String)) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", CType(Nothing, String))
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", CType(Nothing, Integer))
        Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", CType(Nothing, String))
        Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", CType(Nothing, String))
        Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", CType(Nothing, String))
        Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", CType(Nothing, String))
        Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", CType(Nothing, String))
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", CType(Nothing, String))
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", CType(Nothing, String))
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", CType(Nothing, String))
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", CType(Nothing, String))
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", CType(Nothing, String))
#End Region

        Protected Sub New()
            MyBase.New("FEGRUCAPTIONIDBER")

            AddColumns()
            InitClass()
        End Sub
        Public Sub New(ByVal parentTable As P5AKTEView.AKTEEX01Table)
            MyBase.New("FEGRUCAPTIONIDBER", parentTable)

#Region " User column creation "
            AddColumns()
#End Region

            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New FEGRUCAPTIONIDBERTable()

            MyBase.Expressions.CopyTo(result.Expressions)
            MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)

            Return result
        End Function

    End Class

End Class
End Namespace
