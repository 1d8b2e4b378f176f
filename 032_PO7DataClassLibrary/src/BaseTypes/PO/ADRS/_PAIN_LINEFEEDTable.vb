' Description : Table Class BaseType _PAIN_LINEFEED(PO)

Imports System

Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.ADRS

    Partial Public Class _PAIN_PAINST01View

        ''' <summary>
        ''' A table of eight columns that is created as a child of _PAIN_PAINST01Table. Its REFPKEY
        ''' column is joined to the parent's PKEY by the PAINST01_LINEFEED relation that the
        ''' parent's constructor builds. The parent's _PAIN_LINEFEED_Row accessor reads the first
        ''' row matching a parent's key, so the parent uses one row per parent key.
        ''' </summary>
        Public Class _PAIN_LINEFEEDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            '''''''''' Spaltendeklaration

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Holds the PKEY of the owning _PAIN_PAINST01 row. The parent's accessor sets it on
            ''' rows it creates and finds rows through an index on this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' The parent row's _PAIN_LINEFEED_DESC reads this field. The parent's _PAIN_LINEFEED
            ''' setter copies into it every value it writes to VALUEDB.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            ''' <summary>
            ''' The parent row's _PAIN_LINEFEED property reads and writes this field. Its setter
            ''' compares against this value before touching both VALUEDB and VALUE.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''''''''''''''''''''''''''
            ' Konstruktoren
            ''''''''''''''''''''''''''

            Protected Sub New()
                ' A parameterless, protected constructor that passes only the table name and no
                ' parent. Clone uses it.
                MyBase.New("_PAIN_LINEFEED")

                ' The column objects must exist before AddColumns runs. AddColumns adds these
                ' fields, and they would still be Nothing if it ran first.
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                ' Only PKEY is flagged as key. InitRow later writes each new row's RowIdentifier
                ' into the base's PrimaryKeyColumn.
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' AddColumns comes before InitClass, so the columns are already registered when
                ' the base initialisation runs.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The parent's CreateChildTables calls this constructor and keeps no reference to the
            ''' result. This table is reachable from the parent only through what the base
            ''' constructor does with parentTable, and the parent later finds it by the name
            ''' "_PAIN_LINEFEED".
            ''' </summary>
            Public Sub New(ByVal parentTable As _PAIN_PAINST01View._PAIN_PAINST01Table)
                MyBase.New("_PAIN_LINEFEED", parentTable)

                ' Repeats the column setup of the protected constructor. The two lists must stay
                ' identical, or clones and parented tables will have different columns.
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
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
            ''' Builds a fresh parentless instance through the protected constructor, with the same
            ''' columns, and hands it to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New _PAIN_LINEFEEDTable)
            End Function

            ''' <summary>
            ''' Adds columns to _PAIN_LINEFEEDTable
            ''' </summary>
            Protected Sub AddColumns()
                ' The order of these calls fixes the order of the columns in the table.
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.VALUEColumn)
                Columns.Add(Me.VALUEFICColumn)
                Columns.Add(Me.VALUEQMODEColumn)
                Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Every row from NewRow starts with its key column set to its RowIdentifier. The
            ''' parent's _PAIN_LINEFEED_Row then overwrites PKEY with a GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Create a new table row
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' The parent's accessor calls AddRow itself after calling this method.
                Return InitRow(New _PAIN_LINEFEEDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(_PAIN_LINEFEEDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    ' Marks this table as FieldType, whereas its parent _PAIN_PAINST01Table
                    ' reports BaseType.
                    Return PatConstants.enumTableKind.FieldType
                End Get
            End Property

            ''' <summary>
            ''' Typed row for this table. Each property casts _container to _PAIN_LINEFEEDTable and
            ''' reads or writes through the matching column field. A row whose container is another
            ''' table type throws InvalidCastException on any access.
            ''' </summary>
            Public Class _PAIN_LINEFEEDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As _PAIN_LINEFEEDTable)
                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' Get or Set value of PKEY
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, _PAIN_LINEFEEDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, _PAIN_LINEFEEDTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of REFPKEY
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, _PAIN_LINEFEEDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, _PAIN_LINEFEEDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of IDX
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        ' IDX is the only Integer field here; the rest are strings.
                        Return Me.Get(Of Integer)(CType(Me._container, _PAIN_LINEFEEDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, _PAIN_LINEFEEDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of VALUE
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, _PAIN_LINEFEEDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, _PAIN_LINEFEEDTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of VALUEFIC
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, _PAIN_LINEFEEDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, _PAIN_LINEFEEDTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of VALUEQMODE
                ''' </summary>
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, _PAIN_LINEFEEDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, _PAIN_LINEFEEDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of VALUEINFOCONDPARAM
                ''' </summary>
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, _PAIN_LINEFEEDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, _PAIN_LINEFEEDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of VALUEDB
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, _PAIN_LINEFEEDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        ' The parent's _PAIN_LINEFEED setter calls this together with the VALUE
                        ' setter, and only when the new value differs.
                        Me.Set(Of String)(CType(Me._container, _PAIN_LINEFEEDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
