' Typed table and row accessors for one model view built on the ObroFen.Data model classes. Each
' row property reads or writes a single column by casting the row's _container to the table or
' view that owns it and passing that owner's column object to the base class's generic [Get] or
' [Set]. A row therefore works only while its container is of the expected type. PABUNETTOBERTable
' declares and registers its eight columns and creates rows through NewRow, which writes each new
' row's identifier into the primary-key column. BV_PAKSTBERRowView exposes groups of string
' columns held by the enclosing BV_PAKSTBERView, each labelled for display through a DisplayName
' attribute.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.BUBE

Partial Public Class BV_PAKSTBERView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class PAKSTHABENBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class PAKSTHABENBERRow
            Inherits ObroFen.Data.ModelRow

#Region "Properties"

            ''' <summary>
            ''' Integer accessor over the enclosing PAKSTHABENBERTable's IDXColumn; because the type
            ''' is Integer, a read can never yield Nothing the way the string properties below can.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    ' DirectCast throws InvalidCastException if _container is not a
                    ' PAKSTHABENBERTable, so rows of this class must belong to that table.
                    Return [Get](Of Integer)(DirectCast(_container, PAKSTHABENBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    ' The write goes through the base [Set] with the column object rather than a
                    ' column name, so the column's identity comes from the table instance the row
                    ' belongs to.
                    [Set](Of Integer)(DirectCast(_container, PAKSTHABENBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The setter parameter is named newValue because Visual Basic is case-insensitive, and
            ''' a parameter called value would clash with this property's own name VALUE.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PAKSTHABENBERTable).VALUEColumn)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(DirectCast(_container, PAKSTHABENBERTable).VALUEColumn, newValue)
                End Set
            End Property

            ''' <summary>
            ''' Same accessor pattern as VALUE, but over VALUEFICColumn; an unset column comes back
            ''' as whatever the base [Get] returns for a String, which can be Nothing.
            ''' </summary>
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PAKSTHABENBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, PAKSTHABENBERTable).VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String accessor for the VALUEQMODE column of the containing table, built the same
            ''' way as the properties above.
            ''' </summary>
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PAKSTHABENBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, PAKSTHABENBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String accessor for the VALUEINFOCONDPARAM column of the containing table.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PAKSTHABENBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, PAKSTHABENBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String accessor for the VALUEDB column, the last of this row's value-style
            ''' properties.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PAKSTHABENBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, PAKSTHABENBERTable).VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class

    End Class


    ''' <summary>
    ''' Declared directly inside BV_PAKSTBERView rather than nested in another table, yet its public
    ''' constructor takes a BV_PAKSTBERTable as parent; every row it creates is a PABUNETTOBERRow.
    ''' </summary>
    Public Class PABUNETTOBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        ''' <summary>
        ''' PKEY is the only column here with IsPKey set; InitRow writes into the base's
        ''' PrimaryKeyColumn when each row is created.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Stored as a plain string; nothing in this class ties REFPKEY to PKEY or to the parent
        ''' table.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is the only Integer column and the only one built with 0 rather than Nothing as its
        ''' second argument.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Constructors"
        ''' <summary>
        ''' Protected, so outside code must use the constructor that takes a parent; Clone relies on
        ''' this one to build its empty copy.
        ''' </summary>
        Protected Sub New()
            ' Both constructors pass the same table name to the base, so a clone carries the same
            ' name as the table it came from.
            MyBase.New("PABUNETTOBER")
            ' AddColumns runs before InitClass, so all eight columns are already in Columns by the
            ' time InitClass is called.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Public entry point that attaches the new table to a BV_PAKSTBERTable parent, then
        ''' registers columns and initialises it in the same order as the protected constructor.
        ''' </summary>
        Public Sub New(parentTable As BV_PAKSTBERTable)
            MyBase.New("PABUNETTOBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
#End Region

#Region "Overrides"
        ''' <summary>
        ''' The copy is created through the parameterless constructor, so it starts without the
        ''' parent passed to the other constructor, and InitClone receives it to finish the copy.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PABUNETTOBERTable())
        End Function

        ''' <summary>
        ''' Registers the eight column fields in declaration order, with PKEY first and VALUEDB
        ''' last; a column declared above but not added here would not be in Columns.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Runs on every row that NewRow builds, giving each one a key before it is handed back to
        ''' the caller.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Copies the row's RowIdentifier into the primary-key column through the row's default
            ' indexer, so a fresh row never starts with an empty key.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The creation path in this class that applies InitRow; constructing PABUNETTOBERRow
        ''' directly with New skips the key assignment.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New PABUNETTOBERRow(Me))
        End Function


        ''' <summary>
        ''' Reports PABUNETTOBERRow, the same type NewRow constructs, so both must change together
        ''' if the row class changes.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PABUNETTOBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Classifies this table as enumTableKind.BV_Table for code that switches on TableKind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.BV_Table
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Typed row for PABUNETTOBERTable; each property casts _container to that table to reach
        ''' its own column fields.
        ''' </summary>
        Public Class PABUNETTOBERRow
            Inherits ObroFen.Data.ModelRow

#Region "Constructors"
            ''' <summary>
            ''' Ties the row to the given table, which becomes the _container that every property
            ''' below casts back to PABUNETTOBERTable.
            ''' </summary>
            Public Sub New(table As PABUNETTOBERTable)
                MyBase.New(table)
            End Sub
#End Region

#Region "Properties"
            ''' <summary>
            ''' After NewRow, this holds the row's RowIdentifier, copied in by InitRow; assigning it
            ''' replaces that generated key.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PABUNETTOBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, PABUNETTOBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Plain string accessor; reading and writing REFPKEY has no effect on PKEY.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PABUNETTOBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, PABUNETTOBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer accessor over IDXColumn, the table's only non-string column.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, PABUNETTOBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, PABUNETTOBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' As in the nested PAKSTHABENBERRow, the setter parameter is newValue because value
            ''' would collide with the property name VALUE.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PABUNETTOBERTable).VALUEColumn)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(DirectCast(_container, PABUNETTOBERTable).VALUEColumn, newValue)
                End Set
            End Property

            ''' <summary>
            ''' String accessor for VALUEFICColumn of the owning PABUNETTOBERTable.
            ''' </summary>
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PABUNETTOBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, PABUNETTOBERTable).VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String accessor for VALUEQMODEColumn, built the same way as the other string
            ''' properties.
            ''' </summary>
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PABUNETTOBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, PABUNETTOBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String accessor for VALUEINFOCONDPARAMColumn.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PABUNETTOBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, PABUNETTOBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String accessor for VALUEDBColumn, the last column that AddColumns registers.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PABUNETTOBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, PABUNETTOBERTable).VALUEDBColumn, value)
                End Set
            End Property

