' Defines, as parts of ADRSView, a child table named KREWAEHRSL with eight typed columns and its
' row class, plus the typed property accessors of ADRSRowView over the view's ADRS_ and AFBR_
' columns. The table creates its column objects as per-instance fields and registers them in
' Columns before InitClass runs. Rows are created only through NewRow, which builds a
' KREWAEHRSLRow and passes it through InitRow to write the row identifier into the primary key
' column. Every property in both row classes stores nothing itself: each one casts its container
' to the owning table or view, takes the matching column object and calls the base Get or Set with
' it. The DisplayName attributes give binding and property-grid tools a label that is sometimes
' not the property name.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.ADRS
    Partial Public Class ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class KREWAEHRSLTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column in this table flagged IsPKey. Each column is a ReadOnly
            ''' instance field, so every table object, including one made by Clone, gets its own
            ''' column objects. Rows find their column through the container rather than by name.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY",
                                                                                              Nothing) With {
                .IsPKey = True
            }

            ''' <summary>
            ''' REFPKEY is a plain string column; this class sets no key flag and no constraint on
            ''' it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY",
                                                                                                 Nothing)

            ''' <summary>
            ''' IDX is the only non-string column here. The row's IDX property must therefore use
            ''' Get(Of Integer) and Set(Of Integer) to match ModelColumn(Of Integer).
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX",
                                                                                              Nothing)

            ''' <summary>
            ''' VALUE and the four VALUE-prefixed columns that follow are all string columns created
            ''' the same way. They differ only in the name passed to ModelColumn, and that name is
            ''' the one registered in Columns.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE",
                                                                                             Nothing)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC",
                                                                                             Nothing)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE",
                                                                                             Nothing)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM",
                                                                                             Nothing)

            ''' <summary>
            ''' VALUEDB is the last field declared and the last one added in AddColumns, so it is
            ''' eighth in the column order.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB",
                                                                                             Nothing)

            ''' <summary>
            ''' The parameterless constructor is Protected and exists so Clone can create an
            ''' instance without a parent ADRSTable. It uses the same table name and the same two
            ''' setup steps as the public constructor.
            ''' </summary>
            Protected Sub New()
                ' The name must stay identical to the one in the public constructor so that a
                ' clone and its original describe the same table.
                MyBase.New("KREWAEHRSL")
                ' AddColumns has to run before InitClass so that all eight columns are already in
                ' Columns when InitClass runs. If the two calls were swapped, InitClass would see
                ' none of these columns.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This is the constructor used when the table sits under an ADRSTable. The parent is
            ''' passed to the base constructor together with the fixed table name, and then the same
            ''' AddColumns-then-InitClass order follows.
            ''' </summary>
            Public Sub New(parentTable As ADRSTable)
                MyBase.New("KREWAEHRSL", parentTable)
                ' The two setup calls repeat the protected constructor's order. Any new setup step
                ' must be added to both constructors, or clones and parented tables will differ.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone uses the protected constructor, so the new instance starts with fresh column
            ''' objects and no parent argument. The result is whatever InitClone returns for that
            ''' instance, typed as the base ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New KREWAEHRSLTable)
            End Function

            ''' <summary>
            ''' The Add calls fix the order of the columns in Columns: PKEY first and VALUEDB
            ''' eighth. A new column field needs a matching Add line here; otherwise the field
            ''' exists and a row property could use it, but the column is not part of Columns.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' TableKind is a constant, so every instance reports AscBase whether or not it was
            ''' built with a parent table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.AscBase
                End Get
            End Property

            ''' <summary>
            ''' InitRow is the hook NewRow passes each new row through. It writes the row's own
            ''' RowIdentifier into the primary key column and returns the same row object, so the
            ''' caller gets a row whose key is already set. For example, a new row whose
            ''' RowIdentifier is R leaves here with R in PrimaryKeyColumn.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The assignment goes through the row's default indexer, keyed by the column
                ' object. PKEYColumn is the only column marked IsPKey in this table.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The declared return type is ModelRowBase, but the object is always a KREWAEHRSLRow
            ''' built with Me as its table and already passed through InitRow. Callers that need the
            ''' typed properties cast the result to KREWAEHRSLRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New KREWAEHRSLRow(Me))
            End Function

            ''' <summary>
            ''' RowType reports the same class that NewRow constructs. The two must be changed
            ''' together, or code that relies on RowType will expect a different class from the one
            ''' NewRow returns.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(KREWAEHRSLRow)
                End Get
            End Property

            Partial Public Class KREWAEHRSLRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The constructor accepts only a KREWAEHRSLTable. That is the type the property
                ''' accessors below cast _container to. Sub New has no modifier, so in VB it is
                ''' Public.
                ''' </summary>
                Sub New(table As KREWAEHRSLTable)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' Each access casts _container to KREWAEHRSLTable again and uses that table's
                ''' column field as the key for the base Get. CType raises InvalidCastException if
                ''' _container is any other type.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KREWAEHRSLTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' The setter uses the same cast and column as the getter, so a value set
                        ' here is read back by the PKEY getter and by InitRow's PrimaryKeyColumn
                        ' write when both refer to PKEYColumn.
                        Me.Set(Of String)(CType(_container, KREWAEHRSLTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY follows the same pattern as PKEY: it casts the container and reads or
                ''' writes REFPKEYColumn as a string.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KREWAEHRSLTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KREWAEHRSLTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer property of the row. Its type argument matches the
                ''' ModelColumn(Of Integer) declared on the table, so the Get and Set type arguments
                ''' must change if the column type changes.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, KREWAEHRSLTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        ' The Integer value is handed to the base Set with the Integer-typed
                        ' column, so no string conversion happens in this accessor.
                        Me.Set(Of Integer)(CType(_container, KREWAEHRSLTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VB identifiers are case-insensitive, so inside this setter the name value refers
                ''' to the setter's parameter, not to this VALUE property. The Set call therefore
                ''' stores the incoming argument.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KREWAEHRSLTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        ' Here value is the String argument passed to the setter. It is written
                        ' into VALUEColumn of the containing table.
                        Me.Set(Of String)(CType(_container, KREWAEHRSLTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB repeat the VALUE pattern,
                ''' each with its own column field of the table.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KREWAEHRSLTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KREWAEHRSLTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KREWAEHRSLTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KREWAEHRSLTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KREWAEHRSLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KREWAEHRSLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the last of the eight row properties. Each property corresponds to
                ''' one of the eight columns registered in AddColumns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KREWAEHRSLTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KREWAEHRSLTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


        End Class

        Partial Public Class ADRSRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Every ADRSRowView accessor casts twice: first _container to ADRSView, then the
            ''' view's column member to ModelColumn(Of T) of the property's type. CType raises
            ''' InvalidCastException if either cast fails, including when the column's type argument
            ''' differs from the property type. DisplayName, from System.ComponentModel, sets the
            ''' label that binding and property-grid tools show. For the ADRS_ properties it is the
            ''' name without the ADRS_ prefix.
            ''' </summary>
            <DisplayName("ADRMEMO")>
            Public Property ADRS_ADRMEMO() As String
                Get
                    ' The getter returns whatever the base Get yields for the ADRS_ADRMEMO column;
                    ' this accessor does no conversion or null handling of its own.
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_ADRMEMOColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' The setter goes through the same double cast as the getter, so reads and
                    ' writes always target the same column object.
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_ADRMEMOColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ADRSXAML")>
            Public Property ADRS_ADRSXAML() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_ADRSXAMLColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_ADRSXAMLColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' ALLGZHLZIEL is typed Double. The property type, the ModelColumn(Of Double) cast and
            ''' the Get/Set type arguments must all agree with the view's column declaration.
            ''' </summary>
            <DisplayName("ALLGZHLZIEL")>
            Public Property ADRS_ALLGZHLZIEL() As Double
                Get
                    Return Me.Get(Of Double)(CType(CType(_container, ADRSView).ADRS_ALLGZHLZIELColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(CType(CType(_container, ADRSView).ADRS_ALLGZHLZIELColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            <DisplayName("ALTERPKEY")>
            Public Property ADRS_ALTERPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_ALTERPKEYColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_ALTERPKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("AUFBREGSL")>
            Public Property ADRS_AUFBREGSL() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_AUFBREGSLColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_AUFBREGSLColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' AUFBREGSLTAX follows the string accessor pattern used by AUFBREGSL above it, each
            ''' with its own column member on ADRSView.
            ''' </summary>
            <DisplayName("AUFBREGSLTAX")>
            Public Property ADRS_AUFBREGSLTAX() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_AUFBREGSLTAXColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_AUFBREGSLTAXColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("BEZEICHNUNG")>
            Public Property ADRS_BEZEICHNUNG() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_BEZEICHNUNGColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' CLERK is an Integer property. Its cast targets ModelColumn(Of Integer), so the
            ''' view's column must be declared with Integer.
            ''' </summary>
            <DisplayName("CLERK")>
            Public Property ADRS_CLERK() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(CType(_container, ADRSView).ADRS_CLERKColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(CType(_container, ADRSView).ADRS_CLERKColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' CLERKDUEDATE is typed Integer, not as a date type. The Get and Set calls pass
            ''' Integer values unchanged.
            ''' </summary>
            <DisplayName("CLERKDUEDATE")>
            Public Property ADRS_CLERKDUEDATE() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(CType(_container, ADRSView).ADRS_CLERKDUEDATEColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(CType(_container, ADRSView).ADRS_CLERKDUEDATEColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("DEBITNR")>
            Public Property ADRS_DEBITNR() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_DEBITNRColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_DEBITNRColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("DEBITNRBEI")>
            Public Property ADRS_DEBITNRBEI() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_DEBITNRBEIColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_DEBITNRBEIColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("EUSTEUERID")>
            Public Property ADRS_EUSTEUERID() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_EUSTEUERIDColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_EUSTEUERIDColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("IDCODE")>
            Public Property ADRS_IDCODE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_IDCODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_IDCODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("KREDITNR")>
            Public Property ADRS_KREDITNR() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_KREDITNRColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_KREDITNRColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("KREDITNRBEI")>
            Public Property ADRS_KREDITNRBEI() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_KREDITNRBEIColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_KREDITNRBEIColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("KREEUSTEUERID")>
            Public Property ADRS_KREEUSTEUERID() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_KREEUSTEUERIDColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_KREEUSTEUERIDColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' KRESKONTOPZ is the only Decimal property in this class. Its cast and Get/Set use
            ''' Decimal, so Double-based code that touches it has to convert explicitly.
            ''' </summary>
            <DisplayName("KRESKONTOPZ")>
            Public Property ADRS_KRESKONTOPZ() As Decimal
                Get
                    Return Me.Get(Of Decimal)(CType(CType(_container, ADRSView).ADRS_KRESKONTOPZColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(CType(CType(_container, ADRSView).ADRS_KRESKONTOPZColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            ''' <summary>
            ''' KREZHLZIEL is Double like ALLGZHLZIEL and TAXZHLZIEL. The cast and the Get/Set type
            ''' arguments use the same type.
            ''' </summary>
            <DisplayName("KREZHLZIEL")>
            Public Property ADRS_KREZHLZIEL() As Double
                Get
                    Return Me.Get(Of Double)(CType(CType(_container, ADRSView).ADRS_KREZHLZIELColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(CType(CType(_container, ADRSView).ADRS_KREZHLZIELColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            <DisplayName("LENLFDNR")>
            Public Property ADRS_LENLFDNR() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(CType(_container, ADRSView).ADRS_LENLFDNRColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(CType(_container, ADRSView).ADRS_LENLFDNRColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("LIEFADR")>
            Public Property ADRS_LIEFADR() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_LIEFADRColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_LIEFADRColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LIEFORT")>
            Public Property ADRS_LIEFORT() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_LIEFORTColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_LIEFORTColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LIEFPLZ")>
            Public Property ADRS_LIEFPLZ() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_LIEFPLZColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_LIEFPLZColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LIEFSTRASSE")>
            Public Property ADRS_LIEFSTRASSE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_LIEFSTRASSEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_LIEFSTRASSEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("MWST")>
            Public Property ADRS_MWST() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(CType(_container, ADRSView).ADRS_MWSTColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(CType(_container, ADRSView).ADRS_MWSTColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("ORGUNIT")>
            Public Property ADRS_ORGUNIT() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(CType(_container, ADRSView).ADRS_ORGUNITColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(CType(_container, ADRSView).ADRS_ORGUNITColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("PATTERN")>
            Public Property ADRS_PATTERN() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(CType(_container, ADRSView).ADRS_PATTERNColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(CType(_container, ADRSView).ADRS_PATTERNColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("PERBEZ")>
            Public Property ADRS_PERBEZ() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_PERBEZColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_PERBEZColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("PERSARTUNTERBEZ")>
            Public Property ADRS_PERSARTUNTERBEZ() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_PERSARTUNTERBEZColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_PERSARTUNTERBEZColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' ADRS_PKEY is a plain read/write accessor. This class assigns it nothing when a row
            ''' is created, unlike KREWAEHRSLTable.InitRow, which fills its key column.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property ADRS_PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("POSTADR")>
            Public Property ADRS_POSTADR() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_POSTADRColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_POSTADRColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("POSTFACH")>
            Public Property ADRS_POSTFACH() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_POSTFACHColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_POSTFACHColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("POSTORT")>
            Public Property ADRS_POSTORT() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_POSTORTColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_POSTORTColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("POSTPLZ")>
            Public Property ADRS_POSTPLZ() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_POSTPLZColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_POSTPLZColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' STANDALONE is exposed as an Integer, and the cast targets ModelColumn(Of Integer).
            ''' </summary>
            <DisplayName("STANDALONE")>
            Public Property ADRS_STANDALONE() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(CType(_container, ADRSView).ADRS_STANDALONEColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(CType(_container, ADRSView).ADRS_STANDALONEColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' TAXZHLZIEL is Double, while TAXZHLZIELMAX and TAXZHLZIELRGDT below it are Integer.
            ''' Moving values between them needs explicit conversion.
            ''' </summary>
            <DisplayName("TAXZHLZIEL")>
            Public Property ADRS_TAXZHLZIEL() As Double
                Get
                    Return Me.Get(Of Double)(CType(CType(_container, ADRSView).ADRS_TAXZHLZIELColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(CType(CType(_container, ADRSView).ADRS_TAXZHLZIELColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            ''' <summary>
            ''' This getter and setter use the Integer type argument, matching the property type.
            ''' </summary>
            <DisplayName("TAXZHLZIELMAX")>
            Public Property ADRS_TAXZHLZIELMAX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(CType(_container, ADRSView).ADRS_TAXZHLZIELMAXColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(CType(_container, ADRSView).ADRS_TAXZHLZIELMAXColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("TAXZHLZIELRGDT")>
            Public Property ADRS_TAXZHLZIELRGDT() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(CType(_container, ADRSView).ADRS_TAXZHLZIELRGDTColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(CType(_container, ADRSView).ADRS_TAXZHLZIELRGDTColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' UZPRAEFIX is a string accessor built on the same double cast as the other ADRS_
            ''' properties.
            ''' </summary>
            <DisplayName("UZPRAEFIX")>
            Public Property ADRS_UZPRAEFIX() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).ADRS_UZPRAEFIXColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).ADRS_UZPRAEFIXColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VST is the last ADRS_ property. Like MWST, it reads and writes an Integer column.
            ''' </summary>
            <DisplayName("VST")>
            Public Property ADRS_VST() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(CType(_container, ADRSView).ADRS_VSTColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(CType(_container, ADRSView).ADRS_VSTColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' The AFBR_ properties use labels that do not follow their names. This one is shown as
            ''' AFBR_DESC while the property and column are AFBR_VALUE, so anything that finds a
            ''' property by its display name sees AFBR_DESC.
            ''' </summary>
            <DisplayName("AFBR_DESC")>
            Public Property AFBR_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).AFBR_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).AFBR_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' AFBR_DETERMINEPATTERN is labelled AFBR_VALUE1. The label and the column member it
            ''' reads are independent of each other.
            ''' </summary>
            <DisplayName("AFBR_VALUE1")>
            Public Property AFBR_DETERMINEPATTERN() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).AFBR_DETERMINEPATTERNColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).AFBR_DETERMINEPATTERNColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' AFBR_BESCHREIBUNG is labelled AFBR_VALUE2. Its getter and setter use
            ''' AFBR_BESCHREIBUNGColumn.
            ''' </summary>
            <DisplayName("AFBR_VALUE2")>
            Public Property AFBR_BESCHREIBUNG() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).AFBR_BESCHREIBUNGColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).AFBR_BESCHREIBUNGColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' AFBR_BUILDPATTERN is labelled AFBR_VALUE3. It reads and writes
            ''' AFBR_BUILDPATTERNColumn as a string.
            ''' </summary>
            <DisplayName("AFBR_VALUE3")>
            Public Property AFBR_BUILDPATTERN() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).AFBR_BUILDPATTERNColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).AFBR_BUILDPATTERNColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' AFBR_VALUEDB is shown under the plain label AFBR, not under its own name.
            ''' </summary>
            <DisplayName("AFBR")>
            Public Property AFBR_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).AFBR_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).AFBR_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' AFBR_VALUEFIC is the only AFBR_ property whose DisplayName matches its property
            ''' name.
            ''' </summary>
            <DisplayName("AFBR_VALUEFIC")>
            Public Property AFBR_VALUEFIC() As String
                Get
                    ' The getter casts the column member to ModelColumn(Of String) before the base
                    ' Get, as every accessor in this class does.
                    Return Me.Get(Of String)(CType(CType(_container, ADRSView).AFBR_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, ADRSView).AFBR_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class
End Namespace
