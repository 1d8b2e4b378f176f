' Gives each row of the FRSTView model string accessors for five column groups: GEGNR, HINWEIS,
' TERSTA, TERTYP and UZ. Every accessor first turns the row's _container into an FRSTView to fetch
' a column object from it. It then narrows that column to ModelColumn(Of String) and hands it to
' the base row view's generic Get or Set, so the values live in the row's storage under the view's
' column definitions. Each group splits one field into separate variants, each on its own column:
' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, and in some groups a plain VALUE or
' numbered VALUE1 to VALUE3. The DisplayName attributes set the labels that System.ComponentModel
' consumers such as bound grids show. Rows held by any container other than an FRSTView cannot use
' these accessors.
Namespace BaseTypes.P6.FRST

    Partial Public Class FRSTView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class FRSTRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' EMPI Gegenzahl bzw. Gegencode
            ''' </summary>
            <System.ComponentModel.DisplayName("GEGNR")>
            Public Overloads Property GEGNR_VALUEDB As String
                Get
                    ' The column is looked up again on every call, not cached. DirectCast throws
                    ' InvalidCastException when _container is another view type, and a Nothing
                    ' container makes the member access throw NullReferenceException. CType
                    ' narrows the column to ModelColumn(Of String) so its type argument matches
                    ' the String requested from Get. Whatever Get returns is passed straight
                    ' through, with no trimming or defaulting here. A bound grid labels this
                    ' property GEGNR, not GEGNR_VALUEDB, because of its DisplayName.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).GEGNR_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Uses the same column as the getter, so a value written here is what
                    ' GEGNR_VALUEDB reads back. Nothing, empty strings and any other text go to
                    ' Set unchanged, because this accessor does no checking or conversion of its
                    ' own.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).GEGNR_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' EMPI Gegenzahl bzw. Gegencode
            ''' </summary>
            <System.ComponentModel.DisplayName("GEGNR_VALUEFIC")>
            Public Overloads Property GEGNR_VALUEFIC As String
                Get
                    ' Reads GEGNR_VALUEFICColumn, not the DB column, so this variant is stored
                    ' apart from GEGNR_VALUEDB. Nothing in this code copies one variant into
                    ' another. Unlike the DB variant, its label matches the property name.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).GEGNR_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' If FRSTView changes this column to another generic type, the CType here
                    ' throws at run time when the declared type still allows the cast, or the
                    ' build fails when it does not. Getter and setter must then be changed
                    ' together.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).GEGNR_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' EMPI Gegenzahl bzw. Gegencode
            ''' </summary>
            <System.ComponentModel.DisplayName("GEGNR_VALUEINFOCONDPARAM")>
            Public Overloads Property GEGNR_VALUEINFOCONDPARAM As String
                Get
                    ' The column is bound early through FRSTView's own property. Renaming or
                    ' removing GEGNR_VALUEINFOCONDPARAMColumn there therefore breaks the build
                    ' here instead of failing quietly at run time.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).GEGNR_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' With Overloads, these properties hide any base-class property of the same
                    ' name and signature. Code that holds the row through a ModelRowView reference
                    ' would not reach this setter.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).GEGNR_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' EMPI Gegenzahl bzw. Gegencode
            ''' </summary>
            <System.ComponentModel.DisplayName("GEGNR_VALUEQMODE")>
            Public Overloads Property GEGNR_VALUEQMODE As String
                Get
                    ' Reads the QMODE column of the GEGNR group. Like every accessor in this
                    ' class, it adds no locking, so concurrent reads rely on whatever Get
                    ' provides.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).GEGNR_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' The value goes only to GEGNR_VALUEQMODEColumn. The other three GEGNR
                    ' variants keep their values.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).GEGNR_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Hinweis können auch die Zusatztexte sein
            ''' </summary>
            <System.ComponentModel.DisplayName("HINWEIS_DESC")>
            Public Overloads Property HINWEIS_VALUE As String
                Get
                    ' The plain VALUE variant carries the _DESC label, while HINWEIS_VALUEDB
                    ' further down carries the bare HINWEIS label. A grid bound to this row
                    ' therefore titles the two columns HINWEIS_DESC and HINWEIS, not with their
                    ' property names.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).HINWEIS_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writing the display variant does not touch HINWEIS_VALUEDB; each of the five
                    ' HINWEIS properties has its own column.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).HINWEIS_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Hinweis können auch die Zusatztexte sein
            ''' </summary>
            <System.ComponentModel.DisplayName("HINWEIS")>
            Public Overloads Property HINWEIS_VALUEDB As String
                Get
                    ' This DB variant is the one labelled HINWEIS. The labels are string literals,
                    ' so they do not follow a rename of the property and must be edited by hand.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).HINWEIS_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Same cast chain as every setter here. A row whose container is not an
                    ' FRSTView fails here before Set is ever reached.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).HINWEIS_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Hinweis können auch die Zusatztexte sein
            ''' </summary>
            <System.ComponentModel.DisplayName("HINWEIS_VALUEFIC")>
            Public Overloads Property HINWEIS_VALUEFIC As String
                Get
                    ' Reads the FIC column of the HINWEIS group through the same cast chain as the
                    ' other accessors.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).HINWEIS_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes only HINWEIS_VALUEFICColumn. Reading HINWEIS_VALUE afterwards still
                    ' returns that column's own value.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).HINWEIS_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Hinweis können auch die Zusatztexte sein
            ''' </summary>
            <System.ComponentModel.DisplayName("HINWEIS_VALUEINFOCONDPARAM")>
            Public Overloads Property HINWEIS_VALUEINFOCONDPARAM As String
                Get
                    ' Unlike most row views that store typed data, this group stores even its
                    ' parameter-style variant as a String column, so callers must do any parsing
                    ' themselves.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).HINWEIS_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' The String value goes to Set as is. A number meant for this column must be
                    ' turned into text by the caller first.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).HINWEIS_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Hinweis können auch die Zusatztexte sein
            ''' </summary>
            <System.ComponentModel.DisplayName("HINWEIS_VALUEQMODE")>
            Public Overloads Property HINWEIS_VALUEQMODE As String
                Get
                    ' Reads the QMODE column of the HINWEIS group.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).HINWEIS_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' The last of the five HINWEIS writers. Changing one group's column set means
                    ' editing its getter, setter and DisplayName together.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).HINWEIS_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Terminstatus
            ''' </summary>
            <System.ComponentModel.DisplayName("TERSTA_DESC")>
            Public Overloads Property TERSTA_VALUE As String
                Get
                    ' TERSTA follows the HINWEIS pattern: the plain VALUE property is labelled
                    ' TERSTA_DESC, and TERSTA_VALUEDB is labelled TERSTA.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).TERSTA_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes only TERSTA_VALUEColumn, so TERSTA_VALUE1 and TERSTA_VALUEDB keep
                    ' their values.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).TERSTA_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Terminstatus
            ''' </summary>
            <System.ComponentModel.DisplayName("TERSTA_VALUE1")>
            Public Overloads Property TERSTA_VALUE1 As String
                Get
                    ' TERSTA has an extra numbered variant on its own column, TERSTA_VALUE1Column,
                    ' labelled with its own property name. That makes six TERSTA properties
                    ' against four for GEGNR.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).TERSTA_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes the numbered variant. As elsewhere, Nothing is passed on to Set
                    ' without any check.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).TERSTA_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Terminstatus
            ''' </summary>
            <System.ComponentModel.DisplayName("TERSTA")>
            Public Overloads Property TERSTA_VALUEDB As String
                Get
                    ' The DB variant of TERSTA, shown to UI consumers under the bare name TERSTA.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).TERSTA_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes TERSTA_VALUEDBColumn only. Nothing in this code keeps this value in
                    ' step with the display variants.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).TERSTA_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Terminstatus
            ''' </summary>
            <System.ComponentModel.DisplayName("TERSTA_VALUEFIC")>
            Public Overloads Property TERSTA_VALUEFIC As String
                Get
                    ' Reads the FIC column of TERSTA.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).TERSTA_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).TERSTA_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Terminstatus
            ''' </summary>
            <System.ComponentModel.DisplayName("TERSTA_VALUEINFOCONDPARAM")>
            Public Overloads Property TERSTA_VALUEINFOCONDPARAM As String
                Get
                    ' Reads the INFOCONDPARAM column of TERSTA.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).TERSTA_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).TERSTA_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Terminstatus
            ''' </summary>
            <System.ComponentModel.DisplayName("TERSTA_VALUEQMODE")>
            Public Overloads Property TERSTA_VALUEQMODE As String
                Get
                    ' Reads the QMODE column of TERSTA, resolving the column again on each call
                    ' like every other accessor.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).TERSTA_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes TERSTA_VALUEQMODEColumn and leaves the other five TERSTA columns as
                    ' they are.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).TERSTA_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Terminart
            ''' </summary>
            <System.ComponentModel.DisplayName("TERTYP_DESC")>
            Public Overloads Property TERTYP_VALUE As String
                Get
                    ' TERTYP mirrors HINWEIS: five variants with no numbered ones, the plain VALUE
                    ' labelled TERTYP_DESC and the DB variant labelled TERTYP.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).TERTYP_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes only TERTYP_VALUEColumn.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).TERTYP_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Terminart
            ''' </summary>
            <System.ComponentModel.DisplayName("TERTYP")>
            Public Overloads Property TERTYP_VALUEDB As String
                Get
                    ' The DB variant of TERTYP, labelled with the bare group name.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).TERTYP_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).TERTYP_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Terminart
            ''' </summary>
            <System.ComponentModel.DisplayName("TERTYP_VALUEFIC")>
            Public Overloads Property TERTYP_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).TERTYP_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes TERTYP_VALUEFICColumn. A wrong column type on FRSTView would surface
                    ' at this CType.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).TERTYP_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Terminart
            ''' </summary>
            <System.ComponentModel.DisplayName("TERTYP_VALUEINFOCONDPARAM")>
            Public Overloads Property TERTYP_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).TERTYP_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes the INFOCONDPARAM column of TERTYP without any conversion.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).TERTYP_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Terminart
            ''' </summary>
            <System.ComponentModel.DisplayName("TERTYP_VALUEQMODE")>
            Public Overloads Property TERTYP_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).TERTYP_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes TERTYP_VALUEQMODEColumn, the last TERTYP column.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).TERTYP_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Uhrzeit
            ''' </summary>
            <System.ComponentModel.DisplayName("UZ_DESC")>
            Public Overloads Property UZ_VALUE As String
                Get
                    ' UZ is the widest group, with eight properties. The plain VALUE is labelled
                    ' UZ_DESC, the DB variant UZ, and the rest use their own names.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).UZ_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).UZ_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Uhrzeit
            ''' </summary>
            <System.ComponentModel.DisplayName("UZ_VALUE1")>
            Public Overloads Property UZ_VALUE1 As String
                Get
                    ' The first of three numbered variants, each on a separate column. Setting
                    ' UZ_VALUE2, for example, writes only UZ_VALUE2Column and leaves UZ_VALUE1 and
                    ' UZ_VALUE3 as they were.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).UZ_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).UZ_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Uhrzeit
            ''' </summary>
            <System.ComponentModel.DisplayName("UZ_VALUE2")>
            Public Overloads Property UZ_VALUE2 As String
                Get
                    ' Reads UZ_VALUE2Column. A time held here is plain text, and nothing in this
                    ' class parses or validates it.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).UZ_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).UZ_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Uhrzeit
            ''' </summary>
            <System.ComponentModel.DisplayName("UZ_VALUE3")>
            Public Overloads Property UZ_VALUE3 As String
                Get
                    ' Reads the third numbered column, UZ_VALUE3Column.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).UZ_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).UZ_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Uhrzeit
            ''' </summary>
            <System.ComponentModel.DisplayName("UZ")>
            Public Overloads Property UZ_VALUEDB As String
                Get
                    ' The DB variant of UZ, labelled UZ for component-model consumers.
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).UZ_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes only UZ_VALUEDBColumn. The numbered and display variants are not
                    ' derived from it in this code.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).UZ_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Uhrzeit
            ''' </summary>
            <System.ComponentModel.DisplayName("UZ_VALUEFIC")>
            Public Overloads Property UZ_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).UZ_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes the FIC column of UZ.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).UZ_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Uhrzeit
            ''' </summary>
            <System.ComponentModel.DisplayName("UZ_VALUEINFOCONDPARAM")>
            Public Overloads Property UZ_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).UZ_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes the INFOCONDPARAM column of UZ.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).UZ_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Uhrzeit
            ''' </summary>
            <System.ComponentModel.DisplayName("UZ_VALUEQMODE")>
            Public Overloads Property UZ_VALUEQMODE As String
                Get
                    ' The last accessor in the class. Like the rest, it needs _container to be an
                    ' FRSTView whose UZ_VALUEQMODEColumn is a ModelColumn(Of String).
                    Return Me.Get(Of String)(CType(DirectCast(_container, FRSTView).UZ_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes UZ_VALUEQMODEColumn through the base Set, completing the same
                    ' read-write pair shape used for every column in this class.
                    Me.Set(Of String)(CType(DirectCast(_container, FRSTView).UZ_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class

End Namespace
