' Gives typed, named access to the cells of rows that belong to AGEBView and to its nested
' USERDATZUIDBERTable, so callers can read and write row data as ordinary properties instead of
' looking up columns themselves. Each accessor goes back through the row's _container field to the
' owning view or table, takes the matching column object from it, and passes that column to the
' row's inherited Get or Set. These properties keep no values on the row class. The stored data
' lives in the container's column definitions and the base row's storage, so a row must be
' attached to a container of the expected type before any property is used. DisplayName attributes
' set the caption that component-model consumers, such as binding and grid controls, show for each
' property.
Imports System
Imports ObroFen.Data.Generic
Imports System.ComponentModel

Namespace BaseTypes.P6.AGEB
Partial Public Class AGEBView
    Inherits Global.ObroFen.Data.Specialized.ModelView

    Public Partial Class USERDATZUIDBERTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

        Partial Public Class USERDATZUIDBERRow
            Inherits Global.ObroFen.Data.ModelRow

            ''' <summary>
            ''' This is the only typed accessor on the nested row. Unlike the AGEBRowView
            ''' properties, it casts _container to USERDATZUIDBERTable, so the row works only inside
            ''' that table. It also has no DisplayName, so component-model consumers show the
            ''' property name VALUEDB.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    ' The column goes straight to Get without the CType to ModelColumn(Of String)
                    ' that AGEBRowView uses. The String result therefore depends on the declared
                    ' type of VALUEDBColumn and on which Get overload that type selects.
                    Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    ' The write goes through the inherited Set with the table's column, so
                    ' anything the base row does on a write also applies here. Nothing is stored
                    ' on the row class itself.
                    Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class 'USERDATZUIDBERRow

    End Class 'USERDATZUIDBERTable

    Partial Public Class AGEBRowView
        Inherits Global.ObroFen.Data.ModelRowView

        ''' <summary>
        ''' The DisplayName drops the AGEB_ prefix that the property name carries. Bound grids and
        ''' property editors show AMTCODE, while code refers to AGEB_AMTCODE.
        ''' </summary>
        <DisplayName("AMTCODE")>
        Public Property AGEB_AMTCODE As String
            Get
                ' Lookup path: DirectCast _container to AGEBView, read its column property, view
                ' it as ModelColumn(Of String) through CType, then let Get return the typed cell.
                ' If the row sits in another container type, the cast throws InvalidCastException.
                ' If _container is Nothing, reading the column property throws
                ' NullReferenceException.
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_AMTCODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' The setter resolves the same column that the getter does. A renamed or retyped
                ' column must be changed in both halves, or the property would read one cell and
                ' write another.
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_AMTCODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' AMTTEXTEL01 to AMTTEXTEL05 form a numbered run of five String columns with identical
        ''' accessors. Adding a sixth needs both a new property here and a matching column property
        ''' on AGEBView, because the accessor only refers to it by name.
        ''' </summary>
        <DisplayName("AMTTEXTEL01")>
        Public Property AGEB_AMTTEXTEL01 As String
            Get
                ' The CType target type has to agree with the property's declared type. For these
                ' text columns both are String, so Get hands back the cell as text with no further
                ' conversion in this class.
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_AMTTEXTEL01Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_AMTTEXTEL01Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("AMTTEXTEL02")>
        Public Property AGEB_AMTTEXTEL02 As String
            Get
                ' Every call repeats the cast instead of caching the column, so the row always
                ' reads through whatever column object AGEBView returns at that moment.
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_AMTTEXTEL02Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_AMTTEXTEL02Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("AMTTEXTEL03")>
        Public Property AGEB_AMTTEXTEL03 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_AMTTEXTEL03Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' The written value is passed on as given. No trimming, length check or
                ' empty-string handling happens in this accessor.
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_AMTTEXTEL03Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("AMTTEXTEL04")>
        Public Property AGEB_AMTTEXTEL04 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_AMTTEXTEL04Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_AMTTEXTEL04Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("AMTTEXTEL05")>
        Public Property AGEB_AMTTEXTEL05 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_AMTTEXTEL05Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_AMTTEXTEL05Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' AGEB_CODEABRECH is a separate column from the ABRCODE group further down. These
        ''' accessors do not link the two, and writing one leaves the other unchanged.
        ''' </summary>
        <DisplayName("CODEABRECH")>
        Public Property AGEB_CODEABRECH As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_CODEABRECHColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_CODEABRECHColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' This is the first of three numbered Date columns. The identifier and the caption both
        ''' contain Ä, which VB accepts as a letter in names, so callers must spell it the same way
        ''' and the source encoding has to keep the character.
        ''' </summary>
        <DisplayName("DATUMÄN1")>
        Public Property AGEB_DATUMÄN1 As Date
            Get
                ' The property type is the non-nullable Date. Whatever Get returns has to come
                ' back as a Date value, and there is no separate Nothing state at this level.
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_DATUMÄN1Column, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                ' Assigning Nothing to this property from VB passes Date's default value, 1/1/0001
                ' 00:00:00, because the setter parameter is a non-nullable Date.
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_DATUMÄN1Column, ModelColumn(Of Date)), value)
            End Set
        End Property

        <DisplayName("DATUMÄN2")>
        Public Property AGEB_DATUMÄN2 As Date
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_DATUMÄN2Column, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_DATUMÄN2Column, ModelColumn(Of Date)), value)
            End Set
        End Property

        <DisplayName("DATUMÄN3")>
        Public Property AGEB_DATUMÄN3 As Date
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_DATUMÄN3Column, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_DATUMÄN3Column, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' DATUMZU shares its suffix with the USERZU String column further down. The three DATUMÄN
        ''' columns likewise match the three USERÄN columns by name only; nothing here keeps the
        ''' pairs in step.
        ''' </summary>
        <DisplayName("DATUMZU")>
        Public Property AGEB_DATUMZU As Date
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_DATUMZUColumn, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_DATUMZUColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' Decimal keeps values exactly in base 10, unlike the Double columns HGRUFAR and VGRUFAR.
        ''' For example, 0.1 stored here reads back as exactly 0.1.
        ''' </summary>
        <DisplayName("GEBLAND1A")>
        Public Property AGEB_GEBLAND1A As Decimal
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_GEBLAND1AColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                ' The setter uses ModelColumn(Of Decimal). A Double argument is converted to
                ' Decimal by VB before the call, and a value outside Decimal's range raises
                ' OverflowException at that conversion.
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_GEBLAND1AColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        <DisplayName("GEBLAND2A")>
        Public Property AGEB_GEBLAND2A As Decimal
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_GEBLAND2AColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_GEBLAND2AColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        <DisplayName("GUELVGLOP")>
        Public Property AGEB_GUELVGLOP As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_GUELVGLOPColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_GUELVGLOPColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' GÜLDATUM is a Date column, while the related-looking GÜLINTID below and the GÜLDATID
        ''' group are Strings. Each property's type comes only from its own CType target.
        ''' </summary>
        <DisplayName("GÜLDATUM")>
        Public Property AGEB_GÜLDATUM As Date
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_GÜLDATUMColumn, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_GÜLDATUMColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        <DisplayName("GÜLINTID")>
        Public Property AGEB_GÜLINTID As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_GÜLINTIDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_GÜLINTIDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' This is a Double column. Sums such as 0.1 + 0.2 come out as 0.30000000000000004, so code
        ''' comparing values from this property should allow a tolerance rather than test for
        ''' equality.
        ''' </summary>
        <DisplayName("HGRUFAR")>
        Public Property AGEB_HGRUFAR As Double
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_HGRUFARColumn, ModelColumn(Of Double)))
            End Get
            Set(value As Double)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_HGRUFARColumn, ModelColumn(Of Double)), value)
            End Set
        End Property

        ''' <summary>
        ''' This column is a 32-bit signed Integer. A Long above 2,147,483,647 cannot reach Set,
        ''' because VB's conversion to Integer before the call raises OverflowException.
        ''' </summary>
        <DisplayName("MWST")>
        Public Property AGEB_MWST As Integer
            Get
                ' CType targets ModelColumn(Of Integer), so the getter's result is already an
                ' Integer and needs no further conversion.
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_MWSTColumn, ModelColumn(Of Integer)))
            End Get
            Set(value As Integer)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_MWSTColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        ''' <summary>
        ''' PKEY is handled exactly like the other String columns. The accessor applies no
        ''' uniqueness, format or null rule to it.
        ''' </summary>
        <DisplayName("PKEY")>
        Public Property AGEB_PKEY As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_PKEYColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_PKEYColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The four RT_FIPASPRBEZEICHNUNG columns share the numbering 1 to 4 with the RT_FIPASPRID
        ''' columns below. Nothing in these accessors ties the two runs together, so keeping
        ''' matching numbers consistent is up to the callers.
        ''' </summary>
        <DisplayName("RT_FIPASPRBEZEICHNUNG1")>
        Public Property AGEB_RT_FIPASPRBEZEICHNUNG1 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_RT_FIPASPRBEZEICHNUNG1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_RT_FIPASPRBEZEICHNUNG1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RT_FIPASPRBEZEICHNUNG2")>
        Public Property AGEB_RT_FIPASPRBEZEICHNUNG2 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_RT_FIPASPRBEZEICHNUNG2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_RT_FIPASPRBEZEICHNUNG2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RT_FIPASPRBEZEICHNUNG3")>
        Public Property AGEB_RT_FIPASPRBEZEICHNUNG3 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_RT_FIPASPRBEZEICHNUNG3Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_RT_FIPASPRBEZEICHNUNG3Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RT_FIPASPRBEZEICHNUNG4")>
        Public Property AGEB_RT_FIPASPRBEZEICHNUNG4 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_RT_FIPASPRBEZEICHNUNG4Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_RT_FIPASPRBEZEICHNUNG4Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' RT_FIPASPRID1 to 4 are Strings with the same accessor shape. A change to one column's
        ''' type on AGEBView needs the matching CType and property type changed here.
        ''' </summary>
        <DisplayName("RT_FIPASPRID1")>
        Public Property AGEB_RT_FIPASPRID1 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_RT_FIPASPRID1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_RT_FIPASPRID1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RT_FIPASPRID2")>
        Public Property AGEB_RT_FIPASPRID2 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_RT_FIPASPRID2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_RT_FIPASPRID2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RT_FIPASPRID3")>
        Public Property AGEB_RT_FIPASPRID3 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_RT_FIPASPRID3Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_RT_FIPASPRID3Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RT_FIPASPRID4")>
        Public Property AGEB_RT_FIPASPRID4 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_RT_FIPASPRID4Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_RT_FIPASPRID4Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' STICHWORT keeps its caption unchanged apart from the dropped AGEB_ prefix, which is the
        ''' rule for every AGEB_ property in this class.
        ''' </summary>
        <DisplayName("STICHWORT")>
        Public Property AGEB_STICHWORT As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_STICHWORTColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_STICHWORTColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' TEXTEL01 to TEXTEL05 follow the same numbering as AMTTEXTEL01 to AMTTEXTEL05, but each
        ''' is a separate column on AGEBView with its own accessor.
        ''' </summary>
        <DisplayName("TEXTEL01")>
        Public Property AGEB_TEXTEL01 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_TEXTEL01Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_TEXTEL01Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("TEXTEL02")>
        Public Property AGEB_TEXTEL02 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_TEXTEL02Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_TEXTEL02Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("TEXTEL03")>
        Public Property AGEB_TEXTEL03 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_TEXTEL03Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_TEXTEL03Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("TEXTEL04")>
        Public Property AGEB_TEXTEL04 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_TEXTEL04Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_TEXTEL04Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("TEXTEL05")>
        Public Property AGEB_TEXTEL05 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_TEXTEL05Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_TEXTEL05Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The three USERÄN columns are Strings with umlauts in both the identifier and the
        ''' caption, like the DATUMÄN Date columns they match by number.
        ''' </summary>
        <DisplayName("USERÄN1")>
        Public Property AGEB_USERÄN1 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_USERÄN1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_USERÄN1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("USERÄN2")>
        Public Property AGEB_USERÄN2 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_USERÄN2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_USERÄN2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("USERÄN3")>
        Public Property AGEB_USERÄN3 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_USERÄN3Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_USERÄN3Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' USERZU is the last of the user-related String columns. Like every AGEB_ property, it
        ''' reads and writes through the view's column rather than through a field.
        ''' </summary>
        <DisplayName("USERZU")>
        Public Property AGEB_USERZU As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_USERZUColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_USERZUColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' This is the second Double column, with the same rounding behaviour as HGRUFAR. Code that
        ''' moves values between the two Double columns and the Decimal GEBLAND columns converts
        ''' through VB's numeric rules.
        ''' </summary>
        <DisplayName("VGRUFAR")>
        Public Property AGEB_VGRUFAR As Double
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).AGEB_VGRUFARColumn, ModelColumn(Of Double)))
            End Get
            Set(value As Double)
                ' A Single or Integer argument widens to Double implicitly before Set. The stored
                ' cell is always a Double value.
                Me.Set(CType(DirectCast(Me._container, AGEBView).AGEB_VGRUFARColumn, ModelColumn(Of Double)), value)
            End Set
        End Property

        ''' <summary>
        ''' From here the naming changes. Each looked-up field has a group of properties, and the
        ''' caption does not always follow the property name: ABRCODE_VALUE shows as ABRCODE_DESC,
        ''' while ABRCODE_VALUEDB below shows as ABRCODE. Code that finds columns by caption must
        ''' use these attribute strings.
        ''' </summary>
        <DisplayName("ABRCODE_DESC")>
        Public Property ABRCODE_VALUE As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).ABRCODE_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).ABRCODE_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Among the groups here, only ABRCODE has a VALUE1 member. The DID, GEBOVGART and GÜLDATID
        ''' groups carry the other five suffixes without it.
        ''' </summary>
        <DisplayName("ABRCODE_VALUE1")>
        Public Property ABRCODE_VALUE1 As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).ABRCODE_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).ABRCODE_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The plain caption ABRCODE sits on the VALUEDB property, not on VALUE. A grid column
        ''' labelled ABRCODE is therefore bound to ABRCODE_VALUEDB.
        ''' </summary>
        <DisplayName("ABRCODE")>
        Public Property ABRCODE_VALUEDB As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).ABRCODE_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).ABRCODE_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE members are plain String columns whose
        ''' captions equal their property names. These accessors only move the text in and out of
        ''' the cell.
        ''' </summary>
        <DisplayName("ABRCODE_VALUEFIC")>
        Public Property ABRCODE_VALUEFIC As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).ABRCODE_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).ABRCODE_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ABRCODE_VALUEINFOCONDPARAM")>
        Public Property ABRCODE_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).ABRCODE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).ABRCODE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' ABRCODE_VALUEQMODE ends the ABRCODE group. Each of its six members resolves its own
        ''' column on AGEBView, so changing one member never touches the others.
        ''' </summary>
        <DisplayName("ABRCODE_VALUEQMODE")>
        Public Property ABRCODE_VALUEQMODE As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).ABRCODE_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).ABRCODE_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' DID uses the same caption swap as ABRCODE: DID_VALUE shows as DID_DESC, and DID_VALUEDB
        ''' shows as DID.
        ''' </summary>
        <DisplayName("DID_DESC")>
        Public Property DID_VALUE As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).DID_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).DID_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("DID")>
        Public Property DID_VALUEDB As String
            Get
                ' The getter reads ABRCODE_VALUEDB's sibling pattern: a separate ModelColumn(Of
                ' String) held by AGEBView, independent of DID_VALUE's column.
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).DID_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).DID_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("DID_VALUEFIC")>
        Public Property DID_VALUEFIC As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).DID_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).DID_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The remaining DID members keep their property names as captions, the same as their
        ''' ABRCODE counterparts.
        ''' </summary>
        <DisplayName("DID_VALUEINFOCONDPARAM")>
        Public Property DID_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).DID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).DID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("DID_VALUEQMODE")>
        Public Property DID_VALUEQMODE As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).DID_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).DID_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' GEBOVGART repeats the DID layout exactly: VALUE is captioned _DESC, VALUEDB takes the
        ''' bare name, and FIC, INFOCONDPARAM and QMODE keep their property names.
        ''' </summary>
        <DisplayName("GEBOVGART_DESC")>
        Public Property GEBOVGART_VALUE As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).GEBOVGART_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).GEBOVGART_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("GEBOVGART")>
        Public Property GEBOVGART_VALUEDB As String
            Get
                ' The getter resolves GEBOVGART_VALUEDBColumn on each call, so replacing that
                ' column on AGEBView affects every existing row at once.
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).GEBOVGART_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).GEBOVGART_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("GEBOVGART_VALUEFIC")>
        Public Property GEBOVGART_VALUEFIC As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).GEBOVGART_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).GEBOVGART_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("GEBOVGART_VALUEINFOCONDPARAM")>
        Public Property GEBOVGART_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).GEBOVGART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).GEBOVGART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("GEBOVGART_VALUEQMODE")>
        Public Property GEBOVGART_VALUEQMODE As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).GEBOVGART_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).GEBOVGART_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' GÜLDATID follows the same five-member layout, with Ü in every identifier and caption, so
        ''' lookups by name or caption must use that character.
        ''' </summary>
        <DisplayName("GÜLDATID_DESC")>
        Public Property GÜLDATID_VALUE As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).GÜLDATID_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).GÜLDATID_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("GÜLDATID")>
        Public Property GÜLDATID_VALUEDB As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).GÜLDATID_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).GÜLDATID_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("GÜLDATID_VALUEFIC")>
        Public Property GÜLDATID_VALUEFIC As String
            Get
                ' The GÜLDATID_VALUEFIC getter follows the shared path: cast the container, cast
                ' the column to ModelColumn(Of String), then call Get.
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).GÜLDATID_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).GÜLDATID_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("GÜLDATID_VALUEINFOCONDPARAM")>
        Public Property GÜLDATID_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).GÜLDATID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).GÜLDATID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("GÜLDATID_VALUEQMODE")>
        Public Property GÜLDATID_VALUEQMODE As String
            Get
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).GÜLDATID_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(Me._container, AGEBView).GÜLDATID_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the groups above, KRZLBEHÖRDE has only this VALUE accessor, captioned
        ''' KRZLBEHÖRDE_DESC, and its identifier contains Ö.
        ''' </summary>
        <DisplayName("KRZLBEHÖRDE_DESC")>
        Public Property KRZLBEHÖRDE_VALUE As String
            Get
                ' Reading this property on a row whose container is not an AGEBView throws
                ' InvalidCastException at the DirectCast, the same as every AGEBRowView property.
                Return Me.Get(CType(DirectCast(Me._container, AGEBView).KRZLBEHÖRDE_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' The setter writes through the same KRZLBEHÖRDE_VALUEColumn that the getter
                ' reads, so a value set here is what the next read returns, unless the base row's
                ' Set changes it.
                Me.Set(CType(DirectCast(Me._container, AGEBView).KRZLBEHÖRDE_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

    End Class

End Class


End Namespace
