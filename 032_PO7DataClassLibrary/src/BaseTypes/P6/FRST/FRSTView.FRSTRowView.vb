' Gives typed property access to the cells of two row kinds: UZRow, the row class of the nested
' UZTable, and FRSTRowView, the row view of FRSTView. Each property is a get and set pair. It
' finds its column object through the inherited _container, cast to the owning UZTable or
' FRSTView, and passes that column to the inherited Get or Set, so no cell value is held in these
' classes. FRSTRowView also casts each column to ModelColumn(Of T) matching the property type, and
' tags every property with a DisplayName for components that read property descriptors. A row must
' therefore sit in a container of the right kind, whose columns have the right element types,
' before any property is read or written.
#Region "Imports"

Imports System.ComponentModel
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

#End Region

Namespace BaseTypes.P6.FRST

    Partial Public Class FRSTView

        Inherits ModelView

        Partial Public Class UZTable

            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class UZRow

                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Every UZRow property looks up its column afresh on each access by casting
                ''' _container to UZTable. A row whose container is some other type raises
                ''' InvalidCastException on the first get or set. A row with no container raises
                ''' NullReferenceException, because CType of Nothing yields Nothing and the column
                ''' property is then read from it.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' Returns what Get yields for the PKEY column; how an empty cell comes
                        ' back is settled inside Get, not in this accessor.
                        Return Me.Get(CType(_container, UZTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' The setter names the same PKEYColumn as the getter, so PKEY get and set
                        ' always address one cell; renaming the column property on UZTable means
                        ' changing both accessors together.
                        Me.[Set](CType(_container, UZTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY has the same shape as PKEY but its own column, REFPKEYColumn; nothing in
                ''' these accessors checks or links the two key cells.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, UZTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' A write here changes only the cell under REFPKEYColumn; the PKEY cell of
                        ' the same row is not touched by this accessor.
                        Me.[Set](CType(_container, UZTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only UZRow property typed Int32; as a non-nullable value type it
                ''' cannot express an absent value, and a caller assigning Nothing passes 0 to Set.
                ''' </summary>
                Public Property IDX As Int32
                    Get
                        Return Me.Get(CType(_container, UZTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        ' Getter and setter both use IDXColumn, so after IDX = 3 the getter reads
                        ' from the same cell that Set received 3 for.
                        Me.[Set](CType(_container, UZTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The FRSTRowView properties AMTAZID_VALUE and ANLASS_VALUE end in this same
                ''' suffix, as do the VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB groups;
                ''' those read FRSTView columns, while each UZRow property maps to its own UZTable
                ''' column.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, UZTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Inside this setter value is the parameter, not the VALUE property: VB
                        ' ignores case in names and the parameter shadows the member, so this line
                        ' writes the incoming argument to VALUEColumn.
                        Me.[Set](CType(_container, UZTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The cast to UZTable is repeated in each accessor rather than shared, so every
                ''' property does its own type check of _container on each call.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, UZTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](CType(_container, UZTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Nothing or an empty string is handed to Set unchanged; this accessor performs no
                ''' check of its own on the string before it is stored.
                ''' </summary>
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, UZTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](CType(_container, UZTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property and column names differ only by the Column suffix, the convention used
                ''' throughout this file, so adding a cell needs both a property here and a matching
                ''' column property on the owning table or view.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, UZTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](CType(_container, UZTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The like-named FRSTRowView properties AMTAZID_VALUEDB and ANLASS_VALUEDB read
                ''' FRSTView columns, not this UZTable column; the names are shared but the storage
                ''' is not.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, UZTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](CType(_container, UZTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1, VALUE2 and VALUE3 are three separate string cells with identical
                ''' accessors; each binds to its own numbered column, so swapping the column names
                ''' in one accessor would exchange two cells without any error.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return Me.Get(CType(_container, UZTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](CType(_container, UZTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return Me.Get(CType(_container, UZTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](CType(_container, UZTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3 As String
                    Get
                        Return Me.Get(CType(_container, UZTable).VALUE3Column)
                    End Get
                    Set(ByVal value As String)
                        ' Like every UZRow setter, this one adds no check of its own; any
                        ' rejection of the value can only come from Set.
                        Me.[Set](CType(_container, UZTable).VALUE3Column, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class FRSTRowView

            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName, from System.ComponentModel, is the label that tools reading property
            ''' descriptors, such as data-bound grids, show instead of the property name; for the
            ''' FRST_ properties it is the name without the FRST_ prefix, so this one is shown as
            ''' AMTAZ.
            ''' </summary>
            <DisplayName("AMTAZ")>
            Public Overloads Property FRST_AMTAZ As String
                Get
                    ' Two casts run on each read: _container to FRSTView to reach the column, then
                    ' the column to ModelColumn(Of String). Generic types with different arguments
                    ' are distinct types, so if FRST_AMTAZColumn were built as ModelColumn(Of
                    ' Int32) this line would throw InvalidCastException rather than convert.
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_AMTAZColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The setter repeats both casts with the same column and element type as the
                    ' getter, so get and set always agree on the cell and its type.
                    Me.[Set](CType(CType(_container, FRSTView).FRST_AMTAZColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Properties here are declared Overloads, so each hides a ModelRowView member only
            ''' when that member has the same name and signature, instead of hiding every base
            ''' member of that name as Shadows would.
            ''' </summary>
            <DisplayName("BELBETR")>
            Public Overloads Property FRST_BELBETR As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_BELBETRColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_BELBETRColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' FRST_BETEKE is the first Int32 property of the view; retyping it means changing the
            ''' property type, both ModelColumn casts and the column itself together, or the casts
            ''' fail at run time.
            ''' </summary>
            <DisplayName("BETEKE")>
            Public Overloads Property FRST_BETEKE As Int32
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_BETEKEColumn, ModelColumn(Of Int32)))
                End Get
                Set(ByVal value As Int32)
                    ' Int32 cannot be null, so assigning Nothing here sends 0 to Set; this
                    ' property offers no way to pass an absent value.
                    Me.[Set](CType(CType(_container, FRSTView).FRST_BETEKEColumn, ModelColumn(Of Int32)), value)
                End Set
            End Property

            <DisplayName("BEZPRS")>
            Public Overloads Property FRST_BEZPRS As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_BEZPRSColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_BEZPRSColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' FRST_BEZPRS and FRST_BEZPRSIZ are independent cells with their own columns; nothing
            ''' in these accessors copies or derives one from the other.
            ''' </summary>
            <DisplayName("BEZPRSIZ")>
            Public Overloads Property FRST_BEZPRSIZ As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_BEZPRSIZColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_BEZPRSIZColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' First DateTime property; DateTime is a value type, so assigning Nothing passes
            ''' DateTime's default value to Set rather than a null.
            ''' </summary>
            <DisplayName("DATUMÄN1")>
            Public Overloads Property FRST_DATUMÄN1 As DateTime
                Get
                    ' The Ä in the property, column and display names is an ordinary Unicode
                    ' letter in a VB identifier; binding or reflection code that looks the
                    ' property up by name must use the same character.
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_DATUMÄN1Column, ModelColumn(Of DateTime)))
                End Get
                Set(ByVal value As DateTime)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_DATUMÄN1Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' The trailing digits 1, 2 and 3 are just part of each name; every numbered property
            ''' has its own column and the accessors carry no ordering between them.
            ''' </summary>
            <DisplayName("DATUMÄN2")>
            Public Overloads Property FRST_DATUMÄN2 As DateTime
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_DATUMÄN2Column, ModelColumn(Of DateTime)))
                End Get
                Set(ByVal value As DateTime)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_DATUMÄN2Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            <DisplayName("DATUMÄN3")>
            Public Overloads Property FRST_DATUMÄN3 As DateTime
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_DATUMÄN3Column, ModelColumn(Of DateTime)))
                End Get
                Set(ByVal value As DateTime)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_DATUMÄN3Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' FRST_DATUMPRF, FRST_DATUMPRF2 and FRST_DATUMPRF3 form a series whose first member
            ''' has no digit, in the property, column and display names alike, so names built by
            ''' appending 1 to 3 would miss it.
            ''' </summary>
            <DisplayName("DATUMPRF")>
            Public Overloads Property FRST_DATUMPRF As DateTime
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_DATUMPRFColumn, ModelColumn(Of DateTime)))
                End Get
                Set(ByVal value As DateTime)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_DATUMPRFColumn, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            <DisplayName("DATUMPRF2")>
            Public Overloads Property FRST_DATUMPRF2 As DateTime
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_DATUMPRF2Column, ModelColumn(Of DateTime)))
                End Get
                Set(ByVal value As DateTime)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_DATUMPRF2Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            <DisplayName("DATUMPRF3")>
            Public Overloads Property FRST_DATUMPRF3 As DateTime
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_DATUMPRF3Column, ModelColumn(Of DateTime)))
                End Get
                Set(ByVal value As DateTime)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_DATUMPRF3Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' FRST_DATUMZU and FRST_USERZU share a suffix, but no accessor here reads or writes
            ''' one when the other changes.
            ''' </summary>
            <DisplayName("DATUMZU")>
            Public Overloads Property FRST_DATUMZU As DateTime
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_DATUMZUColumn, ModelColumn(Of DateTime)))
                End Get
                Set(ByVal value As DateTime)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_DATUMZUColumn, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            <DisplayName("EMPFNAMEPOST")>
            Public Overloads Property FRST_EMPFNAMEPOST As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_EMPFNAMEPOSTColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_EMPFNAMEPOSTColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' As with BEZPRSIZ, the IZ-suffixed name is a column of its own; the display name
            ''' drops only the FRST_ prefix and keeps the suffix.
            ''' </summary>
            <DisplayName("EMPFNAMEPOSTIZ")>
            Public Overloads Property FRST_EMPFNAMEPOSTIZ As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_EMPFNAMEPOSTIZColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_EMPFNAMEPOSTIZColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Another DateTime cell; as with the DATUM properties, its column must be a
            ''' ModelColumn(Of DateTime) or the second cast throws.
            ''' </summary>
            <DisplayName("ERLDAT")>
            Public Overloads Property FRST_ERLDAT As DateTime
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_ERLDATColumn, ModelColumn(Of DateTime)))
                End Get
                Set(ByVal value As DateTime)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_ERLDATColumn, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' FRST_ERLUID is typed String while FRST_ERLDAT above is DateTime; each accessor's
            ''' cast must match its own column's element type.
            ''' </summary>
            <DisplayName("ERLUID")>
            Public Overloads Property FRST_ERLUID As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_ERLUIDColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_ERLUIDColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The display name FRSTMEMO keeps its own FRST letters because only the FRST_ prefix
            ''' with its underscore is removed: property FRST_FRSTMEMO, label FRSTMEMO.
            ''' </summary>
            <DisplayName("FRSTMEMO")>
            Public Overloads Property FRST_FRSTMEMO As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_FRSTMEMOColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_FRSTMEMOColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Int32 cell, so its column must be ModelColumn(Of Int32); a String-typed column here
            ''' would make both accessors throw on the cast.
            ''' </summary>
            <DisplayName("GEBZHL")>
            Public Overloads Property FRST_GEBZHL As Int32
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_GEBZHLColumn, ModelColumn(Of Int32)))
                End Get
                Set(ByVal value As Int32)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_GEBZHLColumn, ModelColumn(Of Int32)), value)
                End Set
            End Property

            <DisplayName("GEGIZ")>
            Public Overloads Property FRST_GEGIZ As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_GEGIZColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_GEGIZColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' FRST_GEGIZ and FRST_GEGNAME sit next to each other but read separate columns; no
            ''' accessor combines them.
            ''' </summary>
            <DisplayName("GEGNAME")>
            Public Overloads Property FRST_GEGNAME As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_GEGNAMEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_GEGNAMEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("KW")>
            Public Overloads Property FRST_KW As Int32
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_KWColumn, ModelColumn(Of Int32)))
                End Get
                Set(ByVal value As Int32)
                    ' Worked example: FRST_KW = 23 casts _container to FRSTView, casts
                    ' FRST_KWColumn to ModelColumn(Of Int32), then calls Set with that column and
                    ' 23.
                    Me.[Set](CType(CType(_container, FRSTView).FRST_KWColumn, ModelColumn(Of Int32)), value)
                End Set
            End Property

            <DisplayName("LANDSL")>
            Public Overloads Property FRST_LANDSL As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_LANDSLColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_LANDSLColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' FRST_PKEY and UZRow.PKEY read different owners' columns: this one
            ''' FRSTView.FRST_PKEYColumn, the other UZTable.PKEYColumn. Only this one carries a
            ''' DisplayName, the label PKEY.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Overloads Property FRST_PKEY As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' DateTime cell; because DateTime is a value type, the getter's return cannot be
            ''' Nothing, whatever the stored cell holds.
            ''' </summary>
            <DisplayName("POSTEIN")>
            Public Overloads Property FRST_POSTEIN As DateTime
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_POSTEINColumn, ModelColumn(Of DateTime)))
                End Get
                Set(ByVal value As DateTime)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_POSTEINColumn, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' FRST_PRIO is typed String, so its column must be ModelColumn(Of String), and
            ''' numeric-looking text passes through these accessors unchanged.
            ''' </summary>
            <DisplayName("PRIO")>
            Public Overloads Property FRST_PRIO As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_PRIOColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_PRIOColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The five SER-prefixed properties (SERDAY, SERIE, SERKEINFEIERTAG, SERMON, SERWDY)
            ''' are all Int32, each with its own column and no logic shared between them.
            ''' </summary>
            <DisplayName("SERDAY")>
            Public Overloads Property FRST_SERDAY As Int32
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_SERDAYColumn, ModelColumn(Of Int32)))
                End Get
                Set(ByVal value As Int32)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_SERDAYColumn, ModelColumn(Of Int32)), value)
                End Set
            End Property

            <DisplayName("SERIE")>
            Public Overloads Property FRST_SERIE As Int32
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_SERIEColumn, ModelColumn(Of Int32)))
                End Get
                Set(ByVal value As Int32)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_SERIEColumn, ModelColumn(Of Int32)), value)
                End Set
            End Property

            ''' <summary>
            ''' A caller assigning Nothing to this Int32 property stores 0, the same as an explicit
            ''' 0; the accessor cannot tell the two apart.
            ''' </summary>
            <DisplayName("SERKEINFEIERTAG")>
            Public Overloads Property FRST_SERKEINFEIERTAG As Int32
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_SERKEINFEIERTAGColumn, ModelColumn(Of Int32)))
                End Get
                Set(ByVal value As Int32)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_SERKEINFEIERTAGColumn, ModelColumn(Of Int32)), value)
                End Set
            End Property

            <DisplayName("SERMON")>
            Public Overloads Property FRST_SERMON As Int32
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_SERMONColumn, ModelColumn(Of Int32)))
                End Get
                Set(ByVal value As Int32)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_SERMONColumn, ModelColumn(Of Int32)), value)
                End Set
            End Property

            <DisplayName("SERWDY")>
            Public Overloads Property FRST_SERWDY As Int32
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_SERWDYColumn, ModelColumn(Of Int32)))
                End Get
                Set(ByVal value As Int32)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_SERWDYColumn, ModelColumn(Of Int32)), value)
                End Set
            End Property

            ''' <summary>
            ''' FRST_STIWO and FRST_STIWO2 repeat the unnumbered-first pattern seen with DATUMPRF;
            ''' each has its own column.
            ''' </summary>
            <DisplayName("STIWO")>
            Public Overloads Property FRST_STIWO As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_STIWOColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_STIWOColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STIWO2")>
            Public Overloads Property FRST_STIWO2 As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_STIWO2Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_STIWO2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STRANM")>
            Public Overloads Property FRST_STRANM As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_STRANMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_STRANMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' FRST_STRDAT is DateTime while its neighbours FRST_STRANM and FRST_STRUID are String,
            ''' so the casts differ inside this group.
            ''' </summary>
            <DisplayName("STRDAT")>
            Public Overloads Property FRST_STRDAT As DateTime
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_STRDATColumn, ModelColumn(Of DateTime)))
                End Get
                Set(ByVal value As DateTime)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_STRDATColumn, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            <DisplayName("STRUID")>
            Public Overloads Property FRST_STRUID As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_STRUIDColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_STRUIDColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' FRST_TERBIS and FRST_TERMIN are separate DateTime cells; these accessors place no
            ''' ordering or range rule on them relative to each other.
            ''' </summary>
            <DisplayName("TERBIS")>
            Public Overloads Property FRST_TERBIS As DateTime
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_TERBISColumn, ModelColumn(Of DateTime)))
                End Get
                Set(ByVal value As DateTime)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_TERBISColumn, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            <DisplayName("TERMIN")>
            Public Overloads Property FRST_TERMIN As DateTime
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_TERMINColumn, ModelColumn(Of DateTime)))
                End Get
                Set(ByVal value As DateTime)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_TERMINColumn, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' String cell; Nothing and empty text both reach Set as given.
            ''' </summary>
            <DisplayName("TERTXT")>
            Public Overloads Property FRST_TERTXT As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_TERTXTColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_TERTXTColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("UNIFLD")>
            Public Overloads Property FRST_UNIFLD As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_UNIFLDColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_UNIFLDColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The USERÄN series uses the same Ä character as DATUMÄN; lookups by name must match
            ''' it exactly.
            ''' </summary>
            <DisplayName("USERÄN1")>
            Public Overloads Property FRST_USERÄN1 As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_USERÄN1Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_USERÄN1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERÄN2")>
            Public Overloads Property FRST_USERÄN2 As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_USERÄN2Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_USERÄN2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERÄN3")>
            Public Overloads Property FRST_USERÄN3 As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_USERÄN3Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_USERÄN3Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The USERPRF series again starts without a digit, matching DATUMPRF; the three
            ''' properties are otherwise independent.
            ''' </summary>
            <DisplayName("USERPRF")>
            Public Overloads Property FRST_USERPRF As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_USERPRFColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_USERPRFColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERPRF2")>
            Public Overloads Property FRST_USERPRF2 As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_USERPRF2Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_USERPRF2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERPRF3")>
            Public Overloads Property FRST_USERPRF3 As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_USERPRF3Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_USERPRF3Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Display name USERZU, from property FRST_USERZU, follows the same prefix-stripping
            ''' rule as the other FRST_ properties.
            ''' </summary>
            <DisplayName("USERZU")>
            Public Overloads Property FRST_USERZU As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_USERZUColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_USERZUColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VNRE")>
            Public Overloads Property FRST_VNRE As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_VNREColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_VNREColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("WEIVON")>
            Public Overloads Property FRST_WEIVON As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_WEIVONColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_WEIVONColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The FRST_ properties appear in name order, from FRST_AMTAZ down to this one; the
            ''' AMTAZID_ and ANLASS_ groups follow.
            ''' </summary>
            <DisplayName("ZTAUFW")>
            Public Overloads Property FRST_ZTAUFW As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).FRST_ZTAUFWColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).FRST_ZTAUFWColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' In this group the display names do not follow the property names: AMTAZID_VALUE is
            ''' shown as AMTAZID_DESC, while AMTAZID_VALUEDB below takes the bare label AMTAZID, so
            ''' a grid header reading AMTAZID shows the VALUEDB cell.
            ''' </summary>
            <DisplayName("AMTAZID_DESC")>
            Public Overloads Property AMTAZID_VALUE As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).AMTAZID_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).AMTAZID_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The bare label AMTAZID belongs to AMTAZID_VALUEDB, not to AMTAZID_VALUE; relabelling
            ''' either changes what bound components show for both columns.
            ''' </summary>
            <DisplayName("AMTAZID")>
            Public Overloads Property AMTAZID_VALUEDB As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).AMTAZID_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).AMTAZID_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Here, as for the other AMTAZID_ suffixes below, the display name equals the property
            ''' name.
            ''' </summary>
            <DisplayName("AMTAZID_VALUEFIC")>
            Public Overloads Property AMTAZID_VALUEFIC As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).AMTAZID_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).AMTAZID_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("AMTAZID_VALUEINFOCONDPARAM")>
            Public Overloads Property AMTAZID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).AMTAZID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).AMTAZID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' AMTAZID_VALUEQMODE reads FRSTView's own column; UZRow.VALUEQMODE, despite the
            ''' matching suffix, reads a UZTable column.
            ''' </summary>
            <DisplayName("AMTAZID_VALUEQMODE")>
            Public Overloads Property AMTAZID_VALUEQMODE As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).AMTAZID_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).AMTAZID_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The ANLASS group repeats the AMTAZID labelling: ANLASS_VALUE is shown as
            ''' ANLASS_DESC.
            ''' </summary>
            <DisplayName("ANLASS_DESC")>
            Public Overloads Property ANLASS_VALUE As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).ANLASS_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).ANLASS_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' ANLASS_VALUEDB takes the bare label ANLASS, just as AMTAZID_VALUEDB takes AMTAZID.
            ''' </summary>
            <DisplayName("ANLASS")>
            Public Overloads Property ANLASS_VALUEDB As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).ANLASS_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).ANLASS_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ANLASS_VALUEFIC")>
            Public Overloads Property ANLASS_VALUEFIC As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).ANLASS_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).ANLASS_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Last property of the row view; like all of them it casts twice per call, so a wrong
            ''' container type or column element type surfaces only when this property is first read
            ''' or written.
            ''' </summary>
            <DisplayName("ANLASS_VALUEINFOCONDPARAM")>
            Public Overloads Property ANLASS_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(CType(_container, FRSTView).ANLASS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](CType(CType(_container, FRSTView).ANLASS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class

End Namespace
