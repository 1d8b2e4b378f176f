Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.SKTO

    Partial Public Class SKTOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class SKTORowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each property of this row view is a String accessor over one column object held by
            ''' the owning SKTOView. The row keeps no field of its own, so every read and write goes
            ''' through Me.Get and Me.Set with that column as the key. Here the DisplayName equals
            ''' the property name. For each _VALUE and _VALUEDB pair further down, the caption
            ''' differs from the property name.
            ''' </summary>
            <DisplayName("ASLSUS_VALUEQMODE")>
            Public Property ASLSUS_VALUEQMODE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column ASLSUS_VALUEQMODE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    ' The Me qualifier is required because Get is a reserved word in Visual Basic,
                    ' so an unqualified Get(Of String)(...) would not parse as a method call. The
                    ' outer cast requires _container to be an SKTOView. A row attached to another
                    ' ModelView type throws InvalidCastException here, and a row whose _container
                    ' is Nothing fails with NullReferenceException when the column is read from
                    ' it.
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).ASLSUS_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    ' Set is also a reserved word, which is why Me is needed here too. The value
                    ' is passed on exactly as given, Nothing included. Any check on it belongs to
                    ' Set, not to this accessor.
                    Me.Set(Of String)(CType(CType(_container, SKTOView).ASLSUS_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' Caption and property name differ. A grid that reads DisplayName titles KSTNR_VALUE
            ''' as "KSTNR_DESC", while KSTNR_VALUEDB below is titled with the bare "KSTNR". Changing
            ''' a caption changes the grid header, not the property name that code binds to.
            ''' </summary>
            <DisplayName("KSTNR_DESC")>
            Public Property KSTNR_VALUE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column KSTNR_VALUE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    ' The type argument and the ModelColumn(Of String) cast must agree with the
                    ' column. If KSTNR_VALUEColumn no longer holds a ModelColumn(Of String), this
                    ' cast throws instead of converting the value. The setter below must then
                    ' change in step.
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).KSTNR_VALUEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    ' The setter uses the same two casts as the getter. A change to one must be
                    ' mirrored in the other, or reads and writes of KSTNR_VALUE would address
                    ' different columns.
                    Me.Set(Of String)(CType(CType(_container, SKTOView).KSTNR_VALUEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' The bare column name is the caption of the _VALUEDB property. A grid header "KSTNR"
            ''' therefore shows KSTNR_VALUEDB, and "KSTNR_DESC" shows KSTNR_VALUE, not the other way
            ''' round.
            ''' </summary>
            <DisplayName("KSTNR")>
            Public Property KSTNR_VALUEDB() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column KSTNR_VALUEDB
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).KSTNR_VALUEDBColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).KSTNR_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' From here to the next group, each caption repeats its property name exactly. Within
            ''' each group, only the _VALUE and _VALUEDB properties carry a different caption.
            ''' </summary>
            <DisplayName("KSTNR_VALUEFIC")>
            Public Property KSTNR_VALUEFIC() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column KSTNR_VALUEFIC
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    ' This accessor follows the same pattern as KSTNR_VALUE. The column is looked
                    ' up through the container on every call and nothing is cached per row.
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).KSTNR_VALUEFICColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).KSTNR_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' The caption matches the property name, so a grid header and the property name read
            ''' alike.
            ''' </summary>
            <DisplayName("KSTNR_VALUEINFOCONDPARAM")>
            Public Property KSTNR_VALUEINFOCONDPARAM() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column KSTNR_VALUEINFOCONDPARAM
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).KSTNR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).KSTNR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' The QMODE column of each group is exposed as a plain String like the others. No
            ''' conversion happens in this accessor.
            ''' </summary>
            <DisplayName("KSTNR_VALUEQMODE")>
            Public Property KSTNR_VALUEQMODE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column KSTNR_VALUEQMODE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).KSTNR_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).KSTNR_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' This group follows the same caption rule as KSTNR. KTKL_VALUE is titled "KTKL_DESC"
            ''' and KTKL_VALUEDB is titled "KTKL". When renaming, keep both captions of the pair in
            ''' step so the headers stay distinguishable.
            ''' </summary>
            <DisplayName("KTKL_DESC")>
            Public Property KTKL_VALUE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column KTKL_VALUE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    ' The container's KTKL_VALUEColumn is evaluated again on every read. If the
                    ' view ever replaces that column object, the next read uses the new one.
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).KTKL_VALUEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).KTKL_VALUEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' The caption "KTKL" belongs to the _VALUEDB property, not to KTKL_VALUE above it.
            ''' </summary>
            <DisplayName("KTKL")>
            Public Property KTKL_VALUEDB() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column KTKL_VALUEDB
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    ' Reading KTKL_VALUEDB does not read or update KTKL_VALUE. The two are
                    ' separate columns with separate column objects.
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).KTKL_VALUEDBColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).KTKL_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("KTKL_VALUEFIC")>
            Public Property KTKL_VALUEFIC() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column KTKL_VALUEFIC
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).KTKL_VALUEFICColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).KTKL_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("KTKL_VALUEINFOCONDPARAM")>
            Public Property KTKL_VALUEINFOCONDPARAM() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column KTKL_VALUEINFOCONDPARAM
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).KTKL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).KTKL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("KTKL_VALUEQMODE")>
            Public Property KTKL_VALUEQMODE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column KTKL_VALUEQMODE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).KTKL_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).KTKL_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' PABUHABENKTO_VALUE is captioned "PABUHABENKTO_DESC", and the bare "PABUHABENKTO"
            ''' captions the _VALUEDB property below it.
            ''' </summary>
            <DisplayName("PABUHABENKTO_DESC")>
            Public Property PABUHABENKTO_VALUE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUHABENKTO_VALUE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    ' The cast to SKTOView repeats on every access. A row must stay attached to an
                    ' SKTOView for as long as these properties are used.
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUHABENKTO_VALUEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUHABENKTO_VALUEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' The bare column name captions the _VALUEDB property here as well, matching every
            ''' other group in this class.
            ''' </summary>
            <DisplayName("PABUHABENKTO")>
            Public Property PABUHABENKTO_VALUEDB() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUHABENKTO_VALUEDB
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUHABENKTO_VALUEDBColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    ' The write goes straight to the PABUHABENKTO_VALUEDB column. The paired
                    ' _VALUE column is not touched by this setter.
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUHABENKTO_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("PABUHABENKTO_VALUEFIC")>
            Public Property PABUHABENKTO_VALUEFIC() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUHABENKTO_VALUEFIC
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUHABENKTO_VALUEFICColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUHABENKTO_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("PABUHABENKTO_VALUEINFOCONDPARAM")>
            Public Property PABUHABENKTO_VALUEINFOCONDPARAM() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUHABENKTO_VALUEINFOCONDPARAM
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUHABENKTO_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUHABENKTO_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("PABUHABENKTO_VALUEQMODE")>
            Public Property PABUHABENKTO_VALUEQMODE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUHABENKTO_VALUEQMODE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUHABENKTO_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUHABENKTO_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' PABUKENSH is the only group here with numbered columns, PABUKENSH_VALUE1 to
            ''' PABUKENSH_VALUE3. Their captions equal their names. As elsewhere, only
            ''' PABUKENSH_VALUE ("PABUKENSH_DESC") and PABUKENSH_VALUEDB ("PABUKENSH") differ.
            ''' </summary>
            <DisplayName("PABUKENSH_DESC")>
            Public Property PABUKENSH_VALUE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUKENSH_VALUE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUKENSH_VALUEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUKENSH_VALUEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' VALUE1, VALUE2 and VALUE3 are three separate columns, each with its own column
            ''' object. Setting one through this code leaves the other two unchanged.
            ''' </summary>
            <DisplayName("PABUKENSH_VALUE1")>
            Public Property PABUKENSH_VALUE1() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUKENSH_VALUE1
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    ' The getter returns whatever Me.Get yields for the PABUKENSH_VALUE1 column,
                    ' with no trimming or defaulting in this accessor.
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUKENSH_VALUE1Column, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUKENSH_VALUE1Column, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("PABUKENSH_VALUE2")>
            Public Property PABUKENSH_VALUE2() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUKENSH_VALUE2
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUKENSH_VALUE2Column, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUKENSH_VALUE2Column, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("PABUKENSH_VALUE3")>
            Public Property PABUKENSH_VALUE3() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUKENSH_VALUE3
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUKENSH_VALUE3Column, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUKENSH_VALUE3Column, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' The caption "PABUKENSH" belongs to the _VALUEDB property, not to PABUKENSH_VALUE at
            ''' the top of this group.
            ''' </summary>
            <DisplayName("PABUKENSH")>
            Public Property PABUKENSH_VALUEDB() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUKENSH_VALUEDB
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUKENSH_VALUEDBColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUKENSH_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("PABUKENSH_VALUEFIC")>
            Public Property PABUKENSH_VALUEFIC() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUKENSH_VALUEFIC
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUKENSH_VALUEFICColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUKENSH_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("PABUKENSH_VALUEINFOCONDPARAM")>
            Public Property PABUKENSH_VALUEINFOCONDPARAM() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUKENSH_VALUEINFOCONDPARAM
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUKENSH_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUKENSH_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("PABUKENSH_VALUEQMODE")>
            Public Property PABUKENSH_VALUEQMODE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUKENSH_VALUEQMODE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUKENSH_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUKENSH_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' PABUSOLLKTO_VALUE is captioned "PABUSOLLKTO_DESC". This mirrors the PABUHABENKTO
            ''' group, whose pair follows the same captioning.
            ''' </summary>
            <DisplayName("PABUSOLLKTO_DESC")>
            Public Property PABUSOLLKTO_VALUE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUSOLLKTO_VALUE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    ' The String type argument must match the column's element type, as in every
                    ' accessor of this class.
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUSOLLKTO_VALUEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUSOLLKTO_VALUEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' The bare caption "PABUSOLLKTO" titles the _VALUEDB property.
            ''' </summary>
            <DisplayName("PABUSOLLKTO")>
            Public Property PABUSOLLKTO_VALUEDB() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUSOLLKTO_VALUEDB
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUSOLLKTO_VALUEDBColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUSOLLKTO_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("PABUSOLLKTO_VALUEFIC")>
            Public Property PABUSOLLKTO_VALUEFIC() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUSOLLKTO_VALUEFIC
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUSOLLKTO_VALUEFICColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUSOLLKTO_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("PABUSOLLKTO_VALUEINFOCONDPARAM")>
            Public Property PABUSOLLKTO_VALUEINFOCONDPARAM() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUSOLLKTO_VALUEINFOCONDPARAM
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUSOLLKTO_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUSOLLKTO_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("PABUSOLLKTO_VALUEQMODE")>
            Public Property PABUSOLLKTO_VALUEQMODE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column PABUSOLLKTO_VALUEQMODE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).PABUSOLLKTO_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).PABUSOLLKTO_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' SECZUO_VALUE is captioned "SECZUO_DESC", and the _VALUEDB property below is titled
            ''' with the bare "SECZUO".
            ''' </summary>
            <DisplayName("SECZUO_DESC")>
            Public Property SECZUO_VALUE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column SECZUO_VALUE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    ' Each getter goes through the SKTOView container. A row created without one
                    ' throws here rather than returning Nothing.
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).SECZUO_VALUEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).SECZUO_VALUEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("SECZUO")>
            Public Property SECZUO_VALUEDB() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column SECZUO_VALUEDB
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).SECZUO_VALUEDBColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).SECZUO_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("SECZUO_VALUEFIC")>
            Public Property SECZUO_VALUEFIC() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column SECZUO_VALUEFIC
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).SECZUO_VALUEFICColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).SECZUO_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("SECZUO_VALUEINFOCONDPARAM")>
            Public Property SECZUO_VALUEINFOCONDPARAM() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column SECZUO_VALUEINFOCONDPARAM
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).SECZUO_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).SECZUO_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("SECZUO_VALUEQMODE")>
            Public Property SECZUO_VALUEQMODE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column SECZUO_VALUEQMODE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).SECZUO_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).SECZUO_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' UST_VALUE is captioned "UST_DESC", and UST_VALUEDB is captioned "UST".
            ''' </summary>
            <DisplayName("UST_DESC")>
            Public Property UST_VALUE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column UST_VALUE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).UST_VALUEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    ' The setter stores the value as given, Nothing included, in the UST_VALUE
                    ' column.
                    Me.Set(Of String)(CType(CType(_container, SKTOView).UST_VALUEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("UST")>
            Public Property UST_VALUEDB() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column UST_VALUEDB
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).UST_VALUEDBColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).UST_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("UST_VALUEFIC")>
            Public Property UST_VALUEFIC() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column UST_VALUEFIC
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).UST_VALUEFICColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).UST_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("UST_VALUEINFOCONDPARAM")>
            Public Property UST_VALUEINFOCONDPARAM() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column UST_VALUEINFOCONDPARAM
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).UST_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).UST_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("UST_VALUEQMODE")>
            Public Property UST_VALUEQMODE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column UST_VALUEQMODE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).UST_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).UST_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' USTVAKENNZAHL_VALUE is captioned "USTVAKENNZAHL_DESC", and USTVAKENNZAHL_VALUEDB is
            ''' captioned "USTVAKENNZAHL".
            ''' </summary>
            <DisplayName("USTVAKENNZAHL_DESC")>
            Public Property USTVAKENNZAHL_VALUE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column USTVAKENNZAHL_VALUE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    ' This getter follows the same double cast as every other accessor. The inner
                    ' column must be a ModelColumn(Of String), or the cast throws.
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).USTVAKENNZAHL_VALUEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).USTVAKENNZAHL_VALUEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("USTVAKENNZAHL")>
            Public Property USTVAKENNZAHL_VALUEDB() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column USTVAKENNZAHL_VALUEDB
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).USTVAKENNZAHL_VALUEDBColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).USTVAKENNZAHL_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("USTVAKENNZAHL_VALUEFIC")>
            Public Property USTVAKENNZAHL_VALUEFIC() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column USTVAKENNZAHL_VALUEFIC
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).USTVAKENNZAHL_VALUEFICColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).USTVAKENNZAHL_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("USTVAKENNZAHL_VALUEINFOCONDPARAM")>
            Public Property USTVAKENNZAHL_VALUEINFOCONDPARAM() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column USTVAKENNZAHL_VALUEINFOCONDPARAM
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).USTVAKENNZAHL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).USTVAKENNZAHL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("USTVAKENNZAHL_VALUEQMODE")>
            Public Property USTVAKENNZAHL_VALUEQMODE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column USTVAKENNZAHL_VALUEQMODE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).USTVAKENNZAHL_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).USTVAKENNZAHL_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' The letter Ä is part of the identifier and of every caption in this group. Saving
            ''' the source in an encoding that does not keep it would rename the properties and
            ''' change the grid headers. Code that finds these properties or captions by name must
            ''' use the same character.
            ''' </summary>
            <DisplayName("WÄHRBEZ_DESC")>
            Public Property WÄHRBEZ_VALUE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column WÄHRBEZ_VALUE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    ' The column member WÄHRBEZ_VALUEColumn on SKTOView carries the same Ä. Both
                    ' names must stay identical for this line to compile.
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).WÄHRBEZ_VALUEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).WÄHRBEZ_VALUEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            ''' <summary>
            ''' The caption "WÄHRBEZ" belongs to the _VALUEDB property, following the same rule as
            ''' every other group.
            ''' </summary>
            <DisplayName("WÄHRBEZ")>
            Public Property WÄHRBEZ_VALUEDB() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column WÄHRBEZ_VALUEDB
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    ' Like all _VALUEDB getters, this one reads its own column and does not derive
                    ' its value from WÄHRBEZ_VALUE.
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).WÄHRBEZ_VALUEDBColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    ' The value is written unchanged to the WÄHRBEZ_VALUEDB column. The paired
                    ' display column is not updated by this accessor.
                    Me.Set(Of String)(CType(CType(_container, SKTOView).WÄHRBEZ_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("WÄHRBEZ_VALUEFIC")>
            Public Property WÄHRBEZ_VALUEFIC() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column WÄHRBEZ_VALUEFIC
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).WÄHRBEZ_VALUEFICColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).WÄHRBEZ_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("WÄHRBEZ_VALUEINFOCONDPARAM")>
            Public Property WÄHRBEZ_VALUEINFOCONDPARAM() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column WÄHRBEZ_VALUEINFOCONDPARAM
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).WÄHRBEZ_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).WÄHRBEZ_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

            <DisplayName("WÄHRBEZ_VALUEQMODE")>
            Public Property WÄHRBEZ_VALUEQMODE() As String
                '$column-begin$
                '$column-ws2
                '/// <summary>
                '/// Gets the value of Column WÄHRBEZ_VALUEQMODE
                '/// </summary>
                '/// <returns>Value of the column</returns>
                Get
                    Return Me.Get(Of String)(CType(CType(_container, SKTOView).WÄHRBEZ_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get


                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, SKTOView).WÄHRBEZ_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set

                '$column-end$
            End Property

        End Class

    End Class

End Namespace
