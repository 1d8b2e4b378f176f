Imports ObroFen


Namespace BaseTypes.PI.LETT

    ''' <summary>
    ''' Read-only projection of LETTST05ST01Table that exposes a single view column, CITVALUE. Every
    ''' constructor names the view "LETTST05_LETTST05ST01", so all instances share one view name
    ''' whether they are standalone or scoped to a parent row.
    ''' </summary>
    Public Class LETTST05ST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Standalone view over a whole table. CreateView uses this constructor when no parent row
        ''' is given.
        ''' </summary>
        Public Sub New(ByVal mt As LETTST05ST01Table)
            MyBase.New("LETTST05" & "_" & LETTST05ST01Table.TABLENAME, mt)
        End Sub
        ''' <summary>
        ''' Scopes the view to the children of a LETTST05 row view through the given relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As LETTST05View.LETTST05RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("LETTST05" & "_" & LETTST05ST01Table.TABLENAME, parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same scoping as above, but starting from the raw LETTST05 row instead of its row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As LETTST05View.LETTST05Table.LETTST05Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("LETTST05" & "_" & LETTST05ST01Table.TABLENAME, parentRow, relation)
        End Sub

        ''' <summary>
        ''' Parent row of this same type, so LETTST05ST01 rows can be nested under other
        ''' LETTST05ST01 rows through a self-relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As LETTST05ST01View.LETTST05ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("LETTST05" & "_" & LETTST05ST01Table.TABLENAME, parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As LETTST05ST01View.LETTST05ST01Table.LETTST05ST01Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("LETTST05" & "_" & LETTST05ST01Table.TABLENAME, parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks the table up by TABLENAME and wraps only its CITVALUE column, under the name
        ''' "LETTST05ST01_CITVALUE". PKEY, the reference keys, IDX and the user fields stay in the
        ''' table but are not visible through this view.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mt As LETTST05ST01Table

            mt = Tables.Value(LETTST05ST01Table.TABLENAME)

            _LETTST05ST01_CITVALUEColumn = New Data.Generic.ModelColumn(Of String, String)(LETTST05ST01Table.TABLENAME & "_" & LETTST05ST01Table.CITVALUEColumnName, mt.CITVALUEColumn)

            Columns.Add(_LETTST05ST01_CITVALUEColumn)
        End Sub

        ''' <summary>
        ''' Stays Nothing until CreateColumns has run. The row view's CITVALUE property reads this
        ''' column, so it depends on that call having happened.
        ''' </summary>
        Protected _LETTST05ST01_CITVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Public ReadOnly Property LETTST05ST01_CITVALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._LETTST05ST01_CITVALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' The DirectCast fails with InvalidCastException if the inner row comes from any other
        ''' table type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New LETTST05ST01RowView(Me, DirectCast(innerRow, LETTST05ST01Table.LETTST05ST01Row))
        End Function
        ''' <summary>
        ''' Must agree with the type that NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(LETTST05ST01RowView)
            End Get
        End Property


        ''' <summary>
        ''' Backing table with seven columns: four string keys, two string user fields, an Integer
        ''' IDX and the string CITVALUE.
        ''' </summary>
        Public Class LETTST05ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Both constructors pass the same text as a literal, so a rename has to change all
            ''' three places.
            ''' </summary>
            Public Const TABLENAME As String = "LETTST05ST01"

            Public Const PKEYColumnName As String = "PKEY"
            Public Const USERDATZUIDBERColumnName As String = "USERDATZUIDBER"
            Public Const USERDATAENIDBERColumnName As String = "USERDATAENIDBER"
            Public Const REFPKEYColumnName As String = "REFPKEY"
            Public Const REFPKEYMAINColumnName As String = "REFPKEYMAIN"
            Public Const IDXColumnName As String = "IDX"
            Public Const CITVALUEColumnName As String = "CITVALUE"


            ''' <summary>
            ''' Parameterless constructor, reached only through Clone here. In VB the column field
            ''' initializers run before this body, so AddColumns never adds Nothing.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LETTST05ST01")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Used when the table is created under a LETTST05 parent table. It builds its columns
            ''' exactly as the protected constructor does.
            ''' </summary>
            Public Sub New(ByVal parentTable As LETTST05View.LETTST05Table)
                MyBase.New("LETTST05ST01", parentTable)

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the parentless constructor, and InitClone then fills it from
            ''' this table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New LETTST05ST01Table())
            End Function

            ''' <summary>
            ''' Adds the columns in a fixed order, PKEY first and CITVALUE last, so any
            ''' position-based access follows this sequence.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(CITVALUEColumn)
            End Sub

            ''' <summary>
            ''' Checks the parent in a fixed order: Nothing gives a standalone view, then come the
            ''' two LETTST05 parent types, then the two self-nested types. Any other parent falls
            ''' through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New LETTST05ST01View(Me)
                ElseIf TypeOf parentRow Is LETTST05View.LETTST05RowView Then
                    Return New LETTST05ST01View(DirectCast(parentRow, LETTST05View.LETTST05RowView), parentRelation)
                ElseIf TypeOf parentRow Is LETTST05View.LETTST05Table.LETTST05Row Then
                    Return New LETTST05ST01View(DirectCast(parentRow, LETTST05View.LETTST05Table.LETTST05Row), parentRelation)
                ElseIf TypeOf parentRow Is LETTST05ST01RowView Then
                    Return New LETTST05ST01View(DirectCast(parentRow, LETTST05ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is LETTST05ST01Table.LETTST05ST01Row Then
                    Return New LETTST05ST01View(DirectCast(parentRow, LETTST05ST01Table.LETTST05ST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            ''' <summary>
            ''' PKEY is the only column flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)(PKEYColumnName) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New Data.Generic.ModelColumn(Of String)(USERDATZUIDBERColumnName)
            Public ReadOnly USERDATAENIDBERColumn As New Data.Generic.ModelColumn(Of String)(USERDATAENIDBERColumnName)
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)(REFPKEYColumnName)
            Public ReadOnly REFPKEYMAINColumn As New Data.Generic.ModelColumn(Of String)(REFPKEYMAINColumnName)
            ''' <summary>
            ''' IDX is the only non-string column. Its typed accessor returns Integer.
            ''' </summary>
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)(IDXColumnName)
            Public ReadOnly CITVALUEColumn As New Data.Generic.ModelColumn(Of String)(CITVALUEColumnName)

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary-key column, so every row made by
            ''' NewRow has a key before the caller sets any field.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Every new row goes through InitRow, which means no row leaves here without its key
            ''' filled in.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New LETTST05ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LETTST05ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as the General kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.General
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Each property casts the owning container to LETTST05ST01Table and reads
            ''' or writes the matching column field, so a row held by any other container fails on
            ''' the cast.
            ''' </summary>
            Public Class LETTST05ST01Row
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As LETTST05ST01Table)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, LETTST05ST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(Me._container, LETTST05ST01Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, LETTST05ST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(Me._container, LETTST05ST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, LETTST05ST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(Me._container, LETTST05ST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, LETTST05ST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(Me._container, LETTST05ST01Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, LETTST05ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(Me._container, LETTST05ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(Me._container, LETTST05ST01Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(Me._container, LETTST05ST01Table).IDXColumn, value)
                    End Set
                End Property
                Public Property CITVALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, LETTST05ST01Table).CITVALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(Me._container, LETTST05ST01Table).CITVALUEColumn, value)
                    End Set
                End Property
            End Class

        End Class

        ''' <summary>
        ''' Row as seen through the view. It exposes only CITVALUE, resolved through the view's
        ''' column rather than the table's.
        ''' </summary>
        Public Class LETTST05ST01RowView
            Inherits ObroFen.Data.ModelRowView

            Public Sub New(ByVal container As LETTST05ST01View, ByVal innerRow As LETTST05ST01Table.LETTST05ST01Row)
                MyBase.New(container, innerRow)
            End Sub

            ''' <summary>
            ''' The DisplayName shows the short name "CITVALUE" instead of the prefixed property
            ''' name.
            ''' </summary>
            <System.ComponentModel.DisplayName("CITVALUE")>
            Public Property LETTST05ST01_CITVALUE As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, LETTST05ST01View).LETTST05ST01_CITVALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(Me._container, LETTST05ST01View).LETTST05ST01_CITVALUEColumn, value)
                End Set
            End Property

        End Class


    End Class

End Namespace
