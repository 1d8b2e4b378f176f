' Defines a view over the SORTKYBER table, which holds eight columns per row, and republishes five
' of its string columns under names prefixed with "SORTKYBER_". CreateView on the table picks the
' right view constructor from the parent row's type, and every view constructor passes the name
' "TAXA_SORTKYBER" to the base. When the base asks for columns, CreateColumns finds the table
' under the key "SORTKYBER" and wraps its value columns. Rows created by the table get their
' primary key from InitRow. Row views read and write only through the view's wrapped columns,
' while table rows use the table's own column fields.
Namespace BaseTypes.P6.TAXA

    ''' <summary>
    ''' Bridge Table between TAXA and SORTKYBER
    ''' </summary>
    Public Class SORTKYBERView
        Inherits ObroFen.Data.Specialized.ModelView

        'Spalten, die durch Filter und/oder Ableitung entstehen-----------------------------
        Protected _SORTKYBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Each of these fields stays Nothing until CreateColumns assigns it, and the read-only
        ''' properties below return the field as it is, so reading one earlier yields Nothing.
        ''' </summary>
        Protected _SORTKYBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _SORTKYBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _SORTKYBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _SORTKYBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


        ''' <summary>
        ''' Builds a view with no parent row, which is what CreateView returns when it gets Nothing
        ''' as parent; all five constructors share the view name "TAXA_SORTKYBER".
        ''' </summary>
        Public Sub New(ByVal mt As SORTKYBERTable)
            MyBase.New("TAXA_SORTKYBER", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads each match one TypeOf branch in SORTKYBERTable.CreateView,
        ''' which casts the row before calling here so the right overload is chosen at compile time.
        ''' </summary>
        Public Sub New(ByVal parentRow As TAXAView.TAXARowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("TAXA_SORTKYBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TAXAView.TAXATable.TAXARow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("TAXA_SORTKYBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As SORTKYBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("TAXA_SORTKYBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As SORTKYBERTable.SORTKYBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("TAXA_SORTKYBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' The CType requires the entry stored under "SORTKYBER" to be a SORTKYBERTable, the same
        ''' name its constructors pass to the base. Only the five value columns are wrapped, so
        ''' PKEY, REFPKEY and IDX are not reachable through this view. Each wrapper takes the table
        ''' column and a prefixed name, for example VALUEFIC becomes SORTKYBER_VALUEFIC.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mt As SORTKYBERTable = CType(Me._tables("SORTKYBER"), SORTKYBERTable)

            ' The field is assigned before the column is added, because the typed properties and
            ' SORTKYBERRowView read these fields rather than looking columns up by name.
            Me._SORTKYBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SORTKYBER_VALUE", mt.VALUEColumn)
            Me.Columns.Add(Me._SORTKYBER_VALUEColumn)

            Me._SORTKYBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SORTKYBER_VALUEFIC", mt.VALUEFICColumn)
            Me.Columns.Add(Me._SORTKYBER_VALUEFICColumn)

            Me._SORTKYBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SORTKYBER_VALUEQMODE", mt.VALUEQMODEColumn)
            Me.Columns.Add(Me._SORTKYBER_VALUEQMODEColumn)

            Me._SORTKYBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SORTKYBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._SORTKYBER_VALUEINFOCONDPARAMColumn)

            Me._SORTKYBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SORTKYBER_VALUEDB", mt.VALUEDBColumn)
            Me.Columns.Add(Me._SORTKYBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Returns the field set in CreateColumns; the row view's SORTKYBER_VALUE property goes
        ''' through this getter on every read and write.
        ''' </summary>
        Public ReadOnly Property SORTKYBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._SORTKYBER_VALUEColumn
            End Get
        End Property


        Public ReadOnly Property SORTKYBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._SORTKYBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property SORTKYBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._SORTKYBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property SORTKYBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._SORTKYBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property


        Public ReadOnly Property SORTKYBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._SORTKYBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The inner row must be a SORTKYBERRow, or the CType throws InvalidCastException; the
        ''' wrapper gets this view as its container, which SORTKYBERRowView later casts back to
        ''' SORTKYBERView.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New SORTKYBERRowView(Me, CType(innerRow, SORTKYBERTable.SORTKYBERRow))
        End Function

        ''' <summary>
        ''' Kept in step with the type NewRow builds, so a change to one must be made to the other.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(SORTKYBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' IDX is the only Integer column; the other seven are strings, and PKEY is the one flagged
        ''' with IsPKey.
        ''' </summary>
        Public Class SORTKYBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            'SpaltenDefinitionen---------------------------------------------------------------
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")


            'Konstruktor der Basisklasse mit Vorgabe des TabellenNamens------------------------
            Protected Sub New()
                ' The parameterless constructor is protected and is the one Clone uses; both
                ' constructors run AddColumns and then InitClass in the same order.
                MyBase.New("SORTKYBER")

                'Die Spalten eintragen in _columns---------- ------------------------------------
                Me.AddColumns()
                'Und dann noch die abgeleiteten Initialisierungen durchführen----------------------
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Differs from the protected constructor only by handing the parent TAXA table to the
            ''' base.
            ''' </summary>
            Public Sub New(ByVal parentTable As TAXAView.TAXATable)
                MyBase.New("SORTKYBER", parentTable)
                Me.AddColumns()
                Me.InitClass()
            End Sub


            ''' <summary>
            ''' A fresh table from the protected constructor already has its eight columns
            ''' registered before InitClone receives it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New SORTKYBERTable())
            End Function


            ''' <summary>
            ''' The same column instances held in the public fields are registered, so reaching a
            ''' column through a field or through Columns gives one object. Keys come first, then
            ''' the five value columns in the order the view later wraps them.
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
            ''' Dispatch rules: Nothing gives an unparented view; a TAXARowView, TAXARow,
            ''' SORTKYBERRowView or SORTKYBERRow parent gets the matching constructor together with
            ''' parentRelation; any other row type falls through to the base implementation. For
            ''' example, a TAXARow parent is cast and reaches the TAXARow overload.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, _
            ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New SORTKYBERView(Me)
                ElseIf TypeOf parentRow Is TAXAView.TAXARowView Then
                    Return New SORTKYBERView(CType(parentRow, TAXAView.TAXARowView), parentRelation)
                ElseIf TypeOf parentRow Is TAXAView.TAXATable.TAXARow Then
                    Return New SORTKYBERView(CType(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
                ElseIf TypeOf parentRow Is SORTKYBERRowView Then
                    Return New SORTKYBERView(CType(parentRow, SORTKYBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is SORTKYBERTable.SORTKYBERRow Then
                    Return New SORTKYBERView(CType(parentRow, SORTKYBERTable.SORTKYBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Initialisiert eine <see cref="ObroFen.Data.ModelRow">ModelRow</see>
            ''' </summary>
            ''' <param name="result">Die zu initialisierende ModelRow</param>
            ''' <returns>Die initialisierte Row</returns>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                'Primärschlüssel setzen-----------------------------------------------------------------
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                ' Each row passing through here leaves with its primary key column already holding
                ' the row's RowIdentifier.
                Return result
            End Function

            ''' <summary>
            ''' Erzeugt eine neue Row für diese Tabelle
            ''' </summary>
            ''' <returns>Die erzeugte Row</returns>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' New rows are always routed through InitRow, so a row created here never comes
                ' back with an empty key column.
                Return InitRow(New SORTKYBERRow(Me))
            End Function


            ''' <summary>
            ''' Der Typ der in dieser Table erzeugten Rows
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(SORTKYBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as subjoined; the view's own constructors give no table kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.subjoined
                End Get
            End Property

            ''' <summary>
            ''' Every property casts _container to SORTKYBERTable and uses that table's column
            ''' field, so accessing a property on a row held by another container type throws
            ''' InvalidCastException.
            ''' </summary>
            Public Class SORTKYBERRow
                Inherits ObroFen.Data.ModelRow


                Public Sub New(ByVal table As SORTKYBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The getter returns the value InitRow stored from RowIdentifier unless the setter
                ''' has since replaced it.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, SORTKYBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SORTKYBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, SORTKYBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SORTKYBERTable).REFPKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Typed Integer, matching the ModelColumn(Of Integer) declared for IDX on the
                ''' table.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(Me._container, SORTKYBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(Me._container, SORTKYBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads the same VALUEColumn instance that the view wraps as SORTKYBER_VALUE.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(Me._container, SORTKYBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SORTKYBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(Me._container, SORTKYBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SORTKYBERTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(Me._container, SORTKYBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SORTKYBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(Me._container, SORTKYBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SORTKYBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(Me._container, SORTKYBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SORTKYBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class 'SORTKYBERRow
        End Class 'SORTKYBERTable

        ''' <summary>
        ''' Each property casts _container to SORTKYBERView and goes through the prefixed columns
        ''' built in CreateColumns, so a row view only works inside a SORTKYBERView. The DisplayName
        ''' attributes do not always follow the property names; see the notes on each.
        ''' </summary>
        Public Class SORTKYBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' The display name here is SORTKYBER_DESC, not the property name SORTKYBER_VALUE, so
            ''' anything keyed on display names sees SORTKYBER_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("SORTKYBER_DESC")> _
            Public Property SORTKYBER_VALUE() As String
                Get
                    Return Me.Get(CType(Me._container, SORTKYBERView).SORTKYBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, SORTKYBERView).SORTKYBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Display name drops the prefix and matches the table column name VALUEFIC.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")> _
            Public Property SORTKYBER_VALUEFIC() As String
                Get
                    Return Me.Get(CType(Me._container, SORTKYBERView).SORTKYBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, SORTKYBERView).SORTKYBER_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Display name drops the prefix and matches the table column name VALUEQMODE.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEQMODE")> _
            Public Property SORTKYBER_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(Me._container, SORTKYBERView).SORTKYBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, SORTKYBERView).SORTKYBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Display name drops the prefix and matches the table column name VALUEINFOCONDPARAM.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
            Public Property SORTKYBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(Me._container, SORTKYBERView).SORTKYBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, SORTKYBERView).SORTKYBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name is SORTKYBER, the same string as the table name, rather than
            ''' VALUEDB or SORTKYBER_VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("SORTKYBER")> _
            Public Property SORTKYBER_VALUEDB() As String
                Get
                    Return Me.Get(CType(Me._container, SORTKYBERView).SORTKYBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, SORTKYBERView).SORTKYBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
