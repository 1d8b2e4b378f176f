' Exposes string-typed columns of a GEBOView row as named properties, so binding and UI code can
' read and write cells by property name instead of by column object. Every getter and setter casts
' the inherited _container to GEBOView, takes that view's column object for the field, and passes
' it to the inherited generic Get or Set with String as the type argument. The row keeps no
' backing fields of its own, so each value lives wherever Get and Set store it for that column.
' Properties are grouped per key: a _VALUE property labelled with the key's _DESC name, a _VALUEDB
' property labelled with the bare key, and _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE
' companions. The first group has only the three companions.
Imports System.ComponentModel

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Imports PO7DataClassLibrary.BaseTypes.Columns
Imports PO7DataClassLibrary.BaseTypes.Columns.FIC
Imports PO7DataClassLibrary.BaseTypes.P6
Imports PO7DataClassLibrary.BaseTypes.P6.GEBO.GEBOView

Namespace BaseTypes.P6.GEBO

    Partial Public Class GEBOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class GEBORowView
            Inherits ModelRowView


#Region "GKV"


#Region "Streitigkeit"

            ''' <summary>
            ''' DirectCast throws InvalidCastException when _container holds anything other than a
            ''' GEBOView. When _container is Nothing, the cast yields Nothing and reading the column
            ''' member throws NullReferenceException. The row must therefore belong to a GEBOView
            ''' before any property in this file is read or written.
            ''' </summary>
            <DisplayName("LANDSLSTR_VALUEFIC")>
            Public Property LANDSLSTR_VALUEFIC As String
                Get
                    ' The column object is fetched from the view on every call rather than kept in
                    ' the row, so the row follows whatever instance the view's column property
                    ' returns at that moment.
                    Return [Get](Of String)(DirectCast(_container, GEBOView).LANDSLSTR_VALUEFICColumn)
                End Get
                Set(value As String)
                    ' The incoming value goes to Set unchanged: there is no trimming, null check
                    ' or validation here, so Nothing and empty strings reach Set as given.
                    [Set](Of String)(DirectCast(_container, GEBOView).LANDSLSTR_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String appears three times per property: in the As clause, in Get(Of String) and in
            ''' Set(Of String). Changing a property's type means changing all three together.
            ''' </summary>
            <DisplayName("LANDSLSTR_VALUEINFOCONDPARAM")>
            Public Property LANDSLSTR_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).LANDSLSTR_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    ' Getter and setter must name the same column. If a block is copied for a new
                    ' field and only one side is edited, the property reads one cell and writes
                    ' another.
                    [Set](Of String)(DirectCast(_container, GEBOView).LANDSLSTR_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This group has no _VALUE or _VALUEDB accessor, so code that walks the five-property
            ''' pattern by name will not find LANDSLSTR_VALUE here.
            ''' </summary>
            <DisplayName("LANDSLSTR_VALUEQMODE")>
            Public Property LANDSLSTR_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).LANDSLSTR_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).LANDSLSTR_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region

#Region "Sortierschlüssel"

            ''' <summary>
            ''' The _DESC display name sits on SORTKY_VALUE, while the bare SORTKY label sits on
            ''' SORTKY_VALUEDB. A grid or property sheet that reads DisplayNameAttribute therefore
            ''' shows the heading SORTKY over the VALUEDB column. Renaming either property must keep
            ''' this pairing.
            ''' </summary>
            <DisplayName("SORTKY_DESC")>
            Public Property SORTKY_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).SORTKY_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).SORTKY_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' SORTKY_VALUEDB and SORTKY_VALUE use two distinct columns of the view, and nothing
            ''' here copies one into the other. A caller that needs both to agree after a change has
            ''' to set both.
            ''' </summary>
            <DisplayName("SORTKY")>
            Public Property SORTKY_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).SORTKY_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).SORTKY_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' From this property on, each group's companions use display names equal to their
            ''' property names, unlike the VALUE and VALUEDB pair above them.
            ''' </summary>
            <DisplayName("SORTKY_VALUEFIC")>
            Public Property SORTKY_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).SORTKY_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).SORTKY_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("SORTKY_VALUEINFOCONDPARAM")>
            Public Property SORTKY_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).SORTKY_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).SORTKY_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' As with every property here, a failing cast surfaces from the getter as an
            ''' exception, never as an empty or default string.
            ''' </summary>
            <DisplayName("SORTKY_VALUEQMODE")>
            Public Property SORTKY_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).SORTKY_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).SORTKY_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region

#Region "Textvorgabe für Aufbereitung"

            ''' <summary>
            ''' This group repeats the five-column layout. For example, binding a grid shows the
            ''' heading TXTAUFBRG_DESC over TXTAUFBRG_VALUE and the heading TXTAUFBRG over
            ''' TXTAUFBRG_VALUEDB.
            ''' </summary>
            <DisplayName("TXTAUFBRG_DESC")>
            Public Property TXTAUFBRG_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).TXTAUFBRG_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).TXTAUFBRG_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Code that looks up a column by display name and gets TXTAUFBRG receives this VALUEDB
            ''' property, not TXTAUFBRG_VALUE.
            ''' </summary>
            <DisplayName("TXTAUFBRG")>
            Public Property TXTAUFBRG_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).TXTAUFBRG_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).TXTAUFBRG_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("TXTAUFBRG_VALUEFIC")>
            Public Property TXTAUFBRG_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).TXTAUFBRG_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).TXTAUFBRG_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Writing this property touches only the INFOCONDPARAM column; the other four
            ''' TXTAUFBRG columns keep their values.
            ''' </summary>
            <DisplayName("TXTAUFBRG_VALUEINFOCONDPARAM")>
            Public Property TXTAUFBRG_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).TXTAUFBRG_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).TXTAUFBRG_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("TXTAUFBRG_VALUEQMODE")>
            Public Property TXTAUFBRG_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).TXTAUFBRG_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).TXTAUFBRG_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region

