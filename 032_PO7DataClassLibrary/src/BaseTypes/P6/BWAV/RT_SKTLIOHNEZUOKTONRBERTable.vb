' Defines the table behind the RT_SKTLIOHNEZUOKTONRBER view: eight typed columns, a row class with
' matching properties, and the factory methods the data framework calls to make rows, clones and
' views. Each constructor builds the column objects, registers them through AddColumns and then
' calls InitClass, and any new constructor must keep that order. NewRow passes each fresh row
' through InitRow, which seeds its primary key from the row identifier. CreateView picks a view
' constructor by the runtime type of the parent row, so the table can hang under a BWAV row or
' under one of its own rows.
Namespace BaseTypes.P6.BWAV
    
    Partial Public Class RT_SKTLIOHNEZUOKTONRBERView
        
        ''' <summary>
        ''' Rows are keyed by PKEY and carry a REFPKEY string and an integer IDX besides the five
        ''' value columns that the view exposes.
        ''' </summary>
        Public Class RT_SKTLIOHNEZUOKTONRBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            
            ''' <summary>
            ''' The only column flagged as primary key; InitRow fills the framework's primary key
            ''' column with the row identifier.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            
            ''' <summary>
            ''' Parameterless form used by Clone, which can reach it from inside the class even
            ''' though it is Protected; it is not tied to a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RT_SKTLIOHNEZUOKTONRBER")
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns reads the column fields, so it must run after all eight are assigned;
                ' calling it earlier would register Nothing entries.
                Me.AddColumns
                Me.InitClass
            End Sub
            
            ''' <summary>
            ''' Ties the table to a parent BWAV table under the same table name that the view's
            ''' CreateColumns later looks up.
            ''' </summary>
            Public Sub New(ByVal parentTable As BWAVView.BWAVTable)
                MyBase.New("RT_SKTLIOHNEZUOKTONRBER", parentTable)
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns
                Me.InitClass
            End Sub
            
            ''' <summary>
            ''' Builds a fresh parentless instance with its own column objects and hands it to
            ''' InitClone to produce the copy.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERTable)
            End Function
            
            Protected Sub AddColumns()
                ' Registration order here fixes the order in Columns: PKEY, REFPKEY, IDX, then the
                ' five value columns.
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
            ''' Checks run top to bottom and the first matching type wins; for example a BWAVRowView
            ''' parent gets a child view bound through parentRelation, while a Nothing parent gets a
            ''' root view over this table with the relation ignored. Any other parent type falls
            ''' back to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    Return New RT_SKTLIOHNEZUOKTONRBERView(Me)
                End If
                If (TypeOf parentRow Is BWAVView.BWAVRowView) Then
                    Return New RT_SKTLIOHNEZUOKTONRBERView(DirectCast(parentRow, BWAVView.BWAVRowView), parentRelation)
                End If
                If (TypeOf parentRow Is BWAVView.BWAVTable.BWAVRow) Then
                    Return New RT_SKTLIOHNEZUOKTONRBERView(DirectCast(parentRow, BWAVView.BWAVTable.BWAVRow), parentRelation)
                End If
                ' Rows of this same table can act as parents, so the view can nest under itself.
                If (TypeOf parentRow Is RT_SKTLIOHNEZUOKTONRBERRowView) Then
                    Return New RT_SKTLIOHNEZUOKTONRBERView(DirectCast(parentRow, RT_SKTLIOHNEZUOKTONRBERRowView), parentRelation)
                End If
                If (TypeOf parentRow Is RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow) Then
                    Return New RT_SKTLIOHNEZUOKTONRBERView(DirectCast(parentRow, RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every new row starts with its primary key equal to its RowIdentifier, so a row
                ' has a key before any caller assigns one; setting PKEY afterwards overwrites it.
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            
            ''' <summary>
            ''' Returns the typed row only after InitRow has set its key.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New RT_SKTLIOHNEZUOKTONRBERRow(Me))
            End Function
            
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Reports this table as the DICT kind to code that branches on
            ''' PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DICT
                End Get
            End Property
            
            ''' <summary>
            ''' Typed row stored in the table; each property reaches the table's column objects
            ''' through _container, so the DirectCast fails if the row's container is another table
            ''' type.
            ''' </summary>
            Public Class RT_SKTLIOHNEZUOKTONRBERRow
                Inherits ObroFen.Data.ModelRow
                
                Public Sub New(ByVal table As RT_SKTLIOHNEZUOKTONRBERTable)
                    MyBase.New(table)
                End Sub
                
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERTable).PKEYColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERTable).PKEYColumn, value)
                    End Set
                End Property
                
                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERTable).REFPKEYColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' Typed as Integer to match IDXColumn, the only non-string column.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERTable).IDXColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERTable).IDXColumn, value)
                    End Set
                End Property
                
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERTable).VALUEColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERTable).VALUEColumn, value)
                    End Set
                End Property
                
                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERTable).VALUEFICColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                
                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERTable).VALUEDBColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
    End Class
End Namespace
