' Declares, inside the DOCLView model view, a nested sub-table with thirteen typed columns and its
' row class, and adds strongly typed properties to DOCLView's row view. Each table constructor
' builds its column objects, registers them in a fixed order through AddColumns, then calls
' InitClass. NewRow creates a row bound to the table and passes it through InitRow, which seeds
' the key column with the row's own identifier before any caller sees it. Every row property reads
' and writes through the base Get and Set helpers. It finds its column by casting the row's
' _container back to the owning table or view, so a row only works inside the container type it
' was built for.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOCL
    Partial Public Class DOCLView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The parameterless constructor is protected and is reached from Clone. It gives the
            ''' base only the table name, with no parent DOCLTable, and otherwise repeats the public
            ''' constructor's column setup, so the new instance has the same thirteen columns as any
            ''' other instance.
            ''' </summary>
            Protected Sub New()
                ' The table name passed here is the same literal the public constructor passes; if
                ' one changes, the other must change too, or clones will carry a different name
                ' from their source.
                MyBase.New("USERDATZUIDBER")

                ' PKEY is the only column created with IsPKey set; the other twelve are plain
                ' columns. This column block is written twice, here and in the public constructor,
                ' so any added, removed or retyped column must be changed in both places and in
                ' AddColumns.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                ' IDX is the only Integer column; every other column in this table is String, and
                ' the row's IDX property depends on that by using Integer as its Get and Set type
                ' argument.
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                ' All thirteen column fields must already be assigned when AddColumns runs,
                ' because it reads these fields. Calling it earlier would pass Nothing to
                ' Columns.Add for every column not yet created.
                AddColumns()
                ' InitClass is called last in both constructors, after every column is registered,
                ' so whatever it does sees the full column list.
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor for a table attached to a DOCLTable parent. The parent goes to
            ''' the base constructor together with the same table name the protected constructor
            ''' uses; the column setup that follows is identical.
            ''' </summary>
            Public Sub New(parentTable As DOCLTable)
                ' Only this overload hands a parent to the base, so a table made through the
                ' protected constructor starts out without one.
                MyBase.New("USERDATZUIDBER", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh, empty table through the protected constructor and returns whatever
            ''' the base InitClone makes of it. The new instance starts with its own freshly created
            ''' column objects rather than sharing this table's.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable)
            End Function

            ''' <summary>
            ''' Adds the thirteen column fields to Columns in declaration order, PKEY first and
            ''' VALUEDB last. Reordering these calls changes the order in which the columns are
            ''' added. A column field that is created in the constructors but not added here is left
            ''' out of Columns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' NewRow calls this for every row it creates, before returning the row. The row passed
            ''' in is the one returned, after being changed in place.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Writes the row's RowIdentifier into the table's primary key column, so a new row
                ' has a key value from the moment it exists. For example, if a new row's
                ' RowIdentifier were "R1", reading result.Item(PrimaryKeyColumn) straight after
                ' NewRow would give "R1".
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Binds the new row to this table and runs it through InitRow. Only this path seeds
            ''' the key, so a USERDATZUIDBERRow constructed directly skips that step.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports the same row class that NewRow instantiates; if the row class is renamed or
            ''' replaced, this property and NewRow must change together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns SubTable for every instance, whichever constructor built it, including
            ''' clones created without a parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SubTable
                End Get
            End Property

            ''' <summary>
            ''' Row type for USERDATZUIDBERTable. Each property maps one to one onto a column field
            ''' of the owning table and keeps no value, cache or validation of its own.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The constructor accepts only a USERDATZUIDBERTable and passes it to the base.
                ''' Every property accessor below casts _container to that same type.
                ''' </summary>
                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)

                End Sub

                Public Property PKEY As String
                    Get
                        ' Each accessor casts _container again on every call and reads the column
                        ' field at that moment. DirectCast throws InvalidCastException if the
                        ' container is not a USERDATZUIDBERTable.
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' Setting PKEY overwrites the value InitRow seeded from RowIdentifier;
                        ' nothing in this class keeps the two in step afterwards.
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer here must match IDXColumn's ModelColumn(Of Integer); changing one
                ''' without the other makes the Get and Set type argument disagree with the column.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        ' The setter parameter is called value, the same name as the property
                        ' apart from case. Inside the Set block the parameter shadows the
                        ' property, so Me.Set receives the incoming value and not the property.
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class DOCLRowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName from System.ComponentModel gives the label that bindings and property
            ''' grids show when they honour it. The DOCL_ properties drop the DOCL_ prefix there, so
            ''' DOCL_ABSBOTTOM appears as ABSBOTTOM. Every accessor in this class casts _container
            ''' to DOCLView, so a DOCLRowView must belong to a DOCLView.
            ''' </summary>
            <System.ComponentModel.DisplayName("ABSBOTTOM")>
            Public Property DOCL_ABSBOTTOM As Int32
                Get
                    ' Int32 is the same type as Integer. Seven properties in this class use it:
                    ' ABSBOTTOM, ABSTOP, CNTXORFREE, CUTNGRAMLENGTH, ISTRAINED, USBABSCUT and
                    ' USBRELCUT.
                    Return Me.Get(Of Int32)(DirectCast(_container, DOCLView).DOCL_ABSBOTTOMColumn)
                End Get
                Set(value As Int32)
                    Me.Set(Of Int32)(DirectCast(_container, DOCLView).DOCL_ABSBOTTOMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ABSTOP")>
            Public Property DOCL_ABSTOP As Int32
                Get
                    Return Me.Get(Of Int32)(DirectCast(_container, DOCLView).DOCL_ABSTOPColumn)
                End Get
                Set(value As Int32)
                    Me.Set(Of Int32)(DirectCast(_container, DOCLView).DOCL_ABSTOPColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String properties go through Get(Of String) and Set(Of String) unchanged; no
            ''' trimming, length check or null handling happens in these accessors.
            ''' </summary>
            <System.ComponentModel.DisplayName("CLASS")>
            Public Property DOCL_CLASS As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).DOCL_CLASSColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).DOCL_CLASSColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CNTXORFREE")>
            Public Property DOCL_CNTXORFREE As Int32
                Get
                    Return Me.Get(Of Int32)(DirectCast(_container, DOCLView).DOCL_CNTXORFREEColumn)
                End Get
                Set(value As Int32)
                    Me.Set(Of Int32)(DirectCast(_container, DOCLView).DOCL_CNTXORFREEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CUTMETHOD")>
            Public Property DOCL_CUTMETHOD As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).DOCL_CUTMETHODColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).DOCL_CUTMETHODColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CUTNGRAMLENGTH")>
            Public Property DOCL_CUTNGRAMLENGTH As Int32
                Get
                    Return Me.Get(Of Int32)(DirectCast(_container, DOCLView).DOCL_CUTNGRAMLENGTHColumn)
                End Get
                Set(value As Int32)
                    Me.Set(Of Int32)(DirectCast(_container, DOCLView).DOCL_CUTNGRAMLENGTHColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The four Date properties, DATUMÄN1 to DATUMÄN3 and DATUMZU, are value types, so
            ''' callers cannot test them for Nothing to find a missing value. What an empty cell
            ''' gives back depends on Get(Of Date). The Ä is part of both the property name and its
            ''' column field name, so both must be renamed together.
            ''' </summary>
            <System.ComponentModel.DisplayName("DATUMÄN1")>
            Public Property DOCL_DATUMÄN1 As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(_container, DOCLView).DOCL_DATUMÄN1Column)
                End Get
                Set(value As Date)
                    Me.Set(Of Date)(DirectCast(_container, DOCLView).DOCL_DATUMÄN1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMÄN2")>
            Public Property DOCL_DATUMÄN2 As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(_container, DOCLView).DOCL_DATUMÄN2Column)
                End Get
                Set(value As Date)
                    Me.Set(Of Date)(DirectCast(_container, DOCLView).DOCL_DATUMÄN2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMÄN3")>
            Public Property DOCL_DATUMÄN3 As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(_container, DOCLView).DOCL_DATUMÄN3Column)
                End Get
                Set(value As Date)
                    Me.Set(Of Date)(DirectCast(_container, DOCLView).DOCL_DATUMÄN3Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMZU")>
            Public Property DOCL_DATUMZU As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(_container, DOCLView).DOCL_DATUMZUColumn)
                End Get
                Set(value As Date)
                    Me.Set(Of Date)(DirectCast(_container, DOCLView).DOCL_DATUMZUColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DESCRIPTION")>
            Public Property DOCL_DESCRIPTION As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).DOCL_DESCRIPTIONColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).DOCL_DESCRIPTIONColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FREEDESC")>
            Public Property DOCL_FREEDESC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).DOCL_FREEDESCColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).DOCL_FREEDESCColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ISTRAINED is stored and exposed as Int32, not Boolean, so callers must compare it
            ''' with numbers rather than use it directly as a condition.
            ''' </summary>
            <System.ComponentModel.DisplayName("ISTRAINED")>
            Public Property DOCL_ISTRAINED As Int32
                Get
                    Return Me.Get(Of Int32)(DirectCast(_container, DOCLView).DOCL_ISTRAINEDColumn)
                End Get
                Set(value As Int32)
                    Me.Set(Of Int32)(DirectCast(_container, DOCLView).DOCL_ISTRAINEDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("MODEL")>
            Public Property DOCL_MODEL As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).DOCL_MODELColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).DOCL_MODELColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("NAME")>
            Public Property DOCL_NAME As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).DOCL_NAMEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).DOCL_NAMEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PAGES")>
            Public Property DOCL_PAGES As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).DOCL_PAGESColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).DOCL_PAGESColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DOCL_PKEY is only read and written here. Unlike the sub-table's PKEY, these
            ''' accessors do not seed it from a row identifier.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property DOCL_PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).DOCL_PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).DOCL_PKEYColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("REFTRAITVZDFID")>
            Public Property DOCL_REFTRAITVZDFID As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).DOCL_REFTRAITVZDFIDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).DOCL_REFTRAITVZDFIDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' RELBOTTOM and RELTOP are Decimal, while ABSBOTTOM and ABSTOP are Int32, so code
            ''' copying between the two pairs needs a conversion.
            ''' </summary>
            <System.ComponentModel.DisplayName("RELBOTTOM")>
            Public Property DOCL_RELBOTTOM As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, DOCLView).DOCL_RELBOTTOMColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(DirectCast(_container, DOCLView).DOCL_RELBOTTOMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RELTOP")>
            Public Property DOCL_RELTOP As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, DOCLView).DOCL_RELTOPColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(DirectCast(_container, DOCLView).DOCL_RELTOPColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SCHEMA")>
            Public Property DOCL_SCHEMA As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).DOCL_SCHEMAColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).DOCL_SCHEMAColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("STATUS")>
            Public Property DOCL_STATUS As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).DOCL_STATUSColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).DOCL_STATUSColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USBABSCUT")>
            Public Property DOCL_USBABSCUT As Int32
                Get
                    Return Me.Get(Of Int32)(DirectCast(_container, DOCLView).DOCL_USBABSCUTColumn)
                End Get
                Set(value As Int32)
                    Me.Set(Of Int32)(DirectCast(_container, DOCLView).DOCL_USBABSCUTColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USBRELCUT")>
            Public Property DOCL_USBRELCUT As Int32
                Get
                    Return Me.Get(Of Int32)(DirectCast(_container, DOCLView).DOCL_USBRELCUTColumn)
                End Get
                Set(value As Int32)
                    Me.Set(Of Int32)(DirectCast(_container, DOCLView).DOCL_USBRELCUTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The USERÄN1 to USERÄN3 properties follow the same Ä naming as the DATUMÄN dates and
            ''' must stay matched to their column fields in the same way.
            ''' </summary>
            <System.ComponentModel.DisplayName("USERÄN1")>
            Public Property DOCL_USERÄN1 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).DOCL_USERÄN1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).DOCL_USERÄN1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERÄN2")>
            Public Property DOCL_USERÄN2 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).DOCL_USERÄN2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).DOCL_USERÄN2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERÄN3")>
            Public Property DOCL_USERÄN3 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).DOCL_USERÄN3Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).DOCL_USERÄN3Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERZU")>
            Public Property DOCL_USERZU As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).DOCL_USERZUColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).DOCL_USERZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' From here on the labels do not always follow the property name. CASCPKEY_VALUE is
            ''' shown as CASCPKEY_DESC, and CASCPKEY_VALUEDB below is shown as plain CASCPKEY. Code
            ''' that matches on display text must use these labels. The suffixes VALUE, VALUEDB,
            ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE repeat the VALUE column names of
            ''' USERDATZUIDBERTable.
            ''' </summary>
            <System.ComponentModel.DisplayName("CASCPKEY_DESC")>
            Public Property CASCPKEY_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).CASCPKEY_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).CASCPKEY_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled with the bare CASCPKEY name even though it reads and writes
            ''' CASCPKEY_VALUEDBColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("CASCPKEY")>
            Public Property CASCPKEY_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).CASCPKEY_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).CASCPKEY_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Unlike the two properties above, CASCPKEY_VALUEFIC and the two CASCPKEY properties
            ''' after it use their own names as labels.
            ''' </summary>
            <System.ComponentModel.DisplayName("CASCPKEY_VALUEFIC")>
            Public Property CASCPKEY_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).CASCPKEY_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).CASCPKEY_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CASCPKEY_VALUEINFOCONDPARAM")>
            Public Property CASCPKEY_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).CASCPKEY_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).CASCPKEY_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CASCPKEY_VALUEQMODE")>
            Public Property CASCPKEY_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).CASCPKEY_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).CASCPKEY_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The REFCONTEXT group repeats the CASCPKEY labelling: REFCONTEXT_VALUE is shown as
            ''' REFCONTEXT_DESC, and REFCONTEXT_VALUEDB is shown as plain REFCONTEXT.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFCONTEXT_DESC")>
            Public Property REFCONTEXT_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).REFCONTEXT_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).REFCONTEXT_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The REFCONTEXT group has VALUE1 and VALUE2, which the CASCPKEY group lacks, and has
            ''' no VALUEINFOCONDPARAM or VALUEQMODE, so code written for one group does not carry
            ''' over to the other unchanged.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFCONTEXT_VALUE1")>
            Public Property REFCONTEXT_VALUE1 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).REFCONTEXT_VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).REFCONTEXT_VALUE1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("REFCONTEXT_VALUE2")>
            Public Property REFCONTEXT_VALUE2 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).REFCONTEXT_VALUE2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).REFCONTEXT_VALUE2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled with the bare REFCONTEXT name even though it reads and writes
            ''' REFCONTEXT_VALUEDBColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFCONTEXT")>
            Public Property REFCONTEXT_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).REFCONTEXT_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).REFCONTEXT_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Like every property in this class, the setter passes its value straight to the base
            ''' Set, with no check and no update to any other column.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFCONTEXT_VALUEFIC")>
            Public Property REFCONTEXT_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOCLView).REFCONTEXT_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, DOCLView).REFCONTEXT_VALUEFICColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
