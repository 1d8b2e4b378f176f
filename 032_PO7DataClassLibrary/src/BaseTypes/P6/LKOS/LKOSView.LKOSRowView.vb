' Provides strongly typed access to the tables and row view that make up LKOSView. ZTRGICDTable
' registers eight ModelColumn fields in a fixed order, and each ZTRGICDRow property reads or
' writes one of them by casting the row's _container back to the table. UZRow adds two accessors
' of the same shape onto UZTable. LKOSRowView does the same against columns owned by the
' containing LKOSView, narrowing each one to ModelColumn(Of T) before calling Get or Set. Tables
' get their columns only through their constructors, and NewRow is the route that fills a new
' row's primary key.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Attributes
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.LKOS

    Partial Public Class LKOSView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "UZ view"
        Partial Public Class UZTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class UZRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Typed accessor added to UZRow. Both properties here cast _container to UZTable,
                ''' so a UZRow whose container is any other kind of table throws
                ''' InvalidCastException on its first read or write.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        ' The column object, not a name string, selects the cell, so the getter
                        ' and setter stay tied to the same column as long as both name
                        ' VALUEINFOCONDPARAMColumn.
                        Return Me.Get(CType(_container, UZTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, UZTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Uses the same cast-and-delegate pattern for VALUEDB. If the getter and setter
                ''' ever named different columns, a value written here would not be the value read
                ''' back.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, UZTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, UZTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class
#End Region

#Region "ZTRGICD"
        ''' <summary>
        ''' Child table named "ZTRGICD" that can hang under an LKOSTable. Its nested ZTRGICDRow
        ''' exposes one property per column field declared below, and each property targets the
        ''' column with the same name.
        ''' </summary>
        Public Class ZTRGICDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEYColumn is the only column in this table flagged IsPKey. The string passed to
            ''' each ModelColumn matches its field name without the Column suffix, for example
            ''' "PKEY" for PKEYColumn.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' The columns are ReadOnly instance fields, so every table instance, clones included,
            ''' holds its own column objects, and none of them can be reassigned after construction.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the only non-string column, and the IDX accessor on ZTRGICDRow is typed Int32
            ''' to match this ModelColumn(Of Int32).
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            ''' <summary>
            ''' These two columns share their names with the accessors that UZRow declares. The
            ''' objects here, however, are created by ZTRGICDTable itself and are read only through
            ''' ZTRGICDRow.
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' The parentless constructor is Protected, so outside code cannot create an unparented
            ''' ZTRGICDTable. Clone uses it to build the copy.
            ''' </summary>
            Protected Sub New()
                ' VB runs the field initializers above only after MyBase.New returns. The column
                ' objects therefore exist when AddColumns runs, but not while the base constructor
                ' is still running.
                MyBase.New("ZTRGICD")
                ' Columns are registered before InitClass, so anything InitClass does already sees
                ' all eight of this table's columns. Swapping the two calls would run InitClass
                ' before any of them are in Columns.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor used when the table belongs to an LKOSTable. It passes the parent to the
            ''' base and then repeats the AddColumns and InitClass sequence of the parentless
            ''' constructor, so both paths end with the same column layout.
            ''' </summary>
            Public Sub New(parentTable As LKOSTable)
                MyBase.New("ZTRGICD", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a fresh ZTRGICDTable through the parentless constructor, which already
            ''' carries the eight columns, and hands it to InitClone. Anything copied beyond that
            ''' column layout is decided by InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ZTRGICDTable)
            End Function

            ''' <summary>
            ''' Adds the columns in a fixed order: PKEY, REFPKEY and IDX first, then the five VALUE
            ''' columns. Only the two constructors here call it, once per instance, so each column
            ''' object is added to Columns a single time.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)

                ' The payload columns follow. A new column must be both declared as a field and
                ' added here; otherwise its row accessor passes Get and Set a column that is not
                ' in Columns.
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Fills the primary key cell of a newly made row before handing it back. If a row's
            ''' RowIdentifier is X, the row leaves here with X in PrimaryKeyColumn, so callers of
            ''' NewRow do not have to assign the key themselves.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' PrimaryKeyColumn comes from the base table rather than naming PKEYColumn
                ' directly. In this table, PKEYColumn is the one column with IsPKey set.
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Builds a ZTRGICDRow for this table and runs it through InitRow, so rows made here
            ''' start with their key filled. Constructing ZTRGICDRow directly with New skips that
            ''' step.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ZTRGICDRow(Me))
            End Function

            ''' <summary>
            ''' Reports ZTRGICDRow as the row class. It must stay in step with the type that NewRow
            ''' actually creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ZTRGICDTable.ZTRGICDRow)
                End Get
            End Property

            ''' <summary>
            ''' The ZTRGICD member of enumTableKind and the "ZTRGICD" name passed to MyBase.New both
            ''' identify this table. If the table is renamed, the two should be changed together.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return PatConstants.enumTableKind.ZTRGICD
                End Get
            End Property
            ''' <summary>
            ''' Typed row for ZTRGICDTable. Each property casts _container to ZTRGICDTable and
            ''' forwards to Get or Set with the matching column, so the properties keep no values in
            ''' fields of their own.
            ''' </summary>
            Public Class ZTRGICDRow
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' Passes the owning table to the base row. Only NewRow goes on to fill the primary
                ''' key.
                ''' </summary>
                Public Sub New(ByVal table As ZTRGICDTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' Reads and writes the PKEY column, which is the only column of ZTRGICDTable
                ''' marked IsPKey.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, ZTRGICDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, ZTRGICDTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' REFPKEY is a plain String column. Nothing in ZTRGICDTable assigns it
                ''' automatically, so callers must set it themselves.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, ZTRGICDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, ZTRGICDTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Int32 accessor. Both the getter and the setter go through IDXColumn, declared as
                ''' ModelColumn(Of Int32), so no conversion happens in this class.
                ''' </summary>
                Public Property IDX() As Int32
                    Get
                        Return Me.Get(CType(_container, ZTRGICDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Me.Set(CType(_container, ZTRGICDTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The setter parameter is also spelled value. Because VB names are
                ''' case-insensitive and the parameter shadows the property inside the setter, the
                ''' value passed to Set is the argument, not a recursive read of VALUE.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, ZTRGICDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, ZTRGICDTable).VALUEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Same pattern as VALUE, bound to VALUEFICColumn. A copy-paste slip that names the
                ''' wrong column would compile cleanly, because every payload column here is
                ''' ModelColumn(Of String).
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, ZTRGICDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, ZTRGICDTable).VALUEFICColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Reads and writes VALUEQMODEColumn. Like the other payload columns, it accepts
                ''' any String, with no checks in this class.
                ''' </summary>
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, ZTRGICDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, ZTRGICDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' This accessor and VALUEDB below mirror the UZRow pair in name only. They cast to
                ''' ZTRGICDTable and use this table's own column objects.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, ZTRGICDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, ZTRGICDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Last accessor of ZTRGICDRow. Any column added to AddColumns needs a matching
                ''' property here to be reachable in typed form.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, ZTRGICDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, ZTRGICDTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class
#End Region

        Partial Public Class LKOSRowView
            Inherits ObroFen.Data.ModelRowView

#Region "lkos columns"
            ''' <summary>
            ''' Typed row view over LKOSView. Each property casts _container to LKOSView, takes the
            ''' named column and narrows it with CType to ModelColumn(Of T) for the property's type;
            ''' if the view holds that column with another element type, the cast throws
            ''' InvalidCastException on first access. Each LKOS_ property's DisplayName drops the
            ''' LKOS_ prefix, so component-model consumers show the caption ABGERPOSKY here.
            ''' </summary>
            <DisplayName("ABGERPOSKY")>
            Public Property LKOS_ABGERPOSKY() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_ABGERPOSKYColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_ABGERPOSKYColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Int32 property. The inner cast must name ModelColumn(Of Int32) so that Get and Set
            ''' work with the same type the property declares.
            ''' </summary>
            <DisplayName("ANSICHTV20LANG")>
            Public Property LKOS_ANSICHTV20LANG() As Int32
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_ANSICHTV20LANGColumn, ModelColumn(Of Int32)))
                End Get
                Set(ByVal value As Int32)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_ANSICHTV20LANGColumn, ModelColumn(Of Int32)), value)
                End Set
            End Property
            ''' <summary>
            ''' Same shape as ANSICHTV20LANG, with its own column. The two differ only in the column
            ''' field and the caption.
            ''' </summary>
            <DisplayName("ANSICHTV23LANG")>
            Public Property LKOS_ANSICHTV23LANG() As Int32
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_ANSICHTV23LANGColumn, ModelColumn(Of Int32)))
                End Get
                Set(ByVal value As Int32)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_ANSICHTV23LANGColumn, ModelColumn(Of Int32)), value)
                End Set
            End Property
            ''' <summary>
            ''' Decimal property, so the inner cast targets ModelColumn(Of Decimal). Any value
            ''' passed to the setter goes to Set unrounded.
            ''' </summary>
            <DisplayName("ANTEIL")>
            Public Property LKOS_ANTEIL() As Decimal
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_ANTEILColumn, ModelColumn(Of Decimal)))
                End Get
                Set(ByVal value As Decimal)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_ANTEILColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property
            ''' <summary>
            ''' Date is a value type in VB, so this getter always gives callers a Date, never
            ''' Nothing.
            ''' </summary>
            <DisplayName("AUSGDATUM")>
            Public Property LKOS_AUSGDATUM() As Date
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_AUSGDATUMColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_AUSGDATUMColumn, ModelColumn(Of Date)), value)
                End Set
            End Property
            ''' <summary>
            ''' String property, with the caption taken from the property name minus the LKOS_
            ''' prefix, as for the other LKOS_ members.
            ''' </summary>
            <DisplayName("BEZDATSEG")>
            Public Property LKOS_BEZDATSEG() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_BEZDATSEGColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_BEZDATSEGColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Despite its name, COSTINDEX is typed String here, so any numeric handling is left to
            ''' callers.
            ''' </summary>
            <DisplayName("COSTINDEX")>
            Public Property LKOS_COSTINDEX() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_COSTINDEXColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_COSTINDEXColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The Ä is part of both the identifier and the DisplayName string, so the two must be
            ''' kept identical, and the source encoding must preserve the character.
            ''' </summary>
            <DisplayName("DATUMÄN1")>
            Public Property LKOS_DATUMÄN1() As Date
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_DATUMÄN1Column, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_DATUMÄN1Column, ModelColumn(Of Date)), value)
                End Set
            End Property
            ''' <summary>
            ''' Second of three parallel Date columns. Each one has its own column field on
            ''' LKOSView, so they never share storage.
            ''' </summary>
            <DisplayName("DATUMÄN2")>
            Public Property LKOS_DATUMÄN2() As Date
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_DATUMÄN2Column, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_DATUMÄN2Column, ModelColumn(Of Date)), value)
                End Set
            End Property
            ''' <summary>
            ''' Third Date column of the DATUMÄN set. It pairs in name with the USERÄN3 String
            ''' property further down.
            ''' </summary>
            <DisplayName("DATUMÄN3")>
            Public Property LKOS_DATUMÄN3() As Date
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_DATUMÄN3Column, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_DATUMÄN3Column, ModelColumn(Of Date)), value)
                End Set
            End Property
            ''' <summary>
            ''' Date property with the same value-type behaviour as the other Date members.
            ''' </summary>
            <DisplayName("DATUMZU")>
            Public Property LKOS_DATUMZU() As Date
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_DATUMZUColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_DATUMZUColumn, ModelColumn(Of Date)), value)
                End Set
            End Property
            ''' <summary>
            ''' String property reading LKOS_GEBOBEZColumn. It is unrelated in code to the GEBONR_
            ''' properties at the end of the class.
            ''' </summary>
            <DisplayName("GEBOBEZ")>
            Public Property LKOS_GEBOBEZ() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_GEBOBEZColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_GEBOBEZColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Plain String passthrough to LKOS_HINTXTColumn.
            ''' </summary>
            <DisplayName("HINTXT")>
            Public Property LKOS_HINTXT() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_HINTXTColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_HINTXTColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Stored as Int32 rather than Boolean, so the property passes any integer through
            ''' unchanged instead of limiting it to two states.
            ''' </summary>
            <DisplayName("ISMUSTERMASKE")>
            Public Property LKOS_ISMUSTERMASKE() As Int32
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_ISMUSTERMASKEColumn, ModelColumn(Of Int32)))
                End Get
                Set(ByVal value As Int32)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_ISMUSTERMASKEColumn, ModelColumn(Of Int32)), value)
                End Set
            End Property
            ''' <summary>
            ''' ISTLEISTUNG is typed String, while the neighbouring ISTZEIT is Decimal. Each
            ''' property's type must match the element type of its column on LKOSView.
            ''' </summary>
            <DisplayName("ISTLEISTUNG")>
            Public Property LKOS_ISTLEISTUNG() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_ISTLEISTUNGColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_ISTLEISTUNGColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Decimal property. Its cast to ModelColumn(Of Decimal) fails if the view's column is
            ''' held with any other element type.
            ''' </summary>
            <DisplayName("ISTZEIT")>
            Public Property LKOS_ISTZEIT() As Decimal
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_ISTZEITColumn, ModelColumn(Of Decimal)))
                End Get
                Set(ByVal value As Decimal)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_ISTZEITColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property
            ''' <summary>
            ''' Another integer-typed property, handled the same way as ISMUSTERMASKE.
            ''' </summary>
            <DisplayName("ISTZEITBEZOGEN")>
            Public Property LKOS_ISTZEITBEZOGEN() As Int32
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_ISTZEITBEZOGENColumn, ModelColumn(Of Int32)))
                End Get
                Set(ByVal value As Int32)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_ISTZEITBEZOGENColumn, ModelColumn(Of Int32)), value)
                End Set
            End Property
            ''' <summary>
            ''' Int32 property; like the other Int32 members, it returns a number even when no value
            ''' has been written.
            ''' </summary>
            <DisplayName("NULLABR")>
            Public Property LKOS_NULLABR() As Int32
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_NULLABRColumn, ModelColumn(Of Int32)))
                End Get
                Set(ByVal value As Int32)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_NULLABRColumn, ModelColumn(Of Int32)), value)
                End Set
            End Property
            ''' <summary>
            ''' String passthrough to LKOS_OPKOKYColumn.
            ''' </summary>
            <DisplayName("OPKOKY")>
            Public Property LKOS_OPKOKY() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_OPKOKYColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_OPKOKYColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Decimal property, with the same cast rules as LKOS_ANTEIL.
            ''' </summary>
            <DisplayName("OPPOSBETRAG")>
            Public Property LKOS_OPPOSBETRAG() As Decimal
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_OPPOSBETRAGColumn, ModelColumn(Of Decimal)))
                End Get
                Set(ByVal value As Decimal)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_OPPOSBETRAGColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property
            ''' <summary>
            ''' Contains a non-ASCII Ä in the identifier, the column field name and the caption. All
            ''' three have to stay spelled alike.
            ''' </summary>
            <DisplayName("OPWÄHRSL")>
            Public Property LKOS_OPWÄHRSL() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_OPWÄHRSLColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_OPWÄHRSLColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The view's PKEY is an ordinary String property. Nothing in LKOSRowView fills it
            ''' automatically, the way ZTRGICDTable.InitRow fills a new row's key.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property LKOS_PKEY() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' String passthrough to LKOS_POSTXTColumn.
            ''' </summary>
            <DisplayName("POSTXT")>
            Public Property LKOS_POSTXT() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_POSTXTColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_POSTXTColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Date property, with the same value-type behaviour as the other Date members.
            ''' </summary>
            <DisplayName("REDATUM")>
            Public Property LKOS_REDATUM() As Date
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_REDATUMColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_REDATUMColumn, ModelColumn(Of Date)), value)
                End Set
            End Property
            ''' <summary>
            ''' String passthrough to LKOS_RENRColumn.
            ''' </summary>
            <DisplayName("RENR")>
            Public Property LKOS_RENR() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_RENRColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_RENRColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' String passthrough to LKOS_SPRSLColumn.
            ''' </summary>
            <DisplayName("SPRSL")>
            Public Property LKOS_SPRSL() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_SPRSLColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_SPRSLColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' STATUS is a free String. This class does not restrict it to particular values.
            ''' </summary>
            <DisplayName("STATUS")>
            Public Property LKOS_STATUS() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_STATUSColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_STATUSColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Date companion to STATUS. Writing one of the two properties does not update the
            ''' other.
            ''' </summary>
            <DisplayName("STATUSDATUM")>
            Public Property LKOS_STATUSDATUM() As Date
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_STATUSDATUMColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_STATUSDATUMColumn, ModelColumn(Of Date)), value)
                End Set
            End Property
            ''' <summary>
            ''' String companion to STATUS. Like STATUSDATUM, it is set independently.
            ''' </summary>
            <DisplayName("STATUSUID")>
            Public Property LKOS_STATUSUID() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_STATUSUIDColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_STATUSUIDColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' First of three parallel USERÄN String properties, each reading its own column on
            ''' LKOSView.
            ''' </summary>
            <DisplayName("USERÄN1")>
            Public Property LKOS_USERÄN1() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_USERÄN1Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_USERÄN1Column, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Same shape as USERÄN1, bound to LKOS_USERÄN2Column.
            ''' </summary>
            <DisplayName("USERÄN2")>
            Public Property LKOS_USERÄN2() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_USERÄN2Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_USERÄN2Column, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Same shape as USERÄN1, bound to LKOS_USERÄN3Column.
            ''' </summary>
            <DisplayName("USERÄN3")>
            Public Property LKOS_USERÄN3() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_USERÄN3Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_USERÄN3Column, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' String passthrough to LKOS_USERZUColumn.
            ''' </summary>
            <DisplayName("USERZU")>
            Public Property LKOS_USERZU() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_USERZUColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_USERZUColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Last LKOS_ property. It holds a key value as a String, which nothing in this class
            ''' resolves.
            ''' </summary>
            <DisplayName("ZEITMESSUNGPKEY")>
            Public Property LKOS_ZEITMESSUNGPKEY() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).LKOS_ZEITMESSUNGPKEYColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).LKOS_ZEITMESSUNGPKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property
#End Region

#Region "adrs columns"
            ''' <summary>
            ''' Here the caption and the property name diverge: ADRSNR_VALUE is captioned
            ''' ADRSNR_DESC, while ADRSNR_VALUEDB below takes the plain ADRSNR caption. Code that
            ''' binds by caption and code that binds by property name therefore see different names
            ''' for the same column.
            ''' </summary>
            <DisplayName("ADRSNR_DESC")>
            Public Property ADRSNR_VALUE() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).ADRSNR_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).ADRSNR_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Caption and property name match for the numbered ADRSNR values.
            ''' </summary>
            <DisplayName("ADRSNR_VALUE1")>
            Public Property ADRSNR_VALUE1() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).ADRSNR_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).ADRSNR_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Same shape as ADRSNR_VALUE1, bound to ADRSNR_VALUE2Column.
            ''' </summary>
            <DisplayName("ADRSNR_VALUE2")>
            Public Property ADRSNR_VALUE2() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).ADRSNR_VALUE2Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).ADRSNR_VALUE2Column, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Shown under the bare ADRSNR caption even though the property is ADRSNR_VALUEDB, so a
            ''' grid column labelled ADRSNR reads and writes this member.
            ''' </summary>
            <DisplayName("ADRSNR")>
            Public Property ADRSNR_VALUEDB() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).ADRSNR_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).ADRSNR_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The ADRSNR_ properties repeat the VALUE suffixes of ZTRGICDTable (VALUEFIC,
            ''' VALUEINFOCONDPARAM, VALUEQMODE, VALUEDB), but here they are flat columns of
            ''' LKOSView, reached through a cast to LKOSView.
            ''' </summary>
            <DisplayName("ADRSNR_VALUEFIC")>
            Public Property ADRSNR_VALUEFIC() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).ADRSNR_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).ADRSNR_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' String passthrough. Its caption is identical to the property name.
            ''' </summary>
            <DisplayName("ADRSNR_VALUEINFOCONDPARAM")>
            Public Property ADRSNR_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).ADRSNR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).ADRSNR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Last ADRSNR_ member. Like the others, it casts to ModelColumn(Of String).
            ''' </summary>
            <DisplayName("ADRSNR_VALUEQMODE")>
            Public Property ADRSNR_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).ADRSNR_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).ADRSNR_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
#End Region
#Region "gebo columns"
            ''' <summary>
            ''' Same caption split as the ADRSNR pair: GEBONR_VALUE is captioned GEBONR_DESC.
            ''' </summary>
            <DisplayName("GEBONR_DESC")>
            Public Property GEBONR_VALUE() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).GEBONR_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).GEBONR_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The plain GEBONR caption belongs to GEBONR_VALUEDB, mirroring ADRSNR_VALUEDB.
            ''' </summary>
            <DisplayName("GEBONR")>
            Public Property GEBONR_VALUEDB() As String
                Get
                    Return Me.Get(CType(CType(_container, LKOSView).GEBONR_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, LKOSView).GEBONR_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
#End Region

        End Class

    End Class

End Namespace
