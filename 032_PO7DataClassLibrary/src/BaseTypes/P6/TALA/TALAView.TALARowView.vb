' Exposes each column of a TALAView row as a typed, named property, so callers and data-bound UI
' can read and write a row's cells without handling column objects. Every getter and setter casts
' the row's _container to TALAView, takes the matching column object from it, and passes that
' column to the inherited Get(Of T) or Set(Of T) helper. The type argument is the property's own
' type. This file declares no fields, so the values themselves never sit in the row view here. The
' DisplayName attribute on each property sets the label that TypeDescriptor-based tools such as
' grids and property editors show, which is why a label can differ from its property name.
Imports ObroFen.Data.Generic


Namespace BaseTypes.P6.TALA

    Partial Public Class TALAView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class TALARowView
            Inherits ObroFen.Data.ModelRowView

#Region "Properties"

            ''' <summary>
            ''' The label drops the TALA_ prefix, so the property TALA_DATUMZU is shown as DATUMZU.
            ''' Every TALA_ property below follows the same rule, for example TALA_SZAOPTGRENZ is
            ''' shown as SZAOPTGRENZ. The DisplayName changes only what tools show; code and binding
            ''' paths still use the full property name.
            ''' </summary>
            <ComponentModel.DisplayName("DATUMZU")>
            Public Property TALA_DATUMZU As System.DateTime
                Get
                    ' CType throws InvalidCastException if _container holds an object that is not
                    ' a TALAView. If _container is Nothing, CType yields Nothing and the column
                    ' lookup then throws NullReferenceException. A row view must therefore be
                    ' attached to a TALAView before any of its properties is read or written.
                    Return Me.Get(Of System.DateTime)(CType(_container, TALAView).TALA_DATUMZUColumn)
                End Get
                Set(value As System.DateTime)
                    ' This is the only DateTime property in the file. The setter makes no range or
                    ' validity check of its own, so any DateTime, including DateTime.MinValue, is
                    ' handed to Set(Of DateTime) unchanged.
                    Me.Set(Of System.DateTime)(CType(_container, TALAView).TALA_DATUMZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String properties pass the value straight through, so Nothing and empty strings
            ''' reach Set(Of String) exactly as given. Whether the two are stored differently is
            ''' decided by that helper, not by this property.
            ''' </summary>
            <ComponentModel.DisplayName("ENTFVGLOP")>
            Public Property TALA_ENTFVGLOP As String
                Get
                    ' The type argument given to Get must be the property's declared type. Every
                    ' getter here uses that same type, so this file itself performs no conversion
                    ' between the stored value and the property.
                    Return Me.Get(Of String)(CType(_container, TALAView).TALA_ENTFVGLOPColumn)
                End Get
                Set(value As String)
                    ' The parameter is declared As String. Under Option Strict On, a caller
                    ' holding another type must convert before assigning, because no conversion
                    ' happens inside this property.
                    Me.Set(Of String)(CType(_container, TALAView).TALA_ENTFVGLOPColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("GLTLANDOP")>
            Public Property TALA_GLTLANDOP As String
                Get
                    ' The cast and the column lookup run again on every access. The row never
                    ' stores the column object; it fetches it from the container each time.
                    Return Me.Get(Of String)(CType(_container, TALAView).TALA_GLTLANDOPColumn)
                End Get
                Set(value As String)
                    ' To add a column, add a property pair like this one and refer to a ...Column
                    ' member of TALAView whose name matches exactly. A misspelled member name is a
                    ' compile error, not a runtime one.
                    Me.Set(Of String)(CType(_container, TALAView).TALA_GLTLANDOPColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("HERKUNFT")>
            Public Property TALA_HERKUNFT As String
                Get
                    ' TALA_HERKUNFT, TALA_HERKUNFT2 and TALA_HERKUNFTOP each pass their own column
                    ' member. Writing one of them goes to a different column object than the other
                    ' two.
                    Return Me.Get(Of String)(CType(_container, TALAView).TALA_HERKUNFTColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).TALA_HERKUNFTColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("HERKUNFT2")>
            Public Property TALA_HERKUNFT2 As String
                Get
                    ' Only the trailing 2 separates this column member from TALA_HERKUNFTColumn.
                    ' When editing, check that the getter and setter both name the same one.
                    Return Me.Get(Of String)(CType(_container, TALAView).TALA_HERKUNFT2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).TALA_HERKUNFT2Column, value)
                End Set
            End Property

            <ComponentModel.DisplayName("HERKUNFTOP")>
            Public Property TALA_HERKUNFTOP As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).TALA_HERKUNFTOPColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).TALA_HERKUNFTOPColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This is the only Double property in the file. Values go through Get(Of Double) and
            ''' Set(Of Double) with no rounding in this code.
            ''' </summary>
            <ComponentModel.DisplayName("LFOPTDIFF")>
            Public Property TALA_LFOPTDIFF As Double
                Get
                    Return Me.Get(Of Double)(CType(_container, TALAView).TALA_LFOPTDIFFColumn)
                End Get
                Set(value As Double)
                    ' NaN and the infinities are ordinary Double values to this setter and are
                    ' passed on as given.
                    Me.Set(Of Double)(CType(_container, TALAView).TALA_LFOPTDIFFColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("LFOPTLZ")>
            Public Property TALA_LFOPTLZ As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).TALA_LFOPTLZColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).TALA_LFOPTLZColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This is the first of the Integer-typed TALA_ properties. Each of them uses Get(Of
            ''' Integer) and Set(Of Integer) with the same pattern as the string columns.
            ''' </summary>
            <ComponentModel.DisplayName("OPTLDUNABH")>
            Public Property TALA_OPTLDUNABH As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, TALAView).TALA_OPTLDUNABHColumn)
                End Get
                Set(value As Integer)
                    ' Integer is a value type, so this setter never receives Nothing. In Visual
                    ' Basic, assigning Nothing to the property gives 0, and 0 is what reaches
                    ' Set(Of Integer).
                    Me.Set(Of Integer)(CType(_container, TALAView).TALA_OPTLDUNABHColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("OPTPRUEFSDT")>
            Public Property TALA_OPTPRUEFSDT As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, TALAView).TALA_OPTPRUEFSDTColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, TALAView).TALA_OPTPRUEFSDTColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("OPTTAXALL")>
            Public Property TALA_OPTTAXALL As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, TALAView).TALA_OPTTAXALLColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, TALAView).TALA_OPTTAXALLColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' TALA_PKEY gets no special treatment here. Its getter and setter have the same shape
            ''' as every other string column, with no extra check before the value is passed on.
            ''' </summary>
            <ComponentModel.DisplayName("PKEY")>
            Public Property TALA_PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).TALA_PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).TALA_PKEYColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("SACHSTAOP")>
            Public Property TALA_SACHSTAOP As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).TALA_SACHSTAOPColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).TALA_SACHSTAOPColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("SZAOPTENTF")>
            Public Property TALA_SZAOPTENTF As Integer
                Get
                    ' TALA_SZAOPTENTF and TALA_SZAOPTENTFN differ only by the trailing N. Each
                    ' accessor names its own column member, so mixing them up would silently read
                    ' or write the other column.
                    Return Me.Get(Of Integer)(CType(_container, TALAView).TALA_SZAOPTENTFColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, TALAView).TALA_SZAOPTENTFColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("SZAOPTENTFN")>
            Public Property TALA_SZAOPTENTFN As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, TALAView).TALA_SZAOPTENTFNColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, TALAView).TALA_SZAOPTENTFNColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This is the last Integer property in the file. The properties after it are String,
            ''' apart from none.
            ''' </summary>
            <ComponentModel.DisplayName("SZAOPTGRENZ")>
            Public Property TALA_SZAOPTGRENZ As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, TALAView).TALA_SZAOPTGRENZColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, TALAView).TALA_SZAOPTGRENZColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The identifier contains the letter Ä, which Visual Basic accepts in names. The
            ''' property, its label and the column member TALA_USERÄN1Column must use that exact
            ''' character; spelling it AE names a different, undeclared member.
            ''' </summary>
            <ComponentModel.DisplayName("USERÄN1")>
            Public Property TALA_USERÄN1 As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).TALA_USERÄN1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).TALA_USERÄN1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' TALA_USERÄN2 relies on the same exact Ä spelling in its column member.
            ''' </summary>
            <ComponentModel.DisplayName("USERÄN2")>
            Public Property TALA_USERÄN2 As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).TALA_USERÄN2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).TALA_USERÄN2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' TALA_USERÄN3 also depends on the Ä being kept in TALA_USERÄN3Column.
            ''' </summary>
            <ComponentModel.DisplayName("USERÄN3")>
            Public Property TALA_USERÄN3 As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).TALA_USERÄN3Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).TALA_USERÄN3Column, value)
                End Set
            End Property

            ''' <summary>
            ''' This is the last TALA_ property. From here on, properties come in groups that share
            ''' a prefix, and each group is labelled by a different rule.
            ''' </summary>
            <ComponentModel.DisplayName("USERZU")>
            Public Property TALA_USERZU As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).TALA_USERZUColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).TALA_USERZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Each group labels its _VALUE property with the suffix _DESC and its _VALUEDB
            ''' property with the bare group name. For ALLGDATID, ALLGDATID_VALUE is shown as
            ''' ALLGDATID_DESC and ALLGDATID_VALUEDB is shown as ALLGDATID. A grid column headed
            ''' ALLGDATID is therefore bound to ALLGDATID_VALUEDB, not to ALLGDATID_VALUE.
            ''' </summary>
            <ComponentModel.DisplayName("ALLGDATID_DESC")>
            Public Property ALLGDATID_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).ALLGDATID_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).ALLGDATID_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' In every group in this file, the bare group name as label belongs to the _VALUEDB
            ''' property. Keep that pairing when adding groups so that labels stay consistent across
            ''' them.
            ''' </summary>
            <ComponentModel.DisplayName("ALLGDATID")>
            Public Property ALLGDATID_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).ALLGDATID_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).ALLGDATID_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE properties are labelled with
            ''' their own full names. Unlike the TALA_ properties, they lose no prefix.
            ''' </summary>
            <ComponentModel.DisplayName("ALLGDATID_VALUEFIC")>
            Public Property ALLGDATID_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).ALLGDATID_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).ALLGDATID_VALUEFICColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("ALLGDATID_VALUEINFOCONDPARAM")>
            Public Property ALLGDATID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).ALLGDATID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).ALLGDATID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("ALLGDATID_VALUEQMODE")>
            Public Property ALLGDATID_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).ALLGDATID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).ALLGDATID_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' AUFGBLM02 repeats the five-property pattern of ALLGDATID in the same order and with
            ''' the same labelling. AUFGBLM06, AUFGBLM07 and AUFGBLM14 follow it as well.
            ''' </summary>
            <ComponentModel.DisplayName("AUFGBLM02_DESC")>
            Public Property AUFGBLM02_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM02_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM02_VALUEColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("AUFGBLM02")>
            Public Property AUFGBLM02_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM02_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM02_VALUEDBColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("AUFGBLM02_VALUEFIC")>
            Public Property AUFGBLM02_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM02_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM02_VALUEFICColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("AUFGBLM02_VALUEINFOCONDPARAM")>
            Public Property AUFGBLM02_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM02_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM02_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("AUFGBLM02_VALUEQMODE")>
            Public Property AUFGBLM02_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM02_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM02_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' When copying a group block, the group name appears three times per property: in the
            ''' property name, the getter's column member and the setter's column member. All three
            ''' must change together, or the getter and setter would address different columns.
            ''' </summary>
            <ComponentModel.DisplayName("AUFGBLM06_DESC")>
            Public Property AUFGBLM06_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM06_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM06_VALUEColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("AUFGBLM06")>
            Public Property AUFGBLM06_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM06_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM06_VALUEDBColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("AUFGBLM06_VALUEFIC")>
            Public Property AUFGBLM06_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM06_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM06_VALUEFICColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("AUFGBLM06_VALUEINFOCONDPARAM")>
            Public Property AUFGBLM06_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM06_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM06_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("AUFGBLM06_VALUEQMODE")>
            Public Property AUFGBLM06_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM06_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM06_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' AUFGBLM07 uses the same labels as the other groups: _DESC for _VALUE and the bare
            ''' name for _VALUEDB.
            ''' </summary>
            <ComponentModel.DisplayName("AUFGBLM07_DESC")>
            Public Property AUFGBLM07_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM07_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM07_VALUEColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("AUFGBLM07")>
            Public Property AUFGBLM07_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM07_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM07_VALUEDBColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("AUFGBLM07_VALUEFIC")>
            Public Property AUFGBLM07_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM07_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM07_VALUEFICColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("AUFGBLM07_VALUEINFOCONDPARAM")>
            Public Property AUFGBLM07_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM07_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM07_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("AUFGBLM07_VALUEQMODE")>
            Public Property AUFGBLM07_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM07_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM07_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' AUFGBLM14 is the last of the AUFGBLM groups and keeps the same five members and
            ''' labels.
            ''' </summary>
            <ComponentModel.DisplayName("AUFGBLM14_DESC")>
            Public Property AUFGBLM14_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM14_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM14_VALUEColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("AUFGBLM14")>
            Public Property AUFGBLM14_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM14_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM14_VALUEDBColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("AUFGBLM14_VALUEFIC")>
            Public Property AUFGBLM14_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM14_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM14_VALUEFICColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("AUFGBLM14_VALUEINFOCONDPARAM")>
            Public Property AUFGBLM14_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM14_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM14_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("AUFGBLM14_VALUEQMODE")>
            Public Property AUFGBLM14_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).AUFGBLM14_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).AUFGBLM14_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' BNLNDSL has two additional properties, BNLNDSL_VALUE1 and BNLNDSL_VALUE2. They sit
            ''' between its _VALUE and _VALUEDB and are labelled with their own names.
            ''' </summary>
            <ComponentModel.DisplayName("BNLNDSL_DESC")>
            Public Property BNLNDSL_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).BNLNDSL_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).BNLNDSL_VALUEColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("BNLNDSL_VALUE1")>
            Public Property BNLNDSL_VALUE1 As String
                Get
                    ' BNLNDSL_VALUE1 and BNLNDSL_VALUE2 each reach their own column member, just
                    ' as the other group members do.
                    Return Me.Get(Of String)(CType(_container, TALAView).BNLNDSL_VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).BNLNDSL_VALUE1Column, value)
                End Set
            End Property

            <ComponentModel.DisplayName("BNLNDSL_VALUE2")>
            Public Property BNLNDSL_VALUE2 As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).BNLNDSL_VALUE2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).BNLNDSL_VALUE2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' As in the other groups, the bare label BNLNDSL belongs to the _VALUEDB property, not
            ''' to BNLNDSL_VALUE1 or BNLNDSL_VALUE2.
            ''' </summary>
            <ComponentModel.DisplayName("BNLNDSL")>
            Public Property BNLNDSL_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).BNLNDSL_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).BNLNDSL_VALUEDBColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("BNLNDSL_VALUEFIC")>
            Public Property BNLNDSL_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).BNLNDSL_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).BNLNDSL_VALUEFICColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("BNLNDSL_VALUEINFOCONDPARAM")>
            Public Property BNLNDSL_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).BNLNDSL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).BNLNDSL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("BNLNDSL_VALUEQMODE")>
            Public Property BNLNDSL_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).BNLNDSL_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).BNLNDSL_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' BNLNDSTATUS returns to the standard five-property layout, with BNLNDSTATUS_VALUE
            ''' shown as BNLNDSTATUS_DESC.
            ''' </summary>
            <ComponentModel.DisplayName("BNLNDSTATUS_DESC")>
            Public Property BNLNDSTATUS_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).BNLNDSTATUS_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).BNLNDSTATUS_VALUEColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("BNLNDSTATUS")>
            Public Property BNLNDSTATUS_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).BNLNDSTATUS_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).BNLNDSTATUS_VALUEDBColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("BNLNDSTATUS_VALUEFIC")>
            Public Property BNLNDSTATUS_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).BNLNDSTATUS_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).BNLNDSTATUS_VALUEFICColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("BNLNDSTATUS_VALUEINFOCONDPARAM")>
            Public Property BNLNDSTATUS_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).BNLNDSTATUS_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).BNLNDSTATUS_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("BNLNDSTATUS_VALUEQMODE")>
            Public Property BNLNDSTATUS_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).BNLNDSTATUS_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).BNLNDSTATUS_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ENDELZY_VALUE is labelled ENDELZY_DESC, and ENDELZY_VALUEDB at the next property
            ''' carries the bare label ENDELZY.
            ''' </summary>
            <ComponentModel.DisplayName("ENDELZY_DESC")>
            Public Property ENDELZY_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).ENDELZY_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).ENDELZY_VALUEColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("ENDELZY")>
            Public Property ENDELZY_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).ENDELZY_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).ENDELZY_VALUEDBColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("ENDELZY_VALUEFIC")>
            Public Property ENDELZY_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).ENDELZY_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, TALAView).ENDELZY_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ENDELZY_VALUEINFOCONDPARAM is the last property of the row view. It reads and writes
            ''' through its own column member with no extra logic.
            ''' </summary>
            <ComponentModel.DisplayName("ENDELZY_VALUEINFOCONDPARAM")>
            Public Property ENDELZY_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, TALAView).ENDELZY_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    ' Like every setter in the file, this one passes the column and value to Set
                    ' and adds no validation, so any checking happens in the Set helper, if at
                    ' all.
                    Me.Set(Of String)(CType(_container, TALAView).ENDELZY_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

#End Region

        End Class

    End Class

End Namespace
