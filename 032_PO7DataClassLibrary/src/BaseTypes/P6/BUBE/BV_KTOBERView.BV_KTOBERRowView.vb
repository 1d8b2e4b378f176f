' Gives typed access to the rows of a view model: BUNETTOBERTable is a nested view table whose
' rows carry a key, a parent key, an integer index and five string value fields, and
' BV_KTOBERRowView exposes a row of the enclosing view as groups of string properties. Table rows
' are created through NewRow, which routes each new row through InitRow so its primary key is
' filled from the row identifier before the base model initializes it. Every typed property reads
' and writes through the generic Get and Set of the base row class, looking up its column object
' on the row's container, so a row only works while attached to a container of the expected type.
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.BUBE

  Partial Public Class BV_KTOBERView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class BUNETTOBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Produces a copy by handing a fresh, empty BUNETTOBERTable to the base InitClone; creating
      ''' the concrete type here is what makes the result a BUNETTOBERTable rather than a plain base
      ''' table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        Return InitClone(New BUNETTOBERTable())

      End Function

      ''' <summary>
      ''' Registers the eight column objects with the table's column collection in a fixed order:
      ''' the key, the parent key, the integer index, then the five string value fields, in the same
      ''' order as the five suffixes of each BV_KTOBERRowView group.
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
      ''' Writes the row's own RowIdentifier into the primary-key column before the base
      ''' initialization runs, so the key is already set when the base code sees the row; a row made
      ''' through NewRow therefore gets its key without the caller setting it.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        ' The base InitRow runs last and its return value is passed on, so whatever row the base
        ' returns is what NewRow hands back.
        Return MyBase.InitRow(result)
      End Function

      ''' <summary>
      ''' Constructs the concrete row bound to this table and returns it through InitRow, so callers
      ''' get a row whose primary key is already assigned; building a BUNETTOBERRow directly with
      ''' New skips that step.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BUNETTOBERRow(Me))
      End Function

      ''' <summary>
      ''' Reports the concrete row class, so code that only knows the base table type can find out
      ''' which type NewRow produces.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(BUNETTOBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks the table as a view table within enumTableKind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.ViewTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for BUNETTOBERTable: each property pairs the base [Get]/[Set] with the matching
      ''' column object of the owning table, casting _container back to BUNETTOBERTable on each
      ''' access, so any property throws InvalidCastException if the row's container is of another
      ''' type.
      ''' </summary>
      Public Class BUNETTOBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Passes the owning table to the base row; the accessors below expect _container to be
        ''' this table.
        ''' </summary>
        Public Sub New(table As BUNETTOBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' The getter re-casts _container on every call rather than caching the table, so the
            ' row always follows whatever container the base row holds at that moment.
            Return [Get](Of String)(DirectCast(_container, BUNETTOBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, BUNETTOBERTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' InitRow fills only the primary-key column, so this parent key is left for the caller to
        ''' set.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(DirectCast(_container, BUNETTOBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, BUNETTOBERTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The only Integer field of the row, read with [Get](Of Integer); every other field here
        ''' is a String.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, BUNETTOBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](DirectCast(_container, BUNETTOBERTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The five string fields starting here carry the same suffixes (VALUE, VALUEFIC,
        ''' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB) as each property group of BV_KTOBERRowView
        ''' below.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return [Get](Of String)(DirectCast(_container, BUNETTOBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, BUNETTOBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(DirectCast(_container, BUNETTOBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, BUNETTOBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(DirectCast(_container, BUNETTOBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, BUNETTOBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(DirectCast(_container, BUNETTOBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, BUNETTOBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(DirectCast(_container, BUNETTOBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, BUNETTOBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

    End Class

    Partial Public Class BV_KTOBERRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Row-view properties come in groups of five per prefix; each accessor casts _container to
      ''' BV_KTOBERView, takes that prefix's column object from it and casts it to ModelColumn(Of
      ''' String) so the generic [Get]/[Set] are bound to String, and a column object of another
      ''' type makes that cast throw InvalidCastException rather than convert. The DisplayName
      ''' attribute, read by System.ComponentModel-based binding and grids, gives this _VALUE
      ''' property the caption KTOSOLLBER_DESC instead of its own name.
      ''' </summary>
      <System.ComponentModel.DisplayName("KTOSOLLBER_DESC")>
      Public Property KTOSOLLBER_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KTOSOLLBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KTOSOLLBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KTOSOLLBER_VALUEFIC")>
      Public Property KTOSOLLBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KTOSOLLBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KTOSOLLBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KTOSOLLBER_VALUEQMODE")>
      Public Property KTOSOLLBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KTOSOLLBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KTOSOLLBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KTOSOLLBER_VALUEINFOCONDPARAM")>
      Public Property KTOSOLLBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KTOSOLLBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KTOSOLLBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' The _VALUEDB property of each group is the one captioned with the bare prefix, here
      ''' KTOSOLLBER, while _VALUEFIC, _VALUEQMODE and _VALUEINFOCONDPARAM are captioned with their
      ''' own names.
      ''' </summary>
      <System.ComponentModel.DisplayName("KTOSOLLBER")>
      Public Property KTOSOLLBER_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KTOSOLLBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KTOSOLLBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' KTOHABENBER repeats the KTOSOLLBER layout field for field; a traced example: setting
      ''' KTOHABENBER_VALUE to a string casts _container to BV_KTOBERView, picks
      ''' KTOHABENBER_VALUEColumn, narrows it to ModelColumn(Of String) and hands both to [Set], and
      ''' reading it back takes the same path through [Get](Of String).
      ''' </summary>
      <System.ComponentModel.DisplayName("KTOHABENBER_DESC")>
      Public Property KTOHABENBER_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KTOHABENBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KTOHABENBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KTOHABENBER_VALUEFIC")>
      Public Property KTOHABENBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KTOHABENBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KTOHABENBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KTOHABENBER_VALUEQMODE")>
      Public Property KTOHABENBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KTOHABENBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KTOHABENBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KTOHABENBER_VALUEINFOCONDPARAM")>
      Public Property KTOHABENBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KTOHABENBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KTOHABENBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' Getter and setter each name their column separately, so changing the column in one
      ''' accessor means changing it in the other too, or the property would write one column and
      ''' read another.
      ''' </summary>
      <System.ComponentModel.DisplayName("KTOHABENBER")>
      Public Property KTOHABENBER_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KTOHABENBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KTOHABENBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' The caption strings are literals independent of the property names: renaming
      ''' BUBRUTTOBER_VALUE would leave its displayed caption as BUBRUTTOBER_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("BUBRUTTOBER_DESC")>
      Public Property BUBRUTTOBER_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).BUBRUTTOBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).BUBRUTTOBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BUBRUTTOBER_VALUEFIC")>
      Public Property BUBRUTTOBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).BUBRUTTOBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).BUBRUTTOBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BUBRUTTOBER_VALUEQMODE")>
      Public Property BUBRUTTOBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).BUBRUTTOBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).BUBRUTTOBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BUBRUTTOBER_VALUEINFOCONDPARAM")>
      Public Property BUBRUTTOBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).BUBRUTTOBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).BUBRUTTOBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' None of the accessors in this class converts, trims or checks the text itself; the value
      ''' passes straight between the caller and the base [Get]/[Set].
      ''' </summary>
      <System.ComponentModel.DisplayName("BUBRUTTOBER")>
      Public Property BUBRUTTOBER_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).BUBRUTTOBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).BUBRUTTOBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' USTSLBER starts the next group of five; its accessors depend on the view exposing a column
      ''' member for each suffix, so adding a group means adding those five columns to BV_KTOBERView
      ''' and five matching properties here.
      ''' </summary>
      <System.ComponentModel.DisplayName("USTSLBER_DESC")>
      Public Property USTSLBER_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTSLBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTSLBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USTSLBER_VALUEFIC")>
      Public Property USTSLBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTSLBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTSLBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USTSLBER_VALUEQMODE")>
      Public Property USTSLBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTSLBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTSLBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USTSLBER_VALUEINFOCONDPARAM")>
      Public Property USTSLBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTSLBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTSLBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' Captioned with the bare prefix USTSLBER, following the pattern where the _VALUEDB field
      ''' carries the group's plain name.
      ''' </summary>
      <System.ComponentModel.DisplayName("USTSLBER")>
      Public Property USTSLBER_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTSLBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTSLBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' A row view whose container is not a BV_KTOBERView, for example one attached to another
      ''' ModelView, fails on the first access to this or any other property of the class, since
      ''' DirectCast throws InvalidCastException on a mismatched type.
      ''' </summary>
      <System.ComponentModel.DisplayName("USTBETRAGBER_DESC")>
      Public Property USTBETRAGBER_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTBETRAGBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTBETRAGBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USTBETRAGBER_VALUEFIC")>
      Public Property USTBETRAGBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTBETRAGBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTBETRAGBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USTBETRAGBER_VALUEQMODE")>
      Public Property USTBETRAGBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTBETRAGBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTBETRAGBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USTBETRAGBER_VALUEINFOCONDPARAM")>
      Public Property USTBETRAGBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTBETRAGBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTBETRAGBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' Caption USTBETRAGBER, the plain group name, as for every _VALUEDB property.
      ''' </summary>
      <System.ComponentModel.DisplayName("USTBETRAGBER")>
      Public Property USTBETRAGBER_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTBETRAGBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTBETRAGBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' What an unset field returns rests on the base [Get](Of String); the accessor adds no
      ''' default of its own, so that result reaches the caller as is.
      ''' </summary>
      <System.ComponentModel.DisplayName("USTKENSHBER_DESC")>
      Public Property USTKENSHBER_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTKENSHBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTKENSHBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USTKENSHBER_VALUEFIC")>
      Public Property USTKENSHBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTKENSHBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTKENSHBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USTKENSHBER_VALUEQMODE")>
      Public Property USTKENSHBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTKENSHBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTKENSHBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USTKENSHBER_VALUEINFOCONDPARAM")>
      Public Property USTKENSHBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTKENSHBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTKENSHBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USTKENSHBER")>
      Public Property USTKENSHBER_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTKENSHBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTKENSHBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' Same five-field pattern: USTKTONRBER_VALUE displays as USTKTONRBER_DESC and
      ''' USTKTONRBER_VALUEDB as USTKTONRBER, so a grid showing both columns shows two captions
      ''' derived from one prefix.
      ''' </summary>
      <System.ComponentModel.DisplayName("USTKTONRBER_DESC")>
      Public Property USTKTONRBER_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTKTONRBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTKTONRBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USTKTONRBER_VALUEFIC")>
      Public Property USTKTONRBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTKTONRBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTKTONRBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USTKTONRBER_VALUEQMODE")>
      Public Property USTKTONRBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTKTONRBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTKTONRBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USTKTONRBER_VALUEINFOCONDPARAM")>
      Public Property USTKTONRBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTKTONRBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTKTONRBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USTKTONRBER")>
      Public Property USTKTONRBER_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).USTKTONRBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).USTKTONRBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' KSTSOLLBER and KSTHABENBER mirror the KTOSOLLBER and KTOHABENBER pair, with the same five
      ''' suffixes each and the same caption rules.
      ''' </summary>
      <System.ComponentModel.DisplayName("KSTSOLLBER_DESC")>
      Public Property KSTSOLLBER_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KSTSOLLBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KSTSOLLBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KSTSOLLBER_VALUEFIC")>
      Public Property KSTSOLLBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KSTSOLLBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KSTSOLLBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KSTSOLLBER_VALUEQMODE")>
      Public Property KSTSOLLBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KSTSOLLBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KSTSOLLBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KSTSOLLBER_VALUEINFOCONDPARAM")>
      Public Property KSTSOLLBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KSTSOLLBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KSTSOLLBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KSTSOLLBER")>
      Public Property KSTSOLLBER_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KSTSOLLBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KSTSOLLBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KSTHABENBER_DESC")>
      Public Property KSTHABENBER_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KSTHABENBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KSTHABENBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KSTHABENBER_VALUEFIC")>
      Public Property KSTHABENBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KSTHABENBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KSTHABENBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KSTHABENBER_VALUEQMODE")>
      Public Property KSTHABENBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KSTHABENBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KSTHABENBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("KSTHABENBER_VALUEINFOCONDPARAM")>
      Public Property KSTHABENBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KSTHABENBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KSTHABENBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' Last _VALUEDB property of the class, captioned KSTHABENBER like the other plain-prefix
      ''' captions.
      ''' </summary>
      <System.ComponentModel.DisplayName("KSTHABENBER")>
      Public Property KSTHABENBER_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).KSTHABENBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).KSTHABENBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' The BUNETTOBER group shares its prefix with the nested BUNETTOBERTable above, whose rows
      ''' hold fields with the same VALUE and VALUEFIC suffixes; nothing in this class copies
      ''' between the two, so each is set on its own.
      ''' </summary>
      <System.ComponentModel.DisplayName("BUNETTOBER_DESC")>
      Public Property BUNETTOBER_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).BUNETTOBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).BUNETTOBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' Its caption equals its own name, as for every _VALUEFIC property in this class.
      ''' </summary>
      <System.ComponentModel.DisplayName("BUNETTOBER_VALUEFIC")>
      Public Property BUNETTOBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(DirectCast(_container, BV_KTOBERView).BUNETTOBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, BV_KTOBERView).BUNETTOBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

    End Class

  End Class

End Namespace