#Region "Überweisungsbezug"

            ''' <summary>
            ''' These identifiers and their display strings contain the character Ü, which Visual
            ''' Basic accepts in names. Reflection, data binding by member name or any string lookup
            ''' must use that exact Unicode spelling, or the property will not be found.
            ''' </summary>
            <DisplayName("ÜBERWBEZAUF_DESC")>
            Public Property ÜBERWBEZAUF_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).ÜBERWBEZAUF_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).ÜBERWBEZAUF_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The bare display name ÜBERWBEZAUF labels the VALUEDB property, matching the
            ''' arrangement in every full group of this file.
            ''' </summary>
            <DisplayName("ÜBERWBEZAUF")>
            Public Property ÜBERWBEZAUF_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).ÜBERWBEZAUF_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).ÜBERWBEZAUF_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("ÜBERWBEZAUF_VALUEFIC")>
            Public Property ÜBERWBEZAUF_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).ÜBERWBEZAUF_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).ÜBERWBEZAUF_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' As in the other groups, only the generic Get and Set are called here, so whatever
            ''' conversion or change tracking exists comes from those inherited methods, not from
            ''' this property.
            ''' </summary>
            <DisplayName("ÜBERWBEZAUF_VALUEINFOCONDPARAM")>
            Public Property ÜBERWBEZAUF_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).ÜBERWBEZAUF_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).ÜBERWBEZAUF_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("ÜBERWBEZAUF_VALUEQMODE")>
            Public Property ÜBERWBEZAUF_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).ÜBERWBEZAUF_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).ÜBERWBEZAUF_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region

#Region "Zahlungsträgergruppierung"

            ''' <summary>
            ''' The UGRU group follows the same rule: a UGRU_DESC heading over UGRU_VALUE, and a
            ''' UGRU heading over UGRU_VALUEDB.
            ''' </summary>
            <DisplayName("UGRU_DESC")>
            Public Property UGRU_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).UGRU_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).UGRU_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Assigning UGRU_VALUEDB does not refresh UGRU_VALUE through this code. Both columns
            ''' are set independently through their own view columns.
            ''' </summary>
            <DisplayName("UGRU")>
            Public Property UGRU_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).UGRU_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).UGRU_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("UGRU_VALUEFIC")>
            Public Property UGRU_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).UGRU_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).UGRU_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The getter re-casts _container on every read, so reading several UGRU properties in
            ''' a row performs one cast and one column lookup each.
            ''' </summary>
            <DisplayName("UGRU_VALUEINFOCONDPARAM")>
            Public Property UGRU_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).UGRU_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).UGRU_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("UGRU_VALUEQMODE")>
            Public Property UGRU_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).UGRU_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).UGRU_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region

#Region "verzweigt"

            ''' <summary>
            ''' In the VERZID group, the VALUE property again carries the _DESC display name, so UI
            ''' headings show VERZID_DESC for it.
            ''' </summary>
            <DisplayName("VERZID_DESC")>
            Public Property VERZID_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).VERZID_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).VERZID_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Here the bare VERZID label marks the VALUEDB column. A caller sorting or filtering
            ''' by that heading is working on VERZID_VALUEDB.
            ''' </summary>
            <DisplayName("VERZID")>
            Public Property VERZID_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).VERZID_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).VERZID_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("VERZID_VALUEFIC")>
            Public Property VERZID_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).VERZID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).VERZID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VERZID_VALUEINFOCONDPARAM")>
            Public Property VERZID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).VERZID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).VERZID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Like every accessor here, this one depends on GEBOView exposing a
            ''' VERZID_VALUEQMODEColumn member. Renaming that member on the view breaks both the
            ''' getter and the setter at compile time.
            ''' </summary>
            <DisplayName("VERZID_VALUEQMODE")>
            Public Property VERZID_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).VERZID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).VERZID_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region

#Region "Maßnahmenartenschlüssel"

            ''' <summary>
            ''' ZTRGICD is the last group and mirrors the five-property layout of the groups before
            ''' it, with the _DESC display name on ZTRGICD_VALUE.
            ''' </summary>
            <DisplayName("ZTRGICD_DESC")>
            Public Property ZTRGICD_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).ZTRGICD_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).ZTRGICD_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The ZTRGICD heading labels ZTRGICD_VALUEDB, so display-name lookups for ZTRGICD
            ''' resolve to this property.
            ''' </summary>
            <DisplayName("ZTRGICD")>
            Public Property ZTRGICD_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).ZTRGICD_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).ZTRGICD_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("ZTRGICD_VALUEFIC")>
            Public Property ZTRGICD_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).ZTRGICD_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).ZTRGICD_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("ZTRGICD_VALUEINFOCONDPARAM")>
            Public Property ZTRGICD_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).ZTRGICD_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).ZTRGICD_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Any new column added after this group must follow the same shape: a DisplayName
            ''' attribute, and a getter and setter that cast _container to GEBOView and pass the
            ''' same view column to Get(Of String) and Set(Of String).
            ''' </summary>
            <DisplayName("ZTRGICD_VALUEQMODE")>
            Public Property ZTRGICD_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GEBOView).ZTRGICD_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GEBOView).ZTRGICD_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region

#End Region


        End Class

    End Class

End Namespace
