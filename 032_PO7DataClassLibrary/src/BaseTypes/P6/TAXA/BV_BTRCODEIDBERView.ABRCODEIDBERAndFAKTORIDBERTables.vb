' Defines the typed tables and rows nested in the BV_BTRCODEIDBERView model view. It holds the row
' accessors of BTRCODEIDBERTable and three complete table classes, ABRCODEIDBERTable,
' FAKTORIDBERTable and FREMDWBTRIDBERTable, each with its own row class. Each table keeps its
' columns as read-only instance fields, registers them in its constructors and reports itself as a
' ReadOnly table kind. Rows hold no column references of their own: every property casts the row's
' container to its table type and passes that table's column to the base Get or Set. New rows come
' from NewRow, copies come from Clone through the parameterless constructor, and the public
' constructors pass a BV_BTRCODEIDBERTable parent to the base.
Imports ObroFen
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.TAXA


    Partial Public Class BV_BTRCODEIDBERView
        Inherits ModelView

        Partial Public Class BTRCODEIDBERTable
            Inherits Data.Specialized.ModelTable

            ' Liasse de valeur d'un code de puissance. 
            '
            'Ex. 1 CDP BT, 1 CDP HP (double tarif), 2 CDP BT (1 souterraine 1 aérien), 2 CDP HP
            Partial Public Class BTRCODEIDBERRow
                Inherits Data.ModelRow

                ''' <summary>
                ''' The properties below reach their columns through Me._container cast to
                ''' BTRCODEIDBERTable, so a row is only usable while its container is of that type;
                ''' otherwise CType throws InvalidCastException on the first property access.
                ''' </summary>
                Public Sub New(ByVal table As BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.BTRCODEIDBERTable)
                    MyBase.New(table)
                End Sub

                ' PKEY : ID du code de puissance (C601)
                Public Overloads Property PKEY() As String
                    Get
                        ' The container is cast on every call rather than cached, so the column
                        ' used is always the one owned by the row's container at that moment.
                        Return Me.Get(Of String)(CType(Me._container, BTRCODEIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' No validation or conversion happens here; the string goes straight to
                        ' the base Set(Of String) for the key column.
                        Me.Set(Of String)(CType(Me._container, BTRCODEIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY is read and written like PKEY, but in the three table classes of this
                ''' file its column is not marked IsPKey, so it is an ordinary value column there.
                ''' </summary>
                Public Overloads Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BTRCODEIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BTRCODEIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only integer column; its accessors use Get(Of Integer) and Set(Of
                ''' Integer), so the value is handled as an Integer rather than as text.
                ''' </summary>
                Public Overloads Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, BTRCODEIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, BTRCODEIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ' VALUE : colonne contenant  le code de puissance (60) 
                Public Overloads Property VALUE() As String
                    Get
                        ' The code is returned as the stored string; the row does no parsing or
                        ' range check on it.
                        Return Me.Get(Of String)(CType(Me._container, BTRCODEIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BTRCODEIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                ' VALUEFIC : colonne contenant  la désignation du code de puissance (Ex. BT) 
                Public Overloads Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BTRCODEIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BTRCODEIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                ' VALUEQMODE :  colonne contenant le type de source du  code de puissance (A, W, M ou S) 
                Public Overloads Property VALUEQMODE() As String
                    Get
                        ' The stored letter is returned as is; nothing in the row checks that it
                        ' is one of the source types listed above.
                        Return Me.Get(Of String)(CType(Me._container, BTRCODEIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BTRCODEIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ' VALUEINFOCONDPARAM: colonne contenant le code de qualité du  code de puissance (8) 
                Public Overloads Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BTRCODEIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BTRCODEIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ' VALUEDB : colonne contenant le code de signalisation du  code de puissance (ML) 
                Public Overloads Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BTRCODEIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BTRCODEIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class ABRCODEIDBERTable
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' The only column created with IsPKey set to True; every other column of this table is
            ''' a plain value column.
            ''' </summary>
            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With
            {
                .IsPKey = True
            }

            ''' <summary>
            ''' Column fields are ReadOnly instance members, so each table instance owns its own
            ''' column objects, and they cannot be replaced once the constructor has run.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)

            Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' VALUE1 exists only in this table among the three here, which gives ABRCODEIDBER nine
            ''' columns against eight for FAKTORIDBER and FREMDWBTRIDBER.
            ''' </summary>
            Public ReadOnly VALUE1Column As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)

            ''' <summary>
            ''' Parameterless constructor used by Clone; it names the table ABRCODEIDBER and gives
            ''' it no parent. VB runs field initializers right after MyBase.New returns, so the
            ''' column fields are set by the time AddColumns runs but are still Nothing while the
            ''' base constructor itself executes.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ABRCODEIDBER")

                ' Call InitClass() to assign the indexer to a column if the table is based on a complex class (case of derived class)
                Me.AddColumns()
                ' InitClass runs after AddColumns so that the column list is complete when it is
                ' called; swapping the two steps would leave Columns empty at that point.
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor for a table that belongs to a BV_BTRCODEIDBERTable; it passes the
            ''' same table name plus the parent to the base, then performs the same two setup steps
            ''' as the parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable)
                MyBase.New("ABRCODEIDBER", parentTable)

                ' Call InitClass() to assign the indexer to a column if the table is based on a complex class (case of derived class)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' The copy is built through the protected constructor, so it starts with its own
            ''' freshly created columns and no parent; the base InitClone then works on it and its
            ''' result is returned.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return MyBase.InitClone(New ABRCODEIDBERTable())
            End Function

            ''' <summary>
            ''' Registers the column fields in a fixed order: key, reference key, index, then the
            ''' value columns, with VALUE1 last. Each constructor calls it once; a second call would
            ''' pass the same column objects to Columns.Add again.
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
                Me.Columns.Add(Me.VALUE1Column)
            End Sub

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary-key column, so an initialised row
            ''' already has a key before any caller sets one; for example a row whose RowIdentifier
            ''' is 7 gets 7 as its key. A caller can still overwrite it through the PKEY property.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates the typed row for this table and passes it through MyBase.InitRow; the
            ''' result comes back as ModelRowBase, so callers cast it to ABRCODEIDBERRow to reach
            ''' the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return MyBase.InitRow(New ABRCODEIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports the row class this table produces, matching the type NewRow constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ABRCODEIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' The table reports itself as ReadOnly; FAKTORIDBERTable and FREMDWBTRIDBERTable
            ''' return the same kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ReadOnly
                End Get
            End Property

            Partial Public Class ABRCODEIDBERRow
                Inherits Data.ModelRow

                ''' <summary>
                ''' Every accessor below casts Me._container to ABRCODEIDBERTable, so the row must
                ''' stay in a table of that type or CType throws InvalidCastException.
                ''' </summary>
                Public Sub New(ByVal table As BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.ABRCODEIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Overloads Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, ABRCODEIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, ABRCODEIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Overloads Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, ABRCODEIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, ABRCODEIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Overloads Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, ABRCODEIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, ABRCODEIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Overloads Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, ABRCODEIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, ABRCODEIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Overloads Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, ABRCODEIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, ABRCODEIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Overloads Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, ABRCODEIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, ABRCODEIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Overloads Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, ABRCODEIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, ABRCODEIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Overloads Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, ABRCODEIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, ABRCODEIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 is reachable only through this row type; the FAKTORIDBER and
                ''' FREMDWBTRIDBER rows have no such property and their tables no such column.
                ''' </summary>
                Public Overloads Property VALUE1() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, ABRCODEIDBERTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, ABRCODEIDBERTable).VALUE1Column, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class FAKTORIDBERTable
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' FAKTORIDBER uses the ABRCODEIDBER column layout without VALUE1, and PKEY is again
            ''' its only IsPKey column.
            ''' </summary>
            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With
            {
                .IsPKey = True
            }

            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)

            Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parameterless constructor used by Clone; as above, the column fields are filled by
            ''' their initializers after MyBase.New and before AddColumns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FAKTORIDBER")

                ' Call InitClass() to assign the indexer to a column if the table is based on a complex class (case of derived class)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table to a BV_BTRCODEIDBERTable parent through the base constructor,
            ''' then registers the columns before InitClass runs.
            ''' </summary>
            Public Sub New(ByVal parentTable As BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable)
                MyBase.New("FAKTORIDBER", parentTable)

                ' Call InitClass() to assign the indexer to a column if the table is based on a complex class (case of derived class)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Returns a parent-less copy prepared by the base InitClone from a freshly constructed
            ''' FAKTORIDBERTable with its own column objects.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return MyBase.InitClone(New FAKTORIDBERTable())
            End Function

            ''' <summary>
            ''' Same order as ABRCODEIDBERTable up to VALUEDB; changing the order changes the
            ''' position of each column in Columns.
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
            ''' Seeds the primary-key column from RowIdentifier exactly as the other two tables do.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The returned row must be cast to FAKTORIDBERRow before its typed properties can be
            ''' used.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return MyBase.InitRow(New FAKTORIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(FAKTORIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ReadOnly
                End Get
            End Property

            Partial Public Class FAKTORIDBERRow
                Inherits Data.ModelRow

                ''' <summary>
                ''' Accessors below cast Me._container to FAKTORIDBERTable and fail with
                ''' InvalidCastException if the container is of another type.
                ''' </summary>
                Public Sub New(ByVal table As BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.FAKTORIDBERTable)
                    MyBase.New(table)
                End Sub

                ' PKEY : ID du facteur associé à la puissance  
                Public Overloads Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FAKTORIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, FAKTORIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Overloads Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FAKTORIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, FAKTORIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Overloads Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, FAKTORIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, FAKTORIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ' VALUE :  colonne contenant  le facteur associé à la puissance (attention: valeur entière où la virgule est implicite, signe négatif en complément à 2) 
                Public Overloads Property VALUE() As String
                    Get
                        ' The factor is returned as the raw stored string; no decimal placement or
                        ' sign conversion happens in this row, so callers have to apply the
                        ' encoding described above themselves.
                        Return Me.Get(Of String)(CType(Me._container, FAKTORIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, FAKTORIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                ' VALUEFIC : colonne obsolète dans cette vue
                Public Overloads Property VALUEFIC() As String
                    Get
                        ' The column is still registered by AddColumns, so it keeps its slot in
                        ' the table and these accessors still read and write it.
                        Return Me.Get(Of String)(CType(Me._container, FAKTORIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, FAKTORIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                ' VALUEQMODE :  colonne contenant le code de qualité de modification du facteur associé (M, C , S, V ou I)  
                Public Overloads Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FAKTORIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Any string is stored; the row does not restrict the value to the listed
                        ' modification codes.
                        Me.Set(Of String)(CType(Me._container, FAKTORIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Overloads Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FAKTORIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, FAKTORIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ' VALUEDB :  colonne contenant le code de signalisation qui est "ZE"  
                Public Overloads Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FAKTORIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        ' The "ZE" value is not enforced here; the setter stores whatever string
                        ' it is given.
                        Me.Set(Of String)(CType(Me._container, FAKTORIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class FREMDWBTRIDBERTable
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' FREMDWBTRIDBER has the same eight columns as FAKTORIDBER, with PKEY as its only
            ''' IsPKey column.
            ''' </summary>
            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With
            {
                .IsPKey = True
            }

            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)

            Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parameterless constructor used by Clone, naming the table FREMDWBTRIDBER with no
            ''' parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FREMDWBTRIDBER")

                ' Call InitClass() to assign the indexer to a column if the table is based on a complex class (case of derived class)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Passes the name and the BV_BTRCODEIDBERTable parent to the base, then runs
            ''' AddColumns before InitClass for the same reason as in the other tables.
            ''' </summary>
            Public Sub New(ByVal parentTable As BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable)
                MyBase.New("FREMDWBTRIDBER", parentTable)

                ' Call InitClass() to assign the indexer to a column if the table is based on a complex class (case of derived class)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Clones through the protected constructor, so the copy owns new column objects and
            ''' has no parent until the base InitClone handles it.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return MyBase.InitClone(New FREMDWBTRIDBERTable())
            End Function

            ''' <summary>
            ''' All eight columns are registered even though the row class exposes typed properties
            ''' for only three of them.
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
            ''' Like the other tables, fills the primary-key column from RowIdentifier and returns
            ''' the same row object.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row comes back typed as ModelRowBase and needs a cast to FREMDWBTRIDBERRow for
            ''' its properties.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return MyBase.InitRow(New FREMDWBTRIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(FREMDWBTRIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as ReadOnly, the same kind as the other two tables in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ReadOnly
                End Get
            End Property

            Partial Public Class FREMDWBTRIDBERRow
                Inherits Data.ModelRow

                ''' <summary>
                ''' Accessors below cast Me._container to FREMDWBTRIDBERTable, so the row is usable
                ''' only while it sits in a table of that type.
                ''' </summary>
                Public Sub New(ByVal table As BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.FREMDWBTRIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Overloads Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FREMDWBTRIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, FREMDWBTRIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Overloads Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FREMDWBTRIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, FREMDWBTRIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This row declares typed properties only for PKEY, REFPKEY and IDX; the five
                ''' value columns its table registers have no property in this class.
                ''' </summary>
                Public Overloads Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, FREMDWBTRIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, FREMDWBTRIDBERTable).IDXColumn, value)
                    End Set
                End Property

            End Class
        End Class


    End Class


End Namespace
