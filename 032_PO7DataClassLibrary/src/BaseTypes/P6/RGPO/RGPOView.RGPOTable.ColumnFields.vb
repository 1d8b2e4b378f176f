' Defines the RGPO model view and its nested RGPOTable. The view registers itself for load
' notifications on a fixed set of keyed tables and wraps table rows in RGPORowView objects. The
' table declares and creates 36 typed, read-only columns. Rows pass from the table's inner RGPORow
' objects into wrappers through NewRow, and RowType reports that same wrapper type, so the two
' must change together. The table constructor must set the table name, create every column, and
' then call AddColumns and InitClass, in that order.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.BaseTypes.P6
Imports ObroFen.Interfaces
Imports ObroFen.Constants.P6
Imports ObroFen.Collections

Namespace BaseTypes.P6.RGPO

    Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Extends the base registration. The loadable argument goes only to the base
        ''' implementation. After that, the view adds itself through the shared
        ''' ModelView.AddLoadedHandler once per listed table, 38 times in all: 13 keys prefixed
        ''' MAGE__ and 25 prefixed RGKO__.
        ''' </summary>
        Protected Overrides Sub AddLoadedHandler(ByVal loadable As ILoadable)

            ' Runs first, so the base handling for the loadable is in place before the extra
            ' registrations. Every line below passes Me, not the loadable parameter.
            MyBase.AddLoadedHandler(loadable)

            ' Each table is fetched from Tables by its string key through Value. Keys must match
            ' the names held in Tables character for character, including the double underscore
            ' between prefix and suffix.
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("MAGE__MAGE"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("MAGE__AMTBETRAGBER"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("MAGE__AMTCODEBER"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("MAGE__AMTFAKTORBER"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("MAGE__AMTID"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("MAGE__AMTQUIUID"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("MAGE__AMTZHLART"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("MAGE__AMTZHLFREIGABE"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("MAGE__AMTZHLUID"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("MAGE__GEPABRSTUFE"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("MAGE__REGABRSTUFE"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("MAGE__USERDATAENIDBER"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("MAGE__USERDATZUIDBER"))
            ' The RGKO__ block follows the same one-line-per-table pattern as the MAGE__ block.
            ' Adding a line with its exact key registers the view for one more table, and deleting
            ' a line drops that registration.
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__ADRSAP"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__ADRSNR"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__AUFBREGSL"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__BERSL"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__BEZFAKTNR"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__BUTYP"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__CONTEXT"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__EMPFLANDSL"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__MWSTSL"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__RGTYP"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__SEKTIONBER"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__SPRSL"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__SRECNR"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__STANDORT"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__STATUS"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__TAXKY"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__UIDBEABER"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__USERDATAENIDBER"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__USERDATZUIDBER"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__UZ"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__VARFLDIDBER"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__VGART"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__VORAUSZHLMWSTSL"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__ZIELLANDSL"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("RGKO__ZTABRFRMBR"))


        End Sub

        ''' <summary>
        ''' Wraps a row of the nested table in an RGPORowView bound to this view. CType requires
        ''' innerRow to be an RGPOTable.RGPORow, and any other ModelRowBase raises
        ''' InvalidCastException here. A Nothing innerRow is passed on to the constructor as
        ''' Nothing.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New RGPORowView(Me, CType(innerRow, RGPOTable.RGPORow))
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow creates. If NewRow is changed to return another
        ''' wrapper, this property has to change with it.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(RGPORowView)
            End Get
        End Property

#Region "Nested Table"

        Partial Public Class RGPOTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These fields are ReadOnly, so the language lets them be assigned only in the
            ''' constructor below. Each column is created with a name equal to its field name minus
            ''' the Column suffix; for example, PKEYColumn is named PKEY and DATUMÄN1Column is named
            ''' DATUMÄN1.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN1Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN2Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN3Column As ModelColumn(Of String)
            Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
            Public ReadOnly USERZUColumn As ModelColumn(Of String)
            Public ReadOnly GEBOBEZColumn As ModelColumn(Of String)
            Public ReadOnly POSTXTColumn As ModelColumn(Of String)
            ''' <summary>
            ''' ANZZEI is the only Double column. Unlike the Decimal and Integer columns, it is
            ''' created with Nothing rather than 0 as its second argument.
            ''' </summary>
            Public ReadOnly ANZZEIColumn As ModelColumn(Of Double)
            Public ReadOnly SECINFOColumn As ModelColumn(Of String)
            Public ReadOnly NETTOSTPFLColumn As ModelColumn(Of Decimal)
            Public ReadOnly NETTOSTFREIColumn As ModelColumn(Of Decimal)
            Public ReadOnly MWSTBETRAGColumn As ModelColumn(Of Decimal)
            Public ReadOnly POSBETRAGColumn As ModelColumn(Of Decimal)
            Public ReadOnly OPNETTOSTPFLColumn As ModelColumn(Of Decimal)
            Public ReadOnly OPNETTOSTFREIColumn As ModelColumn(Of Decimal)
            Public ReadOnly OPMWSTBETRAGColumn As ModelColumn(Of Decimal)
            Public ReadOnly OPPOSBETRAGColumn As ModelColumn(Of Decimal)
            Public ReadOnly TAXKYColumn As ModelColumn(Of String)
            Public ReadOnly TAXANLASSColumn As ModelColumn(Of String)
            Public ReadOnly STORNIERTColumn As ModelColumn(Of Integer)
            Public ReadOnly STORNOColumn As ModelColumn(Of Integer)
            Public ReadOnly STATUSColumn As ModelColumn(Of String)
            Public ReadOnly STATUSDATColumn As ModelColumn(Of Date)
            Public ReadOnly OPERSTELLENColumn As ModelColumn(Of Integer)
            Public ReadOnly OPERSTELLTColumn As ModelColumn(Of Integer)
            Public ReadOnly AUSGDATUMColumn As ModelColumn(Of Date)
            Public ReadOnly LKOSKYColumn As ModelColumn(Of String)
            Public ReadOnly ZTRGICDColumn As ModelColumn(Of String)
            Public ReadOnly GUTGESCHRIEBENColumn As ModelColumn(Of Integer)
            Public ReadOnly COSTINDEXColumn As ModelColumn(Of String)
            Public ReadOnly VZREFKYColumn As ModelColumn(Of String)
            Public ReadOnly RGKOColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Protected, so only this class or a type derived from it can construct an RGPOTable.
            ''' The order of steps matters. The base constructor receives the table name first.
            ''' Every column field is assigned next. Only then are AddColumns and InitClass called,
            ''' by which point no column field is still Nothing.
            ''' </summary>
            Protected Sub New()

                MyBase.New("RGPO")

                ' PKEY is the only column given IsPKey = True. Each of the 36 columns receives a
                ' new empty ModelColumnFilter array rather than Nothing.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing, New ModelColumnFilter() {})
                USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})
                DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing, New ModelColumnFilter() {})
                USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})
                DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing, New ModelColumnFilter() {})
                USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})
                DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing, New ModelColumnFilter() {})
                USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})
                GEBOBEZColumn = New ModelColumn(Of String)("GEBOBEZ", Nothing, New ModelColumnFilter() {})
                POSTXTColumn = New ModelColumn(Of String)("POSTXT", Nothing, New ModelColumnFilter() {})
                ANZZEIColumn = New ModelColumn(Of Double)("ANZZEI", Nothing, New ModelColumnFilter() {})
                SECINFOColumn = New ModelColumn(Of String)("SECINFO", Nothing, New ModelColumnFilter() {})
                ' Every Decimal column, such as this one, and every Integer column, such as
                ' STORNIERT, STORNO, OPERSTELLEN, OPERSTELLT and GUTGESCHRIEBEN, is created with 0
                ' as its second argument. The String and Date columns are created with Nothing
                ' instead.
                NETTOSTPFLColumn = New ModelColumn(Of Decimal)("NETTOSTPFL", 0, New ModelColumnFilter() {})
                NETTOSTFREIColumn = New ModelColumn(Of Decimal)("NETTOSTFREI", 0, New ModelColumnFilter() {})
                MWSTBETRAGColumn = New ModelColumn(Of Decimal)("MWSTBETRAG", 0, New ModelColumnFilter() {})
                POSBETRAGColumn = New ModelColumn(Of Decimal)("POSBETRAG", 0, New ModelColumnFilter() {})
                OPNETTOSTPFLColumn = New ModelColumn(Of Decimal)("OPNETTOSTPFL", 0, New ModelColumnFilter() {})
                OPNETTOSTFREIColumn = New ModelColumn(Of Decimal)("OPNETTOSTFREI", 0, New ModelColumnFilter() {})
                OPMWSTBETRAGColumn = New ModelColumn(Of Decimal)("OPMWSTBETRAG", 0, New ModelColumnFilter() {})
                OPPOSBETRAGColumn = New ModelColumn(Of Decimal)("OPPOSBETRAG", 0, New ModelColumnFilter() {})
                TAXKYColumn = New ModelColumn(Of String)("TAXKY", Nothing, New ModelColumnFilter() {})
                TAXANLASSColumn = New ModelColumn(Of String)("TAXANLASS", Nothing, New ModelColumnFilter() {})
                STORNIERTColumn = New ModelColumn(Of Integer)("STORNIERT", 0, New ModelColumnFilter() {})
                STORNOColumn = New ModelColumn(Of Integer)("STORNO", 0, New ModelColumnFilter() {})
                STATUSColumn = New ModelColumn(Of String)("STATUS", Nothing, New ModelColumnFilter() {})
                STATUSDATColumn = New ModelColumn(Of Date)("STATUSDAT", Nothing, New ModelColumnFilter() {})
                OPERSTELLENColumn = New ModelColumn(Of Integer)("OPERSTELLEN", 0, New ModelColumnFilter() {})
                OPERSTELLTColumn = New ModelColumn(Of Integer)("OPERSTELLT", 0, New ModelColumnFilter() {})
                AUSGDATUMColumn = New ModelColumn(Of Date)("AUSGDATUM", Nothing, New ModelColumnFilter() {})
                LKOSKYColumn = New ModelColumn(Of String)("LKOSKY", Nothing, New ModelColumnFilter() {})
                ZTRGICDColumn = New ModelColumn(Of String)("ZTRGICD", Nothing, New ModelColumnFilter() {})
                GUTGESCHRIEBENColumn = New ModelColumn(Of Integer)("GUTGESCHRIEBEN", 0, New ModelColumnFilter() {})
                COSTINDEXColumn = New ModelColumn(Of String)("COSTINDEX", Nothing, New ModelColumnFilter() {})
                VZREFKYColumn = New ModelColumn(Of String)("VZREFKY", Nothing, New ModelColumnFilter() {})
                RGKOColumn = New ModelColumn(Of String)("RGKO", Nothing, New ModelColumnFilter() {})

                ' Called only after the last column assignment above. Moving it earlier would run
                ' it while later column fields, RGKOColumn at the end for example, are still
                ' Nothing.
                AddColumns()

                ' Runs after AddColumns, so whatever it sets up happens once all 36 columns have
                ' been created.
                InitClass()

            End Sub

        End Class

#End Region

    End Class

End Namespace
