Option Explicit On
Option Strict On
Option Infer Off

Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.S018
Partial Public Class S018View
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class S018RowView
        Inherits ModelRowView

        ''' <summary>
        ''' Gets or sets the value of the S018 row for the column "VARFIELDCONTEXT_VALUE1".
        ''' </summary>
        <DisplayName("VARFIELDCONTEXT_VALUE1")> _
        Public Property VARFIELDCONTEXT_VALUE1() As String
            Get
                ' The row only resolves its column through the owning view. If _container is not
                ' an S018View the cast throws InvalidCastException, and if it is Nothing the
                ' member access throws NullReferenceException. The second cast pins the column to
                ' ModelColumn(Of String), so under Option Strict the result is already typed as
                ' String.
                Return Me.Get(CType(CType(_container, S018View).VARFIELDCONTEXT_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' The value goes to the column as given, including Nothing or an empty string.
                ' This accessor does no trimming, length check or validation.
                Me.Set(CType(CType(_container, S018View).VARFIELDCONTEXT_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the value of the S018 row for the column "VARFIELDCONTEXT_VALUE2".
        ''' </summary>
        <DisplayName("VARFIELDCONTEXT_VALUE2")> _
        Public Property VARFIELDCONTEXT_VALUE2() As String
            Get
                ' Like every accessor in this class, it goes back to the container on each call,
                ' so a row only works while it belongs to an S018View.
                Return Me.Get(CType(CType(_container, S018View).VARFIELDCONTEXT_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, S018View).VARFIELDCONTEXT_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the value of the S018 row for the column "VARFIELDCONTEXT_VALUEDB".
        ''' </summary>
        <DisplayName("VARFIELDCONTEXT")> _
        Public Property VARFIELDCONTEXT_VALUEDB() As String
            Get
                ' Unlike its siblings, this property is captioned with the bare name
                ' VARFIELDCONTEXT, so it is the one that appears under that heading. The data
                ' still comes from VARFIELDCONTEXT_VALUEDBColumn.
                Return Me.Get(CType(CType(_container, S018View).VARFIELDCONTEXT_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Writing here changes the column that the VARFIELDCONTEXT caption stands for, not
                ' a column named VARFIELDCONTEXT.
                Me.Set(CType(CType(_container, S018View).VARFIELDCONTEXT_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the value of the S018 row for the column "VARFIELDCONTEXT_VALUEFIC".
        ''' </summary>
        <DisplayName("VARFIELDCONTEXT_VALUEFIC")> _
        Public Property VARFIELDCONTEXT_VALUEFIC() As String
            Get
                Return Me.Get(CType(CType(_container, S018View).VARFIELDCONTEXT_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, S018View).VARFIELDCONTEXT_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the value of the S018 row for the column "VARFIELDCONTEXT_VALUEINFOCONDPARAM".
        ''' </summary>
        <DisplayName("VARFIELDCONTEXT_VALUEINFOCONDPARAM")> _
        Public Property VARFIELDCONTEXT_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(CType(CType(_container, S018View).VARFIELDCONTEXT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, S018View).VARFIELDCONTEXT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the value of the S018 row for the column "VARFIELDCONTEXT_VALUEQMODE".
        ''' </summary>
        <DisplayName("VARFIELDCONTEXT_VALUEQMODE")> _
        Public Property VARFIELDCONTEXT_VALUEQMODE() As String
            Get
                Return Me.Get(CType(CType(_container, S018View).VARFIELDCONTEXT_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, S018View).VARFIELDCONTEXT_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the value of the S018 row for the column "VZDFID_DESC".
        ''' </summary>
        <DisplayName("VZDFID_DESC")> _
        Public Property VZDFID_VALUE() As String
            Get
                ' Grids and editors label this property VZDFID_DESC, but it reads and writes
                ' VZDFID_VALUEColumn, so changing the caption does not change which column is
                ' used.
                Return Me.Get(CType(CType(_container, S018View).VZDFID_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' This setter writes VZDFID_VALUEColumn even though the caption reads VZDFID_DESC,
                ' so edits made under that heading change the value column.
                Me.Set(CType(CType(_container, S018View).VZDFID_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the value of the S018 row for the column "VZDFID_VALUE1".
        ''' </summary>
        <DisplayName("VZDFID_VALUE1")> _
        Public Property VZDFID_VALUE1() As String
            Get
                Return Me.Get(CType(CType(_container, S018View).VZDFID_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, S018View).VZDFID_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the value of the S018 row for the column "VZDFID_VALUE2".
        ''' </summary>
        <DisplayName("VZDFID_VALUE2")> _
        Public Property VZDFID_VALUE2() As String
            Get
                Return Me.Get(CType(CType(_container, S018View).VZDFID_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, S018View).VZDFID_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the value of the S018 row for the column "VZDFID_VALUE3".
        ''' </summary>
        <DisplayName("VZDFID_VALUE3")> _
        Public Property VZDFID_VALUE3() As String
            Get
                Return Me.Get(CType(CType(_container, S018View).VZDFID_VALUE3Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, S018View).VZDFID_VALUE3Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the value of the S018 row for the column "VZDFID_VALUEDB".
        ''' </summary>
        <DisplayName("VZDFID")> _
        Public Property VZDFID_VALUEDB() As String
            Get
                ' This property is captioned with the bare name VZDFID while it reads
                ' VZDFID_VALUEDBColumn. Any caption-based lookup of VZDFID lands here.
                Return Me.Get(CType(CType(_container, S018View).VZDFID_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Writing here changes the column that the VZDFID caption stands for,
                ' VZDFID_VALUEDBColumn.
                Me.Set(CType(CType(_container, S018View).VZDFID_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the value of the S018 row for the column "VZDFID_VALUEFIC".
        ''' </summary>
        <DisplayName("VZDFID_VALUEFIC")> _
        Public Property VZDFID_VALUEFIC() As String
            Get
                Return Me.Get(CType(CType(_container, S018View).VZDFID_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, S018View).VZDFID_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the value of the S018 row for the column "VZDFID_VALUEINFOCONDPARAM".
        ''' </summary>
        <DisplayName("VZDFID_VALUEINFOCONDPARAM")> _
        Public Property VZDFID_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(CType(CType(_container, S018View).VZDFID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, S018View).VZDFID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the value of the S018 row for the column "VZDFID_VALUEQMODE".
        ''' </summary>
        <DisplayName("VZDFID_VALUEQMODE")> _
        Public Property VZDFID_VALUEQMODE() As String
            Get
                Return Me.Get(CType(CType(_container, S018View).VZDFID_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, S018View).VZDFID_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

    End Class

End Class
End Namespace
