' Exposes the columns of an ADRSView as string properties on each ADRSRowView, so callers can read
' and write one row's fields by name. Every property works the same way. It casts the row's
' _container to ADRSView, takes the matching column object from that view, and hands it to the
' inherited generic [Get] or [Set] with String as the type argument. Nothing is cached on the row,
' so each access resolves the column again from the container. The columns come in families keyed
' by a field code, such as ANSVOR, BABREDE, BANREDE, BULA, DEBWAEHRSL, GESCHLECHT, KREWAEHRSL and
' LANDSL, each with _VALUE, _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE members, and
' some with numbered _VALUE1 to _VALUE5 members. The DisplayName attribute on each property is
' what descriptor-based consumers see, and for some properties it differs from the property name.
Imports PatConstants.Constants

Imports ObroFen.Data
Imports Data = ObroFen.Data

Imports PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSView

Namespace BaseTypes.PO.ADRS

#Region "ADRSView"

#Region "ADRSView.ADRSRowView"

Partial Public Class ADRSView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class ADRSRowView
        Inherits ObroFen.Data.ModelRowView

#Region "ADRSRowView AFBR_VALUEINFOCONDPARAM  - Service: Informationszusammenhang"
        '**************************************************************************************************
        ''' <summary> Service: Informationszusammenhang </summary>
        <System.ComponentModel.DisplayName("AFBR_VALUEINFOCONDPARAM")>
        Public Property AFBR_VALUEINFOCONDPARAM() As String
            Get
                ' Each read recasts _container to ADRSView, so the row must sit inside an
                ' ADRSView. If the container is another type, CType throws InvalidCastException.
                ' If it is Nothing, the cast gives Nothing and the column access throws
                ' NullReferenceException. The key passed to [Get] is the view's column object, not
                ' the text of the DisplayName.
                Return [Get](Of String)(CType(_container, ADRSView).AFBR_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                ' The value goes to [Set] exactly as given, including Nothing or an empty string.
                ' There is no trimming, length check or conversion in this property, so any rule
                ' on stored values comes only from [Set] or the column itself.
                [Set](Of String)(CType(_container, ADRSView).AFBR_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView AFBR_VALUEINFOCONDPARAM  - Service: Informationszusammenhang

#Region "ADRSRowView AFBR_VALUEQMODE  - Qualifizierungsmodus"
        '**************************************************************************************************
        ''' <summary> Qualifizierungsmodus </summary>
        <System.ComponentModel.DisplayName("AFBR_VALUEQMODE")>
        Public Property AFBR_VALUEQMODE() As String
            Get
                ' Here the DisplayName matches the property name exactly, unlike the _VALUE and
                ' _VALUEDB properties further down, where the attribute carries a different name
                ' than the property.
                Return [Get](Of String)(CType(_container, ADRSView).AFBR_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                ' The setter uses the same ADRSView cast as the getter. A row detached from its
                ' view, or attached to another view type, fails on write the same way it fails on
                ' read.
                [Set](Of String)(CType(_container, ADRSView).AFBR_VALUEQMODEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView AFBR_VALUEQMODE  - Qualifizierungsmodus

#Region "ADRSRowView ANSVOR_VALUE  - Anschreibvorschrift"
        '**************************************************************************************************
        ''' <summary> Anschreibvorschrift </summary>
        <System.ComponentModel.DisplayName("ANSVOR_DESC")>
        Public Property ANSVOR_VALUE() As String
            Get
                ' The property is named ANSVOR_VALUE but its DisplayName is ANSVOR_DESC. Code that
                ' uses the property sees ANSVOR_VALUE, while anything enumerating properties
                ' through System.ComponentModel descriptors sees ANSVOR_DESC. Renaming either one
                ' affects a different set of consumers.
                Return [Get](Of String)(CType(_container, ADRSView).ANSVOR_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' The write goes to ANSVOR_VALUEColumn, which is a different column from the one
                ' behind ANSVOR_VALUEDB. Setting one property leaves the other unchanged unless
                ' [Set] or the view links them.
                [Set](Of String)(CType(_container, ADRSView).ANSVOR_VALUEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView ANSVOR_VALUE  - Anschreibvorschrift

#Region "ADRSRowView ANSVOR_VALUEDB  - Anschreibvorschrift (Text)"
        '**************************************************************************************************
        ''' <summary> Anschreibvorschrift (Text) </summary>
        <System.ComponentModel.DisplayName("ANSVOR")>
        Public Property ANSVOR_VALUEDB() As String
            Get
                ' The bare field code ANSVOR is the DisplayName of the _VALUEDB property, not the
                ' _VALUE property. Each family in this class follows that pairing: the _VALUEDB
                ' property carries the bare code and the _VALUE property carries the code plus
                ' _DESC. Keep that pattern when adding a field.
                Return [Get](Of String)(CType(_container, ADRSView).ANSVOR_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' Values are written through the ANSVOR_VALUEDBColumn object. The property name,
                ' the column member name and the DisplayName must stay in step by hand, because
                ' nothing here derives one from another.
                [Set](Of String)(CType(_container, ADRSView).ANSVOR_VALUEDBColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView ANSVOR_VALUEDB  - Anschreibvorschrift (Text)

#Region "ADRSRowView ANSVOR_VALUEFIC  - Änderungsinformationen: Anschreibvorschrift"
        '**************************************************************************************************
        ''' <summary> Änderungsinformationen: Anschreibvorschrift </summary>
        <System.ComponentModel.DisplayName("ANSVOR_VALUEFIC")>
        Public Property ANSVOR_VALUEFIC() As String
            Get
                ' The _VALUEFIC member of each family is read through its own column, separate
                ' from the value columns. Its summary text only restates the field description.
                Return [Get](Of String)(CType(_container, ADRSView).ANSVOR_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                ' Like every setter here, this one stores the caller's string without comparing it
                ' to the current value. Whether an unchanged value counts as a change is left to
                ' [Set].
                [Set](Of String)(CType(_container, ADRSView).ANSVOR_VALUEFICColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView ANSVOR_VALUEFIC  - Änderungsinformationen: Anschreibvorschrift

#Region "ADRSRowView ANSVOR_VALUEINFOCONDPARAM  - Service: Informationszusammenhang"
        '**************************************************************************************************
        ''' <summary> Service: Informationszusammenhang </summary>
        <System.ComponentModel.DisplayName("ANSVOR_VALUEINFOCONDPARAM")>
        Public Property ANSVOR_VALUEINFOCONDPARAM() As String
            Get
                ' Each family has its own _VALUEINFOCONDPARAM column: ANSVOR, BABREDE, BANREDE,
                ' BULA, DEBWAEHRSL, GESCHLECHT, KREWAEHRSL and LANDSL, plus AFBR above. The
                ' summaries are identical across them, so the property name is the only thing that
                ' tells them apart.
                Return [Get](Of String)(CType(_container, ADRSView).ANSVOR_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                ' A write here changes only this family's INFOCONDPARAM column. The identically
                ' named columns of other families are separate members of ADRSView.
                [Set](Of String)(CType(_container, ADRSView).ANSVOR_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView ANSVOR_VALUEINFOCONDPARAM  - Service: Informationszusammenhang

#Region "ADRSRowView ANSVOR_VALUEQMODE  - Qualifizierungsmodus"
        '**************************************************************************************************
        ''' <summary> Qualifizierungsmodus </summary>
        <System.ComponentModel.DisplayName("ANSVOR_VALUEQMODE")>
        Public Property ANSVOR_VALUEQMODE() As String
            Get
                ' The QMODE column for ANSVOR is read as String through the generic [Get]. The
                ' type argument must match what the column holds, so changing the property type
                ' means changing it in both the getter and the setter.
                Return [Get](Of String)(CType(_container, ADRSView).ANSVOR_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                ' The setter is a single call with no side effects in this class, so the order in
                ' which a caller sets ANSVOR properties does not matter to this code.
                [Set](Of String)(CType(_container, ADRSView).ANSVOR_VALUEQMODEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView ANSVOR_VALUEQMODE  - Qualifizierungsmodus

#Region "ADRSRowView BABREDE_VALUE  - Bankkontobezeichnung"
        '**************************************************************************************************
        ''' <summary> Bankkontobezeichnung </summary>
        <System.ComponentModel.DisplayName("BABREDE_DESC")>
        Public Property BABREDE_VALUE() As String
            Get
                ' This is the _VALUE member of the BABREDE family. As with ANSVOR, its DisplayName
                ' is the code plus _DESC (BABREDE_DESC), not the property name.
                Return [Get](Of String)(CType(_container, ADRSView).BABREDE_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' The value is written to BABREDE_VALUEColumn through the same cast-then-[Set]
                ' step used throughout. A missing or renamed column member on ADRSView is caught
                ' at compile time, not at run time.
                [Set](Of String)(CType(_container, ADRSView).BABREDE_VALUEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView BABREDE_VALUE  - Bankkontobezeichnung

#Region "ADRSRowView BABREDE_VALUE1  - Text1"
        '**************************************************************************************************
        ''' <summary> Text1 </summary>
        <System.ComponentModel.DisplayName("BABREDE_VALUE1")>
        Public Property BABREDE_VALUE1() As String
            Get
                ' The BABREDE family, like BANREDE, has five numbered properties, _VALUE1 to
                ' _VALUE5. Each has its own column, and its DisplayName equals its property name.
                Return [Get](Of String)(CType(_container, ADRSView).BABREDE_VALUE1Column)
            End Get
            Set(ByVal value As String)
                ' Writing _VALUE1 leaves _VALUE and _VALUEDB as they are, because each property
                ' targets a distinct column member of ADRSView.
                [Set](Of String)(CType(_container, ADRSView).BABREDE_VALUE1Column, value)
            End Set
        End Property
#End Region 'ADRSRowView BABREDE_VALUE1  - Text1

#Region "ADRSRowView BABREDE_VALUE2  - Text2"
        '**************************************************************************************************
        ''' <summary> Text2 </summary>
        <System.ComponentModel.DisplayName("BABREDE_VALUE2")>
        Public Property BABREDE_VALUE2() As String
            Get
                ' The numbered properties share one pattern and differ only in the suffix digit in
                ' the column name. When copying a block to add a number, update the getter, the
                ' setter and the DisplayName together.
                Return [Get](Of String)(CType(_container, ADRSView).BABREDE_VALUE2Column)
            End Get
            Set(ByVal value As String)
                ' No bounds apply to the string stored in _VALUE2. Any length limit would have to
                ' come from the column or from [Set].
                [Set](Of String)(CType(_container, ADRSView).BABREDE_VALUE2Column, value)
            End Set
        End Property
#End Region 'ADRSRowView BABREDE_VALUE2  - Text2

#Region "ADRSRowView BABREDE_VALUE3  - Text3"
        '**************************************************************************************************
        ''' <summary> Text3 </summary>
        <System.ComponentModel.DisplayName("BABREDE_VALUE3")>
        Public Property BABREDE_VALUE3() As String
            Get
                ' This reads BABREDE_VALUE3Column. A copy-paste slip that pointed this getter at a
                ' neighbouring numbered column would still compile, so check the suffix carefully.
                Return [Get](Of String)(CType(_container, ADRSView).BABREDE_VALUE3Column)
            End Get
            Set(ByVal value As String)
                ' The setter suffix must match the getter suffix (3 here). Otherwise a value
                ' written through the property would not be the one read back.
                [Set](Of String)(CType(_container, ADRSView).BABREDE_VALUE3Column, value)
            End Set
        End Property
#End Region 'ADRSRowView BABREDE_VALUE3  - Text3

#Region "ADRSRowView BABREDE_VALUE4  - Text4"
        '**************************************************************************************************
        ''' <summary> Text4 </summary>
        <System.ComponentModel.DisplayName("BABREDE_VALUE4")>
        Public Property BABREDE_VALUE4() As String
            Get
                ' This reads the fourth numbered BABREDE column, using the same String type
                ' argument as every other getter here.
                Return [Get](Of String)(CType(_container, ADRSView).BABREDE_VALUE4Column)
            End Get
            Set(ByVal value As String)
                ' This writes the fourth numbered BABREDE column. Nothing is given a default, so
                ' assigning Nothing passes Nothing to [Set].
                [Set](Of String)(CType(_container, ADRSView).BABREDE_VALUE4Column, value)
            End Set
        End Property
#End Region 'ADRSRowView BABREDE_VALUE4  - Text4

#Region "ADRSRowView BABREDE_VALUE5  - Text5"
        '**************************************************************************************************
        ''' <summary> Text5 </summary>
        <System.ComponentModel.DisplayName("BABREDE_VALUE5")>
        Public Property BABREDE_VALUE5() As String
            Get
                ' This is the last numbered BABREDE member. The numbering in this family stops at
                ' 5.
                Return [Get](Of String)(CType(_container, ADRSView).BABREDE_VALUE5Column)
            End Get
            Set(ByVal value As String)
                ' This writes BABREDE_VALUE5Column directly. No value columns in this class are
                ' linked by the shown code.
                [Set](Of String)(CType(_container, ADRSView).BABREDE_VALUE5Column, value)
            End Set
        End Property
#End Region 'ADRSRowView BABREDE_VALUE5  - Text5

#Region "ADRSRowView BABREDE_VALUEDB  - Bankkontobezeichnung (Text)"
        '**************************************************************************************************
        ''' <summary> Bankkontobezeichnung (Text) </summary>
        <System.ComponentModel.DisplayName("BABREDE")>
        Public Property BABREDE_VALUEDB() As String
            Get
                ' The DisplayName BABREDE is the bare field code, placed on the _VALUEDB property,
                ' matching the ANSVOR pairing above.
                Return [Get](Of String)(CType(_container, ADRSView).BABREDE_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' Writes to _VALUEDB go to a separate column from _VALUE. A caller that changes
                ' one and expects the other to follow needs logic outside this class.
                [Set](Of String)(CType(_container, ADRSView).BABREDE_VALUEDBColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView BABREDE_VALUEDB  - Bankkontobezeichnung (Text)

#Region "ADRSRowView BABREDE_VALUEFIC  - Änderungsinformationen: Bankkontobezeichnung"
        '**************************************************************************************************
        ''' <summary> Änderungsinformationen: Bankkontobezeichnung </summary>
        <System.ComponentModel.DisplayName("BABREDE_VALUEFIC")>
        Public Property BABREDE_VALUEFIC() As String
            Get
                ' This reads the BABREDE _VALUEFIC column as a String, with no parsing done in
                ' this property.
                Return [Get](Of String)(CType(_container, ADRSView).BABREDE_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                ' The setter stores the string as given. Any structure the text is meant to have
                ' is neither checked nor built here.
                [Set](Of String)(CType(_container, ADRSView).BABREDE_VALUEFICColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView BABREDE_VALUEFIC  - Änderungsinformationen: Bankkontobezeichnung

#Region "ADRSRowView BABREDE_VALUEINFOCONDPARAM  - Service: Informationszusammenhang"
        '**************************************************************************************************
        ''' <summary> Service: Informationszusammenhang </summary>
        <System.ComponentModel.DisplayName("BABREDE_VALUEINFOCONDPARAM")>
        Public Property BABREDE_VALUEINFOCONDPARAM() As String
            Get
                ' This reads the BABREDE INFOCONDPARAM column, which is distinct from the
                ' identically described columns of the other families.
                Return [Get](Of String)(CType(_container, ADRSView).BABREDE_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                ' This writes only the BABREDE INFOCONDPARAM column.
                [Set](Of String)(CType(_container, ADRSView).BABREDE_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView BABREDE_VALUEINFOCONDPARAM  - Service: Informationszusammenhang

#Region "ADRSRowView BABREDE_VALUEQMODE  - Qualifizierungsmodus"
        '**************************************************************************************************
        ''' <summary> Qualifizierungsmodus </summary>
        <System.ComponentModel.DisplayName("BABREDE_VALUEQMODE")>
        Public Property BABREDE_VALUEQMODE() As String
            Get
                ' This reads the BABREDE QMODE column through the same path as the other QMODE
                ' properties.
                Return [Get](Of String)(CType(_container, ADRSView).BABREDE_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the BABREDE QMODE column. No mode values are checked by this
                ' property.
                [Set](Of String)(CType(_container, ADRSView).BABREDE_VALUEQMODEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView BABREDE_VALUEQMODE  - Qualifizierungsmodus

#Region "ADRSRowView BANREDE_VALUE  - Kurztext, Name1"
        '**************************************************************************************************
        ''' <summary> Kurztext, Name1 </summary>
        <System.ComponentModel.DisplayName("BANREDE_DESC")>
        Public Property BANREDE_VALUE() As String
            Get
                ' This is the _VALUE member of BANREDE, with DisplayName BANREDE_DESC, following
                ' the _DESC convention used by ANSVOR and BABREDE.
                Return [Get](Of String)(CType(_container, ADRSView).BANREDE_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes BANREDE_VALUEColumn. Like all the setters, it casts _container again
                ' on each call instead of using a stored reference.
                [Set](Of String)(CType(_container, ADRSView).BANREDE_VALUEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView BANREDE_VALUE  - Kurztext, Name1

#Region "ADRSRowView BANREDE_VALUE1  - Text1"
        '**************************************************************************************************
        ''' <summary> Text1 </summary>
        <System.ComponentModel.DisplayName("BANREDE_VALUE1")>
        Public Property BANREDE_VALUE1() As String
            Get
                ' This is the first of the five numbered BANREDE columns. It has the same layout
                ' as the numbered BABREDE properties but targets different column members.
                Return [Get](Of String)(CType(_container, ADRSView).BANREDE_VALUE1Column)
            End Get
            Set(ByVal value As String)
                ' This writes BANREDE_VALUE1Column only.
                [Set](Of String)(CType(_container, ADRSView).BANREDE_VALUE1Column, value)
            End Set
        End Property
#End Region 'ADRSRowView BANREDE_VALUE1  - Text1

#Region "ADRSRowView BANREDE_VALUE2  - Text2"
        '**************************************************************************************************
        ''' <summary> Text2 </summary>
        <System.ComponentModel.DisplayName("BANREDE_VALUE2")>
        Public Property BANREDE_VALUE2() As String
            Get
                ' This reads the second numbered BANREDE column. Its summary text matches the
                ' BABREDE counterpart, so the family prefix is the only thing that tells them
                ' apart.
                Return [Get](Of String)(CType(_container, ADRSView).BANREDE_VALUE2Column)
            End Get
            Set(ByVal value As String)
                ' This writes BANREDE_VALUE2Column only.
                [Set](Of String)(CType(_container, ADRSView).BANREDE_VALUE2Column, value)
            End Set
        End Property
#End Region 'ADRSRowView BANREDE_VALUE2  - Text2

#Region "ADRSRowView BANREDE_VALUE3  - Text3"
        '**************************************************************************************************
        ''' <summary> Text3 </summary>
        <System.ComponentModel.DisplayName("BANREDE_VALUE3")>
        Public Property BANREDE_VALUE3() As String
            Get
                ' This reads the third numbered BANREDE column.
                Return [Get](Of String)(CType(_container, ADRSView).BANREDE_VALUE3Column)
            End Get
            Set(ByVal value As String)
                ' This writes BANREDE_VALUE3Column, passing Nothing or empty strings through
                ' unchanged.
                [Set](Of String)(CType(_container, ADRSView).BANREDE_VALUE3Column, value)
            End Set
        End Property
#End Region 'ADRSRowView BANREDE_VALUE3  - Text3

#Region "ADRSRowView BANREDE_VALUE4  - Text4"
        '**************************************************************************************************
        ''' <summary> Text4 </summary>
        <System.ComponentModel.DisplayName("BANREDE_VALUE4")>
        Public Property BANREDE_VALUE4() As String
            Get
                ' This reads the fourth numbered BANREDE column.
                Return [Get](Of String)(CType(_container, ADRSView).BANREDE_VALUE4Column)
            End Get
            Set(ByVal value As String)
                ' This writes BANREDE_VALUE4Column only.
                [Set](Of String)(CType(_container, ADRSView).BANREDE_VALUE4Column, value)
            End Set
        End Property
#End Region 'ADRSRowView BANREDE_VALUE4  - Text4

#Region "ADRSRowView BANREDE_VALUE5  - Text5"
        '**************************************************************************************************
        ''' <summary> Text5 </summary>
        <System.ComponentModel.DisplayName("BANREDE_VALUE5")>
        Public Property BANREDE_VALUE5() As String
            Get
                ' This is the last numbered BANREDE member. The family has exactly five numbered
                ' properties, matching BABREDE.
                Return [Get](Of String)(CType(_container, ADRSView).BANREDE_VALUE5Column)
            End Get
            Set(ByVal value As String)
                ' This writes BANREDE_VALUE5Column only.
                [Set](Of String)(CType(_container, ADRSView).BANREDE_VALUE5Column, value)
            End Set
        End Property
#End Region 'ADRSRowView BANREDE_VALUE5  - Text5

#Region "ADRSRowView BANREDE_VALUEDB  - Kurztext, Name1 (Text)"
        '**************************************************************************************************
        ''' <summary> Kurztext, Name1 (Text) </summary>
        <System.ComponentModel.DisplayName("BANREDE")>
        Public Property BANREDE_VALUEDB() As String
            Get
                ' DisplayName BANREDE sits on the _VALUEDB property, keeping the bare-code
                ' pairing.
                Return [Get](Of String)(CType(_container, ADRSView).BANREDE_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the BANREDE _VALUEDB column and does not touch BANREDE_VALUE.
                [Set](Of String)(CType(_container, ADRSView).BANREDE_VALUEDBColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView BANREDE_VALUEDB  - Kurztext, Name1 (Text)

#Region "ADRSRowView BANREDE_VALUEFIC  - Änderungsinformationen: Kurztext, Name1"
        '**************************************************************************************************
        ''' <summary> Änderungsinformationen: Kurztext, Name1 </summary>
        <System.ComponentModel.DisplayName("BANREDE_VALUEFIC")>
        Public Property BANREDE_VALUEFIC() As String
            Get
                ' This reads the BANREDE _VALUEFIC column.
                Return [Get](Of String)(CType(_container, ADRSView).BANREDE_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the BANREDE _VALUEFIC column as given.
                [Set](Of String)(CType(_container, ADRSView).BANREDE_VALUEFICColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView BANREDE_VALUEFIC  - Änderungsinformationen: Kurztext, Name1

#Region "ADRSRowView BANREDE_VALUEINFOCONDPARAM  - Service: Informationszusammenhang"
        '**************************************************************************************************
        ''' <summary> Service: Informationszusammenhang </summary>
        <System.ComponentModel.DisplayName("BANREDE_VALUEINFOCONDPARAM")>
        Public Property BANREDE_VALUEINFOCONDPARAM() As String
            Get
                ' This reads the BANREDE INFOCONDPARAM column.
                Return [Get](Of String)(CType(_container, ADRSView).BANREDE_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the BANREDE INFOCONDPARAM column.
                [Set](Of String)(CType(_container, ADRSView).BANREDE_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView BANREDE_VALUEINFOCONDPARAM  - Service: Informationszusammenhang

#Region "ADRSRowView BANREDE_VALUEQMODE  - Qualifizierungsmodus"
        '**************************************************************************************************
        ''' <summary> Qualifizierungsmodus </summary>
        <System.ComponentModel.DisplayName("BANREDE_VALUEQMODE")>
        Public Property BANREDE_VALUEQMODE() As String
            Get
                ' This reads the BANREDE QMODE column.
                Return [Get](Of String)(CType(_container, ADRSView).BANREDE_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the BANREDE QMODE column.
                [Set](Of String)(CType(_container, ADRSView).BANREDE_VALUEQMODEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView BANREDE_VALUEQMODE  - Qualifizierungsmodus

#Region "ADRSRowView BULA_VALUE  - Bundesland oder Staat (als Text)"
        '**************************************************************************************************
        ''' <summary> Bundesland oder Staat (als Text) </summary>
        <System.ComponentModel.DisplayName("BULA_DESC")>
        Public Property BULA_VALUE() As String
            Get
                ' BULA_VALUE carries DisplayName BULA_DESC. BULA has only one numbered member,
                ' _VALUE1, unlike the five in BABREDE and BANREDE.
                Return [Get](Of String)(CType(_container, ADRSView).BULA_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes BULA_VALUEColumn. It is independent of BULA_VALUE1 and BULA_VALUEDB
                ' in this code.
                [Set](Of String)(CType(_container, ADRSView).BULA_VALUEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView BULA_VALUE  - Bundesland oder Staat (als Text)

#Region "ADRSRowView BULA_VALUE1  - Bundesland"
        '**************************************************************************************************
        ''' <summary> Bundesland </summary>
        <System.ComponentModel.DisplayName("BULA_VALUE1")>
        Public Property BULA_VALUE1() As String
            Get
                ' BULA_VALUE1 is the only numbered BULA property, and its DisplayName equals its
                ' name.
                Return [Get](Of String)(CType(_container, ADRSView).BULA_VALUE1Column)
            End Get
            Set(ByVal value As String)
                ' This writes BULA_VALUE1Column only.
                [Set](Of String)(CType(_container, ADRSView).BULA_VALUE1Column, value)
            End Set
        End Property
#End Region 'ADRSRowView BULA_VALUE1  - Bundesland

#Region "ADRSRowView BULA_VALUEDB  - Bundesland oder Staat (als Text) (Text)"
        '**************************************************************************************************
        ''' <summary> Bundesland oder Staat (als Text) (Text) </summary>
        <System.ComponentModel.DisplayName("BULA")>
        Public Property BULA_VALUEDB() As String
            Get
                ' The DisplayName BULA is the bare code on the _VALUEDB property, matching the
                ' other families.
                Return [Get](Of String)(CType(_container, ADRSView).BULA_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' This writes BULA_VALUEDBColumn only.
                [Set](Of String)(CType(_container, ADRSView).BULA_VALUEDBColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView BULA_VALUEDB  - Bundesland oder Staat (als Text) (Text)

#Region "ADRSRowView BULA_VALUEFIC  - Änderungsinformationen: Bundesland oder Staat (als Text)"
        '**************************************************************************************************
        ''' <summary> Änderungsinformationen: Bundesland oder Staat (als Text) </summary>
        <System.ComponentModel.DisplayName("BULA_VALUEFIC")>
        Public Property BULA_VALUEFIC() As String
            Get
                ' This reads the BULA _VALUEFIC column.
                Return [Get](Of String)(CType(_container, ADRSView).BULA_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the BULA _VALUEFIC column.
                [Set](Of String)(CType(_container, ADRSView).BULA_VALUEFICColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView BULA_VALUEFIC  - Änderungsinformationen: Bundesland oder Staat (als Text)

#Region "ADRSRowView BULA_VALUEINFOCONDPARAM  - Service: Informationszusammenhang"
        '**************************************************************************************************
        ''' <summary> Service: Informationszusammenhang </summary>
        <System.ComponentModel.DisplayName("BULA_VALUEINFOCONDPARAM")>
        Public Property BULA_VALUEINFOCONDPARAM() As String
            Get
                ' This reads the BULA INFOCONDPARAM column.
                Return [Get](Of String)(CType(_container, ADRSView).BULA_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the BULA INFOCONDPARAM column.
                [Set](Of String)(CType(_container, ADRSView).BULA_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView BULA_VALUEINFOCONDPARAM  - Service: Informationszusammenhang

#Region "ADRSRowView BULA_VALUEQMODE  - Qualifizierungsmodus"
        '**************************************************************************************************
        ''' <summary> Qualifizierungsmodus </summary>
        <System.ComponentModel.DisplayName("BULA_VALUEQMODE")>
        Public Property BULA_VALUEQMODE() As String
            Get
                ' This reads the BULA QMODE column.
                Return [Get](Of String)(CType(_container, ADRSView).BULA_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the BULA QMODE column.
                [Set](Of String)(CType(_container, ADRSView).BULA_VALUEQMODEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView BULA_VALUEQMODE  - Qualifizierungsmodus

#Region "ADRSRowView DEBWAEHRSL_VALUE  - Währung Debitor"
        '**************************************************************************************************
        ''' <summary> Währung Debitor </summary>
        <System.ComponentModel.DisplayName("DEBWAEHRSL_DESC")>
        Public Property DEBWAEHRSL_VALUE() As String
            Get
                ' DEBWAEHRSL has no numbered properties, only _VALUE (DisplayName
                ' DEBWAEHRSL_DESC), _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE.
                Return [Get](Of String)(CType(_container, ADRSView).DEBWAEHRSL_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes DEBWAEHRSL_VALUEColumn, with no check of its content in this
                ' property.
                [Set](Of String)(CType(_container, ADRSView).DEBWAEHRSL_VALUEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView DEBWAEHRSL_VALUE  - Währung Debitor

#Region "ADRSRowView DEBWAEHRSL_VALUEDB  - Währung Debitor (Text)"
        '**************************************************************************************************
        ''' <summary> Währung Debitor (Text) </summary>
        <System.ComponentModel.DisplayName("DEBWAEHRSL")>
        Public Property DEBWAEHRSL_VALUEDB() As String
            Get
                ' DisplayName DEBWAEHRSL is the bare code on the _VALUEDB property.
                Return [Get](Of String)(CType(_container, ADRSView).DEBWAEHRSL_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' This writes DEBWAEHRSL_VALUEDBColumn only.
                [Set](Of String)(CType(_container, ADRSView).DEBWAEHRSL_VALUEDBColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView DEBWAEHRSL_VALUEDB  - Währung Debitor (Text)

#Region "ADRSRowView DEBWAEHRSL_VALUEFIC  - Änderungsinformationen: Währung Debitor"
        '**************************************************************************************************
        ''' <summary> Änderungsinformationen: Währung Debitor </summary>
        <System.ComponentModel.DisplayName("DEBWAEHRSL_VALUEFIC")>
        Public Property DEBWAEHRSL_VALUEFIC() As String
            Get
                ' This reads the DEBWAEHRSL _VALUEFIC column.
                Return [Get](Of String)(CType(_container, ADRSView).DEBWAEHRSL_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the DEBWAEHRSL _VALUEFIC column.
                [Set](Of String)(CType(_container, ADRSView).DEBWAEHRSL_VALUEFICColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView DEBWAEHRSL_VALUEFIC  - Änderungsinformationen: Währung Debitor

#Region "ADRSRowView DEBWAEHRSL_VALUEINFOCONDPARAM  - Service: Informationszusammenhang"
        '**************************************************************************************************
        ''' <summary> Service: Informationszusammenhang </summary>
        <System.ComponentModel.DisplayName("DEBWAEHRSL_VALUEINFOCONDPARAM")>
        Public Property DEBWAEHRSL_VALUEINFOCONDPARAM() As String
            Get
                ' This reads the DEBWAEHRSL INFOCONDPARAM column.
                Return [Get](Of String)(CType(_container, ADRSView).DEBWAEHRSL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the DEBWAEHRSL INFOCONDPARAM column.
                [Set](Of String)(CType(_container, ADRSView).DEBWAEHRSL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView DEBWAEHRSL_VALUEINFOCONDPARAM  - Service: Informationszusammenhang

#Region "ADRSRowView DEBWAEHRSL_VALUEQMODE  - Qualifizierungsmodus"
        '**************************************************************************************************
        ''' <summary> Qualifizierungsmodus </summary>
        <System.ComponentModel.DisplayName("DEBWAEHRSL_VALUEQMODE")>
        Public Property DEBWAEHRSL_VALUEQMODE() As String
            Get
                ' This reads the DEBWAEHRSL QMODE column.
                Return [Get](Of String)(CType(_container, ADRSView).DEBWAEHRSL_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the DEBWAEHRSL QMODE column.
                [Set](Of String)(CType(_container, ADRSView).DEBWAEHRSL_VALUEQMODEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView DEBWAEHRSL_VALUEQMODE  - Qualifizierungsmodus

#Region "ADRSRowView GESCHLECHT_VALUE  - Anredetyp Person"
        '**************************************************************************************************
        ''' <summary> Anredetyp Person </summary>
        <System.ComponentModel.DisplayName("GESCHLECHT_DESC")>
        Public Property GESCHLECHT_VALUE() As String
            Get
                ' GESCHLECHT_VALUE uses DisplayName GESCHLECHT_DESC. This family has five numbered
                ' properties, each with its own summary text.
                Return [Get](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes GESCHLECHT_VALUEColumn only.
                [Set](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView GESCHLECHT_VALUE  - Anredetyp Person

#Region "ADRSRowView GESCHLECHT_VALUE1  - Geschlecht"
        '**************************************************************************************************
        ''' <summary> Geschlecht </summary>
        <System.ComponentModel.DisplayName("GESCHLECHT_VALUE1")>
        Public Property GESCHLECHT_VALUE1() As String
            Get
                ' This reads the first numbered GESCHLECHT column.
                Return [Get](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE1Column)
            End Get
            Set(ByVal value As String)
                ' This writes GESCHLECHT_VALUE1Column only.
                [Set](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE1Column, value)
            End Set
        End Property
#End Region 'ADRSRowView GESCHLECHT_VALUE1  - Geschlecht

#Region "ADRSRowView GESCHLECHT_VALUE2  - Person"
        '**************************************************************************************************
        ''' <summary> Person </summary>
        <System.ComponentModel.DisplayName("GESCHLECHT_VALUE2")>
        Public Property GESCHLECHT_VALUE2() As String
            Get
                ' This reads the second numbered GESCHLECHT column.
                Return [Get](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE2Column)
            End Get
            Set(ByVal value As String)
                ' This writes GESCHLECHT_VALUE2Column only.
                [Set](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE2Column, value)
            End Set
        End Property
#End Region 'ADRSRowView GESCHLECHT_VALUE2  - Person

#Region "ADRSRowView GESCHLECHT_VALUE3  - Ansprachetext (Text)"
        '**************************************************************************************************
        ''' <summary> Ansprachetext (Text) </summary>
        <System.ComponentModel.DisplayName("GESCHLECHT_VALUE3")>
        Public Property GESCHLECHT_VALUE3() As String
            Get
                ' This reads the third numbered GESCHLECHT column. Despite the "(Text)" in its
                ' summary, it is a numbered column, not the family's _VALUEDB column.
                Return [Get](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE3Column)
            End Get
            Set(ByVal value As String)
                ' This writes GESCHLECHT_VALUE3Column only.
                [Set](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE3Column, value)
            End Set
        End Property
#End Region 'ADRSRowView GESCHLECHT_VALUE3  - Ansprachetext (Text)

#Region "ADRSRowView GESCHLECHT_VALUE4  - Anredetitel"
        '**************************************************************************************************
        ''' <summary> Anredetitel </summary>
        <System.ComponentModel.DisplayName("GESCHLECHT_VALUE4")>
        Public Property GESCHLECHT_VALUE4() As String
            Get
                ' This reads the fourth numbered GESCHLECHT column.
                Return [Get](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE4Column)
            End Get
            Set(ByVal value As String)
                ' This writes GESCHLECHT_VALUE4Column only.
                [Set](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE4Column, value)
            End Set
        End Property
#End Region 'ADRSRowView GESCHLECHT_VALUE4  - Anredetitel

#Region "ADRSRowView GESCHLECHT_VALUE5  - Anredetyp (Text)"
        '**************************************************************************************************
        ''' <summary> Anredetyp (Text) </summary>
        <System.ComponentModel.DisplayName("GESCHLECHT_VALUE5")>
        Public Property GESCHLECHT_VALUE5() As String
            Get
                ' This reads the fifth and last numbered GESCHLECHT column. Its "(Text)" summary
                ' also does not make it the _VALUEDB member.
                Return [Get](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE5Column)
            End Get
            Set(ByVal value As String)
                ' This writes GESCHLECHT_VALUE5Column only.
                [Set](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE5Column, value)
            End Set
        End Property
#End Region 'ADRSRowView GESCHLECHT_VALUE5  - Anredetyp (Text)

#Region "ADRSRowView GESCHLECHT_VALUEDB  - Anredetyp Person (Text)"
        '**************************************************************************************************
        ''' <summary> Anredetyp Person (Text) </summary>
        <System.ComponentModel.DisplayName("GESCHLECHT")>
        Public Property GESCHLECHT_VALUEDB() As String
            Get
                ' DisplayName GESCHLECHT is the bare code on the _VALUEDB property, which is the
                ' family's actual DB-suffixed column.
                Return [Get](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' This writes GESCHLECHT_VALUEDBColumn only.
                [Set](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEDBColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView GESCHLECHT_VALUEDB  - Anredetyp Person (Text)

#Region "ADRSRowView GESCHLECHT_VALUEFIC  - Änderungsinformationen: Anredetyp Person"
        '**************************************************************************************************
        ''' <summary> Änderungsinformationen: Anredetyp Person </summary>
        <System.ComponentModel.DisplayName("GESCHLECHT_VALUEFIC")>
        Public Property GESCHLECHT_VALUEFIC() As String
            Get
                ' This reads the GESCHLECHT _VALUEFIC column.
                Return [Get](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the GESCHLECHT _VALUEFIC column.
                [Set](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEFICColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView GESCHLECHT_VALUEFIC  - Änderungsinformationen: Anredetyp Person

#Region "ADRSRowView GESCHLECHT_VALUEINFOCONDPARAM  - Service: Informationszusammenhang"
        '**************************************************************************************************
        ''' <summary> Service: Informationszusammenhang </summary>
        <System.ComponentModel.DisplayName("GESCHLECHT_VALUEINFOCONDPARAM")>
        Public Property GESCHLECHT_VALUEINFOCONDPARAM() As String
            Get
                ' This reads the GESCHLECHT INFOCONDPARAM column.
                Return [Get](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the GESCHLECHT INFOCONDPARAM column.
                [Set](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView GESCHLECHT_VALUEINFOCONDPARAM  - Service: Informationszusammenhang

#Region "ADRSRowView GESCHLECHT_VALUEQMODE  - Qualifizierungsmodus"
        '**************************************************************************************************
        ''' <summary> Qualifizierungsmodus </summary>
        <System.ComponentModel.DisplayName("GESCHLECHT_VALUEQMODE")>
        Public Property GESCHLECHT_VALUEQMODE() As String
            Get
                ' This reads the GESCHLECHT QMODE column.
                Return [Get](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the GESCHLECHT QMODE column.
                [Set](Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEQMODEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView GESCHLECHT_VALUEQMODE  - Qualifizierungsmodus

#Region "ADRSRowView KREWAEHRSL_VALUE  - Währung Kreditor"
        '**************************************************************************************************
        ''' <summary> Währung Kreditor </summary>
        <System.ComponentModel.DisplayName("KREWAEHRSL_DESC")>
        Public Property KREWAEHRSL_VALUE() As String
            Get
                ' KREWAEHRSL mirrors the DEBWAEHRSL layout: _VALUE with DisplayName
                ' KREWAEHRSL_DESC and no numbered members.
                Return [Get](Of String)(CType(_container, ADRSView).KREWAEHRSL_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes KREWAEHRSL_VALUEColumn, a separate column from the DEBWAEHRSL one.
                [Set](Of String)(CType(_container, ADRSView).KREWAEHRSL_VALUEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView KREWAEHRSL_VALUE  - Währung Kreditor

#Region "ADRSRowView KREWAEHRSL_VALUEDB  - Währung Kreditor (Text)"
        '**************************************************************************************************
        ''' <summary> Währung Kreditor (Text) </summary>
        <System.ComponentModel.DisplayName("KREWAEHRSL")>
        Public Property KREWAEHRSL_VALUEDB() As String
            Get
                ' DisplayName KREWAEHRSL is the bare code on the _VALUEDB property.
                Return [Get](Of String)(CType(_container, ADRSView).KREWAEHRSL_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' This writes KREWAEHRSL_VALUEDBColumn only.
                [Set](Of String)(CType(_container, ADRSView).KREWAEHRSL_VALUEDBColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView KREWAEHRSL_VALUEDB  - Währung Kreditor (Text)

#Region "ADRSRowView KREWAEHRSL_VALUEFIC  - Änderungsinformationen: Währung Kreditor"
        '**************************************************************************************************
        ''' <summary> Änderungsinformationen: Währung Kreditor </summary>
        <System.ComponentModel.DisplayName("KREWAEHRSL_VALUEFIC")>
        Public Property KREWAEHRSL_VALUEFIC() As String
            Get
                ' This reads the KREWAEHRSL _VALUEFIC column.
                Return [Get](Of String)(CType(_container, ADRSView).KREWAEHRSL_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the KREWAEHRSL _VALUEFIC column.
                [Set](Of String)(CType(_container, ADRSView).KREWAEHRSL_VALUEFICColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView KREWAEHRSL_VALUEFIC  - Änderungsinformationen: Währung Kreditor

#Region "ADRSRowView KREWAEHRSL_VALUEINFOCONDPARAM  - Service: Informationszusammenhang"
        '**************************************************************************************************
        ''' <summary> Service: Informationszusammenhang </summary>
        <System.ComponentModel.DisplayName("KREWAEHRSL_VALUEINFOCONDPARAM")>
        Public Property KREWAEHRSL_VALUEINFOCONDPARAM() As String
            Get
                ' This reads the KREWAEHRSL INFOCONDPARAM column.
                Return [Get](Of String)(CType(_container, ADRSView).KREWAEHRSL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the KREWAEHRSL INFOCONDPARAM column.
                [Set](Of String)(CType(_container, ADRSView).KREWAEHRSL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView KREWAEHRSL_VALUEINFOCONDPARAM  - Service: Informationszusammenhang

#Region "ADRSRowView KREWAEHRSL_VALUEQMODE  - Qualifizierungsmodus"
        '**************************************************************************************************
        ''' <summary> Qualifizierungsmodus </summary>
        <System.ComponentModel.DisplayName("KREWAEHRSL_VALUEQMODE")>
        Public Property KREWAEHRSL_VALUEQMODE() As String
            Get
                ' This reads the KREWAEHRSL QMODE column.
                Return [Get](Of String)(CType(_container, ADRSView).KREWAEHRSL_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the KREWAEHRSL QMODE column.
                [Set](Of String)(CType(_container, ADRSView).KREWAEHRSL_VALUEQMODEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView KREWAEHRSL_VALUEQMODE  - Qualifizierungsmodus

#Region "ADRSRowView LANDSL_VALUE  - Staatendruck"
        '**************************************************************************************************
        ''' <summary> Staatendruck </summary>
        <System.ComponentModel.DisplayName("LANDSL_DESC")>
        Public Property LANDSL_VALUE() As String
            Get
                ' LANDSL_VALUE has DisplayName LANDSL_DESC, like the other _VALUE properties. The
                ' next two LANDSL properties break the naming pattern.
                Return [Get](Of String)(CType(_container, ADRSView).LANDSL_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes LANDSL_VALUEColumn only.
                [Set](Of String)(CType(_container, ADRSView).LANDSL_VALUEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView LANDSL_VALUE  - Staatendruck

#Region "ADRSRowView LANDSL_DETERMINEPATTERN  - Lesemuster"
        '**************************************************************************************************
        ''' <summary> Lesemuster </summary>
        <System.ComponentModel.DisplayName("LANDSL_VALUE1")>
        Public Property LANDSL_DETERMINEPATTERN() As String
            Get
                ' The property and column are named LANDSL_DETERMINEPATTERN, but the DisplayName
                ' is LANDSL_VALUE1. Descriptor-based consumers see it in the numbered position
                ' that other families use for _VALUE1, while code must use the pattern name.
                Return [Get](Of String)(CType(_container, ADRSView).LANDSL_DETERMINEPATTERNColumn)
            End Get
            Set(ByVal value As String)
                ' This writes LANDSL_DETERMINEPATTERNColumn. There is no LANDSL_VALUE1 column
                ' member behind the DisplayName shown on this property.
                [Set](Of String)(CType(_container, ADRSView).LANDSL_DETERMINEPATTERNColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView LANDSL_DETERMINEPATTERN  - Lesemuster

#Region "ADRSRowView LANDSL_BUILDPATTERN  - Schreibmuster"
        '**************************************************************************************************
        ''' <summary> Schreibmuster </summary>
        <System.ComponentModel.DisplayName("LANDSL_VALUE2")>
        Public Property LANDSL_BUILDPATTERN() As String
            Get
                ' LANDSL_BUILDPATTERN likewise shows as LANDSL_VALUE2 through its DisplayName.
                ' Renaming the attribute would change how it appears to descriptor-based consumers
                ' without affecting direct property access.
                Return [Get](Of String)(CType(_container, ADRSView).LANDSL_BUILDPATTERNColumn)
            End Get
            Set(ByVal value As String)
                ' This writes LANDSL_BUILDPATTERNColumn. It is separate from the DETERMINEPATTERN
                ' column, so setting one pattern leaves the other unchanged here.
                [Set](Of String)(CType(_container, ADRSView).LANDSL_BUILDPATTERNColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView LANDSL_BUILDPATTERN  - Schreibmuster

#Region "ADRSRowView LANDSL_VALUEDB  - Staatendruck (Text)"
        '**************************************************************************************************
        ''' <summary> Staatendruck (Text) </summary>
        <System.ComponentModel.DisplayName("LANDSL")>
        Public Property LANDSL_VALUEDB() As String
            Get
                ' DisplayName LANDSL is the bare code on the _VALUEDB property.
                Return [Get](Of String)(CType(_container, ADRSView).LANDSL_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' This writes LANDSL_VALUEDBColumn only.
                [Set](Of String)(CType(_container, ADRSView).LANDSL_VALUEDBColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView LANDSL_VALUEDB  - Staatendruck (Text)

#Region "ADRSRowView LANDSL_VALUEFIC  - Änderungsinformationen: Staatendruck"
        '**************************************************************************************************
        ''' <summary> Änderungsinformationen: Staatendruck </summary>
        <System.ComponentModel.DisplayName("LANDSL_VALUEFIC")>
        Public Property LANDSL_VALUEFIC() As String
            Get
                ' This reads the LANDSL _VALUEFIC column.
                Return [Get](Of String)(CType(_container, ADRSView).LANDSL_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the LANDSL _VALUEFIC column.
                [Set](Of String)(CType(_container, ADRSView).LANDSL_VALUEFICColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView LANDSL_VALUEFIC  - Änderungsinformationen: Staatendruck

#Region "ADRSRowView LANDSL_VALUEINFOCONDPARAM  - Service: Informationszusammenhang"
        '**************************************************************************************************
        ''' <summary> Service: Informationszusammenhang </summary>
        <System.ComponentModel.DisplayName("LANDSL_VALUEINFOCONDPARAM")>
        Public Property LANDSL_VALUEINFOCONDPARAM() As String
            Get
                ' This reads the LANDSL INFOCONDPARAM column.
                Return [Get](Of String)(CType(_container, ADRSView).LANDSL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the LANDSL INFOCONDPARAM column.
                [Set](Of String)(CType(_container, ADRSView).LANDSL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView LANDSL_VALUEINFOCONDPARAM  - Service: Informationszusammenhang

#Region "ADRSRowView LANDSL_VALUEQMODE  - Qualifizierungsmodus"
        '**************************************************************************************************
        ''' <summary> Qualifizierungsmodus </summary>
        <System.ComponentModel.DisplayName("LANDSL_VALUEQMODE")>
        Public Property LANDSL_VALUEQMODE() As String
            Get
                ' This reads the LANDSL QMODE column.
                Return [Get](Of String)(CType(_container, ADRSView).LANDSL_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the LANDSL QMODE column.
                [Set](Of String)(CType(_container, ADRSView).LANDSL_VALUEQMODEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView LANDSL_VALUEQMODE  - Qualifizierungsmodus

#Region "ADRSRowView NATSL_VALUE  - Nationalität"
        '**************************************************************************************************
        ''' <summary> Nationalität </summary>
        <System.ComponentModel.DisplayName("NATSL_DESC")>
        Public Property NATSL_VALUE() As String
            Get
                ' NATSL_VALUE follows the _VALUE convention, with DisplayName NATSL_DESC. It is
                ' the only NATSL member in this class.
                Return [Get](Of String)(CType(_container, ADRSView).NATSL_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes NATSL_VALUEColumn through the same ADRSView cast as every other
                ' setter.
                [Set](Of String)(CType(_container, ADRSView).NATSL_VALUEColumn, value)
            End Set
        End Property
#End Region 'ADRSRowView NATSL_VALUE  - Nationalität

    End Class 'ADRSView.ADRSRowView
#End Region 'ADRSView.ADRSRowView

End Class 'ADRSView
#End Region 'ADRSView

End Namespace 'PO7DataClassLibrary.BaseTypes.PO.ADRS
