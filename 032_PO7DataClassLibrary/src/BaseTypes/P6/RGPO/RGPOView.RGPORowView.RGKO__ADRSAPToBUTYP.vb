' Exposes one row of RGPOView as typed properties, each forwarding to the inherited generic Get(Of
' T) and Set(Of T) helpers, keyed by a column object taken from the owning view. No property keeps
' a backing field here: every read or write casts _container to RGPOView, picks that property's
' column member and passes it, plus Value on writes, to the helper. The row must therefore be
' attached to an RGPOView before any property is touched. Plain RGKO__RGKO_ columns come first,
' followed by regions in which each group has a _VALUE property. All groups except BUTYP also
' carry _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE, while ADRSNR, BEZFAKTNR and
' BUTYP add numbered _VALUEn columns.
Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.P6.RGKO
Imports PO7DataClassLibrary.BaseTypes.P6.ANZAUS
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.RGPO

    Partial Class RGPOView

        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class RGPORowView

            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Scalar RGKO__RGKO_ columns sit outside any region. Every accessor uses DirectCast on
            ''' _container, so a row whose container is a ModelView of another type throws
            ''' InvalidCastException on first access instead of returning a default.
            ''' </summary>
            <DisplayName("RGKO__RGKO_SUBSTTEIL")>
            Public Property RGKO__RGKO_SUBSTTEIL() As String
                Get
                    ' The lookup key is the column object held by the view, not the property name
                    ' or the DisplayName text. Renaming this property therefore leaves the column
                    ' it reads unchanged.
                    Return _
                        Me.[Get](Of String)(DirectCast(Me._container, RGPOView).RGKO__RGKO_SUBSTTEILColumn)
                End Get
                Set
                    ' This setter makes no check of its own, so an empty string or Nothing goes
                    ' straight to Set(Of String), and what happens to it is decided there.
                    Me.[Set](Of String)(DirectCast(Me._container, RGPOView).RGKO__RGKO_SUBSTTEILColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' The identifier and its DisplayName both contain the letter Ä, which Visual Basic
            ''' accepts in names. The file must keep an encoding that preserves it, or the property
            ''' and its column reference stop matching.
            ''' </summary>
            <DisplayName("RGKO__RGKO_USERÄN1")>
            Public Property RGKO__RGKO_USERÄN1() As String
                Get
                    ' The column member read from RGPOView is spelled with the same Ä, so any
                    ' rename on the view side has to change this line as well.
                    Return _
                        Me.[Get](Of String)(DirectCast(Me._container, RGPOView).RGKO__RGKO_USERÄN1Column)
                End Get
                Set
                    ' Writes go through the same cast as the getter; a failed cast here aborts the
                    ' assignment before Set is reached.
                    Me.[Set](Of String)(DirectCast(Me._container, RGPOView).RGKO__RGKO_USERÄN1Column, Value)
                End Set
            End Property
            ''' <summary>
            ''' Same shape as RGKO__RGKO_USERÄN1, but bound to its own column member on RGPOView, so
            ''' the three numbered USERÄN properties never share storage through this class.
            ''' </summary>
            <DisplayName("RGKO__RGKO_USERÄN2")>
            Public Property RGKO__RGKO_USERÄN2() As String
                Get
                    Return _
                        Me.[Get](Of String)(DirectCast(Me._container, RGPOView).RGKO__RGKO_USERÄN2Column)
                End Get
                Set
                    Me.[Set](Of String)(DirectCast(Me._container, RGPOView).RGKO__RGKO_USERÄN2Column, Value)
                End Set
            End Property
            ''' <summary>
            ''' This is the third of the numbered USERÄN columns; nothing in these accessors links
            ''' or copies values between the three.
            ''' </summary>
            <DisplayName("RGKO__RGKO_USERÄN3")>
            Public Property RGKO__RGKO_USERÄN3() As String
                Get
                    Return _
                        Me.[Get](Of String)(DirectCast(Me._container, RGPOView).RGKO__RGKO_USERÄN3Column)
                End Get
                Set
                    Me.[Set](Of String)(DirectCast(Me._container, RGPOView).RGKO__RGKO_USERÄN3Column, Value)
                End Set
            End Property
            ''' <summary>
            ''' Another string column with a DisplayName identical to its property name, unlike the
            ''' region groups further down where the two differ.
            ''' </summary>
            <DisplayName("RGKO__RGKO_USERZU")>
            Public Property RGKO__RGKO_USERZU() As String
                Get
                    Return _
                        Me.[Get](Of String)(DirectCast(Me._container, RGPOView).RGKO__RGKO_USERZUColumn)
                End Get
                Set
                    ' Value is forwarded unchanged; trimming, case changes or length limits, if
                    ' any, are not applied in this property.
                    Me.[Set](Of String)(DirectCast(Me._container, RGPOView).RGKO__RGKO_USERZUColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' The property is a Decimal, a value type, so it can never hand Nothing to a caller;
            ''' whatever Get(Of Decimal) yields for an absent value is what the caller sees.
            ''' </summary>
            <DisplayName("RGKO__RGKO_VORAUSZHLBTR")>
            Public Property RGKO__RGKO_VORAUSZHLBTR() As Decimal
                Get
                    ' The explicit line continuation and the break after the opening parenthesis
                    ' only split the statement; the call is the same single Get(Of Decimal) as in
                    ' the other getters.
                    Return _
                        Me.[Get](Of Decimal)(
                        DirectCast(Me._container, RGPOView).RGKO__RGKO_VORAUSZHLBTRColumn)
                End Get
                Set
                    ' The Decimal is passed as is, with no rounding or scale change applied in
                    ' this setter.
                    Me.[Set](Of Decimal)(DirectCast(Me._container, RGPOView).RGKO__RGKO_VORAUSZHLBTRColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Date is a value type, so this property cannot report a missing date as Nothing; an
            ''' absent value must arrive as some Date from Get(Of Date).
            ''' </summary>
            <DisplayName("RGKO__RGKO_VORAUSZHLDAT")>
            Public Property RGKO__RGKO_VORAUSZHLDAT() As Date
                Get
                    Return _
                        Me.[Get](Of Date)(DirectCast(Me._container, RGPOView).RGKO__RGKO_VORAUSZHLDATColumn)
                End Get
                Set
                    ' The full Date value, time of day included, is passed on; nothing here
                    ' truncates it to the date part.
                    Me.[Set](Of Date)(DirectCast(Me._container, RGPOView).RGKO__RGKO_VORAUSZHLDATColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' This is a second independent Date column; reading or writing it does not touch
            ''' RGKO__RGKO_VORAUSZHLDAT or any other date property in this class.
            ''' </summary>
            <DisplayName("RGKO__RGKO_ZHLFLLDAT")>
            Public Property RGKO__RGKO_ZHLFLLDAT() As Date
                Get
                    Return _
                        Me.[Get](Of Date)(DirectCast(Me._container, RGPOView).RGKO__RGKO_ZHLFLLDATColumn)
                End Get
                Set
                    Me.[Set](Of Date)(DirectCast(Me._container, RGPOView).RGKO__RGKO_ZHLFLLDATColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' RGKO__RGKO_ZTABRBIS and RGKO__RGKO_ZTABRVON are written separately, so setting one
            ''' never adjusts or rejects the other, whatever order the two hold.
            ''' </summary>
            <DisplayName("RGKO__RGKO_ZTABRBIS")>
            Public Property RGKO__RGKO_ZTABRBIS() As Date
                Get
                    Return Me.[Get](Of Date)(DirectCast(Me._container, RGPOView).RGKO__RGKO_ZTABRBISColumn)
                End Get
                Set
                    Me.[Set](Of Date)(DirectCast(Me._container, RGPOView).RGKO__RGKO_ZTABRBISColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' This is the only Integer column in the class. Its type argument must stay Integer in
            ''' both Get and Set to match the property type.
            ''' </summary>
            <DisplayName("RGKO__RGKO_ZTABRMAN")>
            Public Property RGKO__RGKO_ZTABRMAN() As Integer
                Get
                    Return _
                        Me.[Get](Of Integer)(DirectCast(Me._container, RGPOView).RGKO__RGKO_ZTABRMANColumn)
                End Get
                Set
                    ' Any Integer, including zero and negative numbers, reaches Set(Of Integer),
                    ' because this property applies no range check.
                    Me.[Set](Of Integer)(DirectCast(Me._container, RGPOView).RGKO__RGKO_ZTABRMANColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' This property mirrors RGKO__RGKO_ZTABRBIS with its own column member; the two
            ''' accessors share nothing but the cast to RGPOView.
            ''' </summary>
            <DisplayName("RGKO__RGKO_ZTABRVON")>
            Public Property RGKO__RGKO_ZTABRVON() As Date
                Get
                    Return Me.[Get](Of Date)(DirectCast(Me._container, RGPOView).RGKO__RGKO_ZTABRVONColumn)
                End Get
                Set
                    Me.[Set](Of Date)(DirectCast(Me._container, RGPOView).RGKO__RGKO_ZTABRVONColumn, Value)
                End Set
            End Property

#Region "ADRSAP"

            ''' <summary>
            ''' The label shifts in this region: the _VALUE property is shown as _DESC, while the
            ''' bare RGKO__ADRSAP label belongs to _VALUEDB. A grid or binding that goes by display
            ''' name thus sees different text than code that goes by property name.
            ''' </summary>
            <DisplayName("RGKO__ADRSAP_DESC")>
            Public Property RGKO__ADRSAP_VALUE() As String
                Get
                    ' The getter reads the _VALUE column, not a column named _DESC; the _DESC text
                    ' exists only in the attribute.
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSAP_VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSAP_VALUEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' This _VALUEDB property carries the plain group name as its label, so a caller
            ''' looking up "RGKO__ADRSAP" by display name gets this property, not
            ''' RGKO__ADRSAP_VALUE.
            ''' </summary>
            <DisplayName("RGKO__ADRSAP")>
            Public Property RGKO__ADRSAP_VALUEDB() As String
                Get
                    ' The getter reads the _VALUEDB column; it has no link in this class to the
                    ' _VALUE column, so the two can hold different strings.
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSAP_VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSAP_VALUEDBColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' From here on in the group, labels and property names match again.
            ''' </summary>
            <DisplayName("RGKO__ADRSAP_VALUEFIC")>
            Public Property RGKO__ADRSAP_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSAP_VALUEFICColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSAP_VALUEFICColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' This is a plain string pass-through; any parsing of the stored text happens outside
            ''' this property.
            ''' </summary>
            <DisplayName("RGKO__ADRSAP_VALUEINFOCONDPARAM")>
            Public Property RGKO__ADRSAP_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSAP_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSAP_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' This is the last member of the ADRSAP group, and it follows the same
            ''' cast-then-forward pattern as the others.
            ''' </summary>
            <DisplayName("RGKO__ADRSAP_VALUEQMODE")>
            Public Property RGKO__ADRSAP_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSAP_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSAP_VALUEQMODEColumn, Value)
                End Set
            End Property

#End Region

#Region "ADRSNR"

            ''' <summary>
            ''' This group repeats the ADRSAP label shift, with _VALUE shown as _DESC and _VALUEDB
            ''' shown under the bare name, and it adds two numbered columns.
            ''' </summary>
            <DisplayName("RGKO__ADRSNR_DESC")>
            Public Property RGKO__ADRSNR_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSNR_VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSNR_VALUEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 and VALUE2 are separate string columns and are not derived from _VALUE or
            ''' _VALUEDB here.
            ''' </summary>
            <DisplayName("RGKO__ADRSNR_VALUE1")>
            Public Property RGKO__ADRSNR_VALUE1() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSNR_VALUE1Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSNR_VALUE1Column, Value)
                End Set
            End Property

            <DisplayName("RGKO__ADRSNR_VALUE2")>
            Public Property RGKO__ADRSNR_VALUE2() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSNR_VALUE2Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSNR_VALUE2Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' The bare label "RGKO__ADRSNR" marks the _VALUEDB property, matching the convention
            ''' used in every region that has a _VALUEDB.
            ''' </summary>
            <DisplayName("RGKO__ADRSNR")>
            Public Property RGKO__ADRSNR_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSNR_VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSNR_VALUEDBColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Labels match names from here to the end of the group.
            ''' </summary>
            <DisplayName("RGKO__ADRSNR_VALUEFIC")>
            Public Property RGKO__ADRSNR_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSNR_VALUEFICColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSNR_VALUEFICColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' This getter and setter use the same column member, so a value written here reads
            ''' back through the same key.
            ''' </summary>
            <DisplayName("RGKO__ADRSNR_VALUEINFOCONDPARAM")>
            Public Property RGKO__ADRSNR_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSNR_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSNR_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' The setter sends Value unchanged to the _VALUEQMODE column of the owning view.
            ''' </summary>
            <DisplayName("RGKO__ADRSNR_VALUEQMODE")>
            Public Property RGKO__ADRSNR_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSNR_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__ADRSNR_VALUEQMODEColumn, Value)
                End Set
            End Property

#End Region

#Region "AUFBREGSL"

            ''' <summary>
            ''' This group has no numbered columns, only the _VALUE, _VALUEDB, _VALUEFIC,
            ''' _VALUEINFOCONDPARAM and _VALUEQMODE set, with the same _DESC and bare-name label
            ''' shift.
            ''' </summary>
            <DisplayName("RGKO__AUFBREGSL_DESC")>
            Public Property RGKO__AUFBREGSL_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__AUFBREGSL_VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__AUFBREGSL_VALUEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The label "RGKO__AUFBREGSL" belongs to this _VALUEDB property, not to
            ''' RGKO__AUFBREGSL_VALUE.
            ''' </summary>
            <DisplayName("RGKO__AUFBREGSL")>
            Public Property RGKO__AUFBREGSL_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__AUFBREGSL_VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__AUFBREGSL_VALUEDBColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' This is a string pass-through keyed by the _VALUEFIC column member of RGPOView.
            ''' </summary>
            <DisplayName("RGKO__AUFBREGSL_VALUEFIC")>
            Public Property RGKO__AUFBREGSL_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__AUFBREGSL_VALUEFICColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__AUFBREGSL_VALUEFICColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' The getter and setter below must name the same column member; a mismatch would read
            ''' one column and write another.
            ''' </summary>
            <DisplayName("RGKO__AUFBREGSL_VALUEINFOCONDPARAM")>
            Public Property RGKO__AUFBREGSL_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__AUFBREGSL_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    ' The call is split over three lines only through implicit continuation after
                    ' commas; it is the same Set(Of String) as elsewhere.
                    Me.Set(Of String)(DirectCast(Me._container,
                                                 RGPOView).RGKO__AUFBREGSL_VALUEINFOCONDPARAMColumn,
                                      Value)
                End Set
            End Property
            ''' <summary>
            ''' This is the last member of the AUFBREGSL group.
            ''' </summary>
            <DisplayName("RGKO__AUFBREGSL_VALUEQMODE")>
            Public Property RGKO__AUFBREGSL_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__AUFBREGSL_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__AUFBREGSL_VALUEQMODEColumn, Value)
                End Set
            End Property

#End Region

#Region "BERSL"

            ''' <summary>
            ''' This group has the same five-member layout as AUFBREGSL, and the same label shift
            ''' between _VALUE and _VALUEDB.
            ''' </summary>
            <DisplayName("RGKO__BERSL_DESC")>
            Public Property RGKO__BERSL_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BERSL_VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BERSL_VALUEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The bare "RGKO__BERSL" label again identifies the _VALUEDB property.
            ''' </summary>
            <DisplayName("RGKO__BERSL")>
            Public Property RGKO__BERSL_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BERSL_VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BERSL_VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Values are read and written as strings with no conversion in this class.
            ''' </summary>
            <DisplayName("RGKO__BERSL_VALUEFIC")>
            Public Property RGKO__BERSL_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BERSL_VALUEFICColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BERSL_VALUEFICColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' This getter and setter both resolve the _VALUEINFOCONDPARAM column member through a
            ''' fresh cast on each call.
            ''' </summary>
            <DisplayName("RGKO__BERSL_VALUEINFOCONDPARAM")>
            Public Property RGKO__BERSL_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BERSL_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BERSL_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' This is the last member of the BERSL group.
            ''' </summary>
            <DisplayName("RGKO__BERSL_VALUEQMODE")>
            Public Property RGKO__BERSL_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BERSL_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BERSL_VALUEQMODEColumn, Value)
                End Set
            End Property

#End Region

#Region "BEZFAKTNR"

            ''' <summary>
            ''' This is the largest group, with thirteen numbered columns besides the usual five.
            ''' Like the other groups, its _VALUE property is labelled _DESC.
            ''' </summary>
            <DisplayName("RGKO__BEZFAKTNR_DESC")>
            Public Property RGKO__BEZFAKTNR_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The numbered properties are declared in text order (1, 10 to 13, then 2 to 9).
            ''' Declaration order has no effect on which column each one uses.
            ''' </summary>
            <DisplayName("RGKO__BEZFAKTNR_VALUE1")>
            Public Property RGKO__BEZFAKTNR_VALUE1() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE1Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE1Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' This string column is independent of VALUE1 even though it is declared next to it.
            ''' </summary>
            <DisplayName("RGKO__BEZFAKTNR_VALUE10")>
            Public Property RGKO__BEZFAKTNR_VALUE10() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE10Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE10Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE11 is one of only two Double columns in the group, the other being VALUE9. The
            ''' Get and Set type arguments match the property type and must change together with it.
            ''' </summary>
            <DisplayName("RGKO__BEZFAKTNR_VALUE11")>
            Public Property RGKO__BEZFAKTNR_VALUE11() As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE11Column)
                End Get
                Set
                    Me.Set(Of Double)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE11Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' The numbered columns from here on are strings again.
            ''' </summary>
            <DisplayName("RGKO__BEZFAKTNR_VALUE12")>
            Public Property RGKO__BEZFAKTNR_VALUE12() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE12Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE12Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' This is the last of the two-digit numbered columns.
            ''' </summary>
            <DisplayName("RGKO__BEZFAKTNR_VALUE13")>
            Public Property RGKO__BEZFAKTNR_VALUE13() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE13Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE13Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' Numbering restarts at 2 after the two-digit columns; the naming carries no ordering
            ''' logic.
            ''' </summary>
            <DisplayName("RGKO__BEZFAKTNR_VALUE2")>
            Public Property RGKO__BEZFAKTNR_VALUE2() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE2Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE2Column, Value)
                End Set
            End Property

            <DisplayName("RGKO__BEZFAKTNR_VALUE3")>
            Public Property RGKO__BEZFAKTNR_VALUE3() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE3Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE3Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' The string value is forwarded unchanged in both directions.
            ''' </summary>
            <DisplayName("RGKO__BEZFAKTNR_VALUE4")>
            Public Property RGKO__BEZFAKTNR_VALUE4() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE4Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE4Column, Value)
                End Set
            End Property

            <DisplayName("RGKO__BEZFAKTNR_VALUE5")>
            Public Property RGKO__BEZFAKTNR_VALUE5() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE5Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE5Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' Each numbered property reads and writes only its own column member.
            ''' </summary>
            <DisplayName("RGKO__BEZFAKTNR_VALUE6")>
            Public Property RGKO__BEZFAKTNR_VALUE6() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE6Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE6Column, Value)
                End Set
            End Property

            <DisplayName("RGKO__BEZFAKTNR_VALUE7")>
            Public Property RGKO__BEZFAKTNR_VALUE7() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE7Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE7Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' No numbered property in this group computes its value from another.
            ''' </summary>
            <DisplayName("RGKO__BEZFAKTNR_VALUE8")>
            Public Property RGKO__BEZFAKTNR_VALUE8() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE8Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE8Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' This is the second Double column; like VALUE11, it returns a value type and cannot
            ''' yield Nothing to callers.
            ''' </summary>
            <DisplayName("RGKO__BEZFAKTNR_VALUE9")>
            Public Property RGKO__BEZFAKTNR_VALUE9() As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE9Column)
                End Get
                Set
                    Me.Set(Of Double)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUE9Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' The bare "RGKO__BEZFAKTNR" label marks the _VALUEDB property.
            ''' </summary>
            <DisplayName("RGKO__BEZFAKTNR")>
            Public Property RGKO__BEZFAKTNR_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' This is a string pass-through for the _VALUEFIC column.
            ''' </summary>
            <DisplayName("RGKO__BEZFAKTNR_VALUEFIC")>
            Public Property RGKO__BEZFAKTNR_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUEFICColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUEFICColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The getter and setter below are split across lines, but they still name the same
            ''' column member.
            ''' </summary>
            <DisplayName("RGKO__BEZFAKTNR_VALUEINFOCONDPARAM")>
            Public Property RGKO__BEZFAKTNR_VALUEINFOCONDPARAM() As String
                Get
                    ' The closing parenthesis on the next line only ends the call.
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUEINFOCONDPARAMColumn
                    )
                End Get
                Set
                    ' Value is passed as the second argument after the line break, exactly as in
                    ' the one-line setters.
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUEINFOCONDPARAMColumn,
                                      Value)
                End Set
            End Property

            ''' <summary>
            ''' This is the last member of the BEZFAKTNR group.
            ''' </summary>
            <DisplayName("RGKO__BEZFAKTNR_VALUEQMODE")>
            Public Property RGKO__BEZFAKTNR_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BEZFAKTNR_VALUEQMODEColumn, Value)
                End Set
            End Property

#End Region

#Region "BUTYP"

            ''' <summary>
            ''' Unlike the other regions, this group has no _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM
            ''' or _VALUEQMODE property; it holds _VALUE (labelled _DESC) and three numbered string
            ''' columns.
            ''' </summary>
            <DisplayName("RGKO__BUTYP_DESC")>
            Public Property RGKO__BUTYP_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 to VALUE3 are plain string columns with no link here to RGKO__BUTYP_VALUE.
            ''' </summary>
            <DisplayName("RGKO__BUTYP_VALUE1")>
            Public Property RGKO__BUTYP_VALUE1() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUE1Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUE1Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' The same cast-and-forward pattern applies, so this property also fails if _container
            ''' is not an RGPOView.
            ''' </summary>
            <DisplayName("RGKO__BUTYP_VALUE2")>
            Public Property RGKO__BUTYP_VALUE2() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUE2Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUE2Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' This is the final property of the row view; the partial classes close right after
            ''' it.
            ''' </summary>
            <DisplayName("RGKO__BUTYP_VALUE3")>
            Public Property RGKO__BUTYP_VALUE3() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUE3Column)
                End Get
                Set
                    ' The setter forwards Value to the VALUE3 column and returns without further
                    ' work.
                    Me.Set(Of String)(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUE3Column, Value)
                End Set
            End Property

#End Region

        End Class

    End Class

End Namespace
