' Exposes typed properties over the columns of a row in the USERDATAENIDBERTable nested in
' P5AKTEView. No property holds data of its own. Each one casts the row's _container to the owning
' table, takes that table's column object and passes it to the inherited Get or Set. A row can
' therefore be read or written only once _container refers to a USERDATAENIDBERTable. The partial
' declarations let other files add members to the same nested classes.
Namespace BaseTypes.PW.AKTE
Partial Public Class P5AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

#Region "Properties"

            ''' <summary>
            ''' IDX is the only Integer property and all the others are String, so whatever Get
            ''' returns for IDXColumn must convert to Integer when read.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    ' DirectCast throws InvalidCastException when _container is another kind of
                    ' container. If _container is Nothing, the cast yields Nothing and reading
                    ' IDXColumn throws NullReferenceException. The same holds for every accessor
                    ' in this class.
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    ' Set receives the column object taken from the same table instance the row is
                    ' attached to, not a column name.
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB are matched one for one by VALUE,
            ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB further down, and each property
            ''' maps to its own column.
            ''' </summary>
            Public Property ID As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(ByVal newValue As String)
                    ' The setter parameter is named newValue because Visual Basic names are
                    ' case-insensitive, so a parameter called value would share its name with the
                    ' VALUE property.
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, newValue)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' As with every setter here, the new value is stored only through Set on the
                    ' row. The property keeps no copy of its own, so a later read returns whatever
                    ' Get yields for VALUEDBColumn.
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

#End Region 'Properties
        End Class

    End Class

End Class
End Namespace