#End Region
        End Class
    End Class

    Partial Public Class BV_PAKSTBERRowView
        Inherits ObroFen.Data.ModelRowView

#Region "Properties"

        ''' <summary>
        ''' DisplayName, from System.ComponentModel, sets the label shown by property grids and
        ''' data-binding UIs; the _VALUE property of each group is labelled with the group's _DESC
        ''' name rather than its own name.
        ''' </summary>
        <DisplayName("PAKTOSOLLBER_DESC")>
        Public Property PAKTOSOLLBER_VALUE As String
            Get
                ' _container is cast to BV_PAKSTBERView, and the column field is converted with
                ' CType to ModelColumn(Of String) so that the generic [Get](Of String) accepts it;
                ' either cast throws at run time if the types do not match.
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOSOLLBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Writes through the same two casts as the getter, so reads and writes always
                ' address the same view column.
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOSOLLBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The _VALUEFIC, _VALUEQMODE and _VALUEINFOCONDPARAM properties keep their own names as
        ''' display labels, unlike _VALUE and _VALUEDB.
        ''' </summary>
        <DisplayName("PAKTOSOLLBER_VALUEFIC")>
        Public Property PAKTOSOLLBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOSOLLBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOSOLLBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PAKTOSOLLBER_VALUEQMODE")>
        Public Property PAKTOSOLLBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOSOLLBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOSOLLBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PAKTOSOLLBER_VALUEINFOCONDPARAM")>
        Public Property PAKTOSOLLBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOSOLLBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOSOLLBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The _VALUEDB property is labelled with the bare group name, PAKTOSOLLBER, without a
        ''' suffix.
        ''' </summary>
        <DisplayName("PAKTOSOLLBER")>
        Public Property PAKTOSOLLBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOSOLLBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOSOLLBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Second column group, PAKTOHABENBER, with the same layout and labelling as the first:
        ''' _VALUE is shown as _DESC.
        ''' </summary>
        <DisplayName("PAKTOHABENBER_DESC")>
        Public Property PAKTOHABENBER_VALUE As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOHABENBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOHABENBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PAKTOHABENBER_VALUEFIC")>
        Public Property PAKTOHABENBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOHABENBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOHABENBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PAKTOHABENBER_VALUEQMODE")>
        Public Property PAKTOHABENBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOHABENBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOHABENBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PAKTOHABENBER_VALUEINFOCONDPARAM")>
        Public Property PAKTOHABENBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOHABENBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOHABENBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' As with the first group, the _VALUEDB column is displayed under the plain group name.
        ''' </summary>
        <DisplayName("PAKTOHABENBER")>
        Public Property PAKTOHABENBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOHABENBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAKTOHABENBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Third group, PABUBRUTTOBER, with the same casts and label scheme as the groups above.
        ''' </summary>
        <DisplayName("PABUBRUTTOBER_DESC")>
        Public Property PABUBRUTTOBER_VALUE As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PABUBRUTTOBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PABUBRUTTOBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PABUBRUTTOBER_VALUEFIC")>
        Public Property PABUBRUTTOBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PABUBRUTTOBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PABUBRUTTOBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PABUBRUTTOBER_VALUEQMODE")>
        Public Property PABUBRUTTOBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PABUBRUTTOBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PABUBRUTTOBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PABUBRUTTOBER_VALUEINFOCONDPARAM")>
        Public Property PABUBRUTTOBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PABUBRUTTOBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PABUBRUTTOBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as PABUBRUTTOBER, the group's bare name.
        ''' </summary>
        <DisplayName("PABUBRUTTOBER")>
        Public Property PABUBRUTTOBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PABUBRUTTOBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PABUBRUTTOBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Fourth group, PAUSTSLBER; the column fields are read from the BV_PAKSTBERView that owns
        ''' this row view.
        ''' </summary>
        <DisplayName("PAUSTSLBER_DESC")>
        Public Property PAUSTSLBER_VALUE As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTSLBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTSLBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PAUSTSLBER_VALUEFIC")>
        Public Property PAUSTSLBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTSLBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTSLBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PAUSTSLBER_VALUEQMODE")>
        Public Property PAUSTSLBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTSLBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTSLBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PAUSTSLBER_VALUEINFOCONDPARAM")>
        Public Property PAUSTSLBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTSLBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTSLBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed under the bare group name PAUSTSLBER.
        ''' </summary>
        <DisplayName("PAUSTSLBER")>
        Public Property PAUSTSLBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTSLBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTSLBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Fifth group, PAUSTBETRAGBER, with _VALUE labelled as _DESC like the others.
        ''' </summary>
        <DisplayName("PAUSTBETRAGBER_DESC")>
        Public Property PAUSTBETRAGBER_VALUE As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTBETRAGBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTBETRAGBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PAUSTBETRAGBER_VALUEFIC")>
        Public Property PAUSTBETRAGBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTBETRAGBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTBETRAGBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PAUSTBETRAGBER_VALUEQMODE")>
        Public Property PAUSTBETRAGBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTBETRAGBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTBETRAGBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PAUSTBETRAGBER_VALUEINFOCONDPARAM")>
        Public Property PAUSTBETRAGBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTBETRAGBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTBETRAGBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed under the bare group name PAUSTBETRAGBER.
        ''' </summary>
        <DisplayName("PAUSTBETRAGBER")>
        Public Property PAUSTBETRAGBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTBETRAGBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTBETRAGBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Sixth group, PAUSTKENSHBER, with the same accessor and label pattern.
        ''' </summary>
        <DisplayName("PAUSTKENSHBER_DESC")>
        Public Property PAUSTKENSHBER_VALUE As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTKENSHBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTKENSHBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PAUSTKENSHBER_VALUEFIC")>
        Public Property PAUSTKENSHBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTKENSHBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTKENSHBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PAUSTKENSHBER_VALUEQMODE")>
        Public Property PAUSTKENSHBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTKENSHBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTKENSHBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PAUSTKENSHBER_VALUEINFOCONDPARAM")>
        Public Property PAUSTKENSHBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTKENSHBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTKENSHBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed under the bare group name PAUSTKENSHBER.
        ''' </summary>
        <DisplayName("PAUSTKENSHBER")>
        Public Property PAUSTKENSHBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTKENSHBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTKENSHBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' PAUSTKTONRBER group; its _VALUE property is shown under the _DESC label like every other
        ''' group.
        ''' </summary>
        <DisplayName("PAUSTKTONRBER_DESC")>
        Public Property PAUSTKTONRBER_VALUE As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTKTONRBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTKTONRBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PAUSTKTONRBER_VALUEFIC")>
        Public Property PAUSTKTONRBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTKTONRBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTKTONRBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The view's PAUSTKTONRBER_VALUEQMODEColumn must be a ModelColumn(Of String) for the CType
        ''' here to succeed.
        ''' </summary>
        <DisplayName("PAUSTKTONRBER_VALUEQMODE")>
        Public Property PAUSTKTONRBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTKTONRBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Last accessor in this row view; it writes through the same view column the
                ' getter reads.
                [Set](Of String)(CType(DirectCast(_container, BV_PAKSTBERView).PAUSTKTONRBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

#End Region

    End Class

End Class

End Namespace
