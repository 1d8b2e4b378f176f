Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.RELAFAML

    ''' <summary>
    ''' The main view of "PO.RELAFAML" that RELAFAMLDocument, RELAFAMLST01View and the PO.RELAFAML
    ''' layer build on: the RELAFAML table (key column PKEY) with its children RELAFAMLST01, the
    ''' author tables, CONTEXT and LISTPKEY, each linked by its REFPKEY.
    ''' </summary>
    Partial Public Class RELAFAMLView
        Inherits ObroFen.Data.Specialized.ModelView

        Public Sub New(ByVal mt As RELAFAMLTable)
            MyBase.New("RELAFAML", mt)
        End Sub

        Public Sub New(ByVal parentRow As RELAFAMLRowView, ByVal relation As ModelRelation)
            MyBase.New("RELAFAML_RELAFAML", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As RELAFAMLTable.RELAFAMLRow, ByVal relation As ModelRelation)
            MyBase.New("RELAFAML_RELAFAML", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
        End Sub

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New RELAFAMLRowView(Me, DirectCast(innerRow, RELAFAMLTable.RELAFAMLRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(RELAFAMLRowView)
            End Get
        End Property

        Public Class RELAFAMLTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ''' <summary>
            ''' Parentless, for Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RELAFAML")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The child tables come before the relations, which find them by name.
            ''' </summary>
            Public Sub New(ByVal document As RELAFAMLDocument)
                MyBase.New("RELAFAML", document)
                AddColumns()
                CreateChildTables()
                CreateRelation("RELAFAML_RELAFAMLST01", Columns.Column("PKEY"), Column("RELAFAMLST01", "REFPKEY"), True)
                CreateRelation("RELAFAML_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("RELAFAML_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
                CreateRelation("RELAFAML_CONTEXT", Columns.Column("PKEY"), Column("CONTEXT", "REFPKEY"), True)
                CreateRelation("RELAFAML_LISTPKEY", Columns.Column("PKEY"), Column("LISTPKEY", "REFPKEY"), True)
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RELAFAMLTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
            End Sub

            Protected Overridable Sub CreateChildTables()
                Dim st01Table As New RELAFAMLST01View.RELAFAMLST01Table(Me)
                Dim enidberTable As New ObroFen.Data.Specialized.USERDATAENIDBERView.USERDATAENIDBERTable(Me)
                Dim zuidberTable As New ObroFen.Data.Specialized.USERDATZUIDBERView.USERDATZUIDBERTable(Me)
                Dim contextTable As New CONTEXTTable(Me)
                Dim listPkeyTable As New LISTPKEYTable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New RELAFAMLView(Me)
                ElseIf TypeOf parentRow Is RELAFAMLRowView Then
                    Return New RELAFAMLView(DirectCast(parentRow, RELAFAMLRowView), parentRelation)
                ElseIf TypeOf parentRow Is RELAFAMLRow Then
                    Return New RELAFAMLView(DirectCast(parentRow, RELAFAMLRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RELAFAMLRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RELAFAMLRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.DBTable
                End Get
            End Property

            Public Class RELAFAMLRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As RELAFAMLTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, RELAFAMLTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, RELAFAMLTable).PKEYColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table "CONTEXT" of RELAFAMLTable: the key columns and the VALUE group.
        ''' </summary>
        Public Class CONTEXTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                MyBase.New("CONTEXT")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As RELAFAMLTable)
                MyBase.New("CONTEXT", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CONTEXTTable())
            End Function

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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CONTEXTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CONTEXTRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.XP_BaseDataTable
                End Get
            End Property

            Public Class CONTEXTRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CONTEXTTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, CONTEXTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, CONTEXTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, CONTEXTTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, CONTEXTTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, CONTEXTTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, CONTEXTTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, CONTEXTTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, CONTEXTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, CONTEXTTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, CONTEXTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, CONTEXTTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, CONTEXTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, CONTEXTTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, CONTEXTTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table "LISTPKEY" of RELAFAMLTable: the key columns and the VALUE group.
        ''' </summary>
        Public Class LISTPKEYTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                MyBase.New("LISTPKEY")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As RELAFAMLTable)
                MyBase.New("LISTPKEY", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New LISTPKEYTable())
            End Function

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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New LISTPKEYRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LISTPKEYRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.XP_BaseDataTable
                End Get
            End Property

            Public Class LISTPKEYRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As LISTPKEYTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, LISTPKEYTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, LISTPKEYTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, LISTPKEYTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, LISTPKEYTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, LISTPKEYTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, LISTPKEYTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, LISTPKEYTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, LISTPKEYTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, LISTPKEYTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, LISTPKEYTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, LISTPKEYTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, LISTPKEYTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, LISTPKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, LISTPKEYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, LISTPKEYTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, LISTPKEYTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class RELAFAMLRowView
            Inherits ObroFen.Data.ModelRowView

            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub

        End Class

    End Class

End Namespace
