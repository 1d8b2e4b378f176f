' Exposes columns of the owning LKOSView as String properties on one row, so binding code and
' callers can read and write cells by property name instead of by column object. Every getter and
' setter casts the row's _container to LKOSView, takes the matching column object from it, and
' passes that column to the inherited Get(Of String) or Set(Of String). Properties come in
' five-suffix groups (VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM, VALUEQMODE) for GRUID,
' PROJECT, UZ and ZTRGICD, plus three for GEBONR. A row must belong to an LKOSView before any of
' them is touched.
Imports PO7DataClassLibrary.BaseTypes.P6
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Utility
Imports System.ComponentModel

Namespace BaseTypes.P6.LKOS

  Partial Public Class LKOSView
    Inherits ObroFen.Data.Specialized.ModelView


#Region "RowViewDeclaration"
    Partial Public Class LKOSRowView
      Inherits ModelRowView

      ''' <summary>
      ''' DisplayNameAttribute supplies the caption that TypeDescriptor-based consumers such as
      ''' grids and property editors show. For the FIC, INFOCONDPARAM and QMODE suffixes it equals
      ''' the property name, unlike the VALUE and VALUEDB properties below.
      ''' </summary>
      <DisplayNameAttribute("GEBONR_VALUEFIC")> _
      Public Property GEBONR_VALUEFIC As String
        Get
          ' CType on a reference type throws InvalidCastException when _container is another kind
          ' of view. A Nothing container makes the member access throw NullReferenceException, so
          ' a detached row cannot be read. The column is taken from the view on each access rather
          ' than stored on the row.
          Return Me.Get(Of String)(CType(_container, LKOSView).GEBONR_VALUEFICColumn)
        End Get
        Set(value As String)
          ' The setter writes through the same column object the getter reads, so a value set here
          ' is the one the getter returns. The property adds no checks of its own; anything beyond
          ' the cast happens inside the inherited Set(Of String).
          Me.Set(Of String)(CType(_container, LKOSView).GEBONR_VALUEFICColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Like every accessor in this class, this one is typed String at both ends.
      ''' </summary>
      <DisplayNameAttribute("GEBONR_VALUEINFOCONDPARAM")> _
      Public Property GEBONR_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).GEBONR_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).GEBONR_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <DisplayNameAttribute("GEBONR_VALUEQMODE")> _
      Public Property GEBONR_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).GEBONR_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).GEBONR_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Caption and property name differ here: GRUID_VALUE is captioned GRUID_DESC. A grid column
      ''' headed GRUID_DESC therefore reads and writes GRUID_VALUEColumn. Renaming the property
      ''' leaves the caption unchanged, and renaming the caption leaves the property name unchanged.
      ''' </summary>
      <DisplayNameAttribute("GRUID_DESC")> _
      Public Property GRUID_VALUE As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).GRUID_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).GRUID_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VALUEDB property takes the bare prefix as its caption. Here the caption is GRUID,
      ''' while the backing column is GRUID_VALUEDBColumn. Code that matches by DisplayName rather
      ''' than by property name finds this property for the plain name GRUID.
      ''' </summary>
      <DisplayNameAttribute("GRUID")> _
      Public Property GRUID_VALUEDB As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).GRUID_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).GRUID_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The FIC, INFOCONDPARAM and QMODE properties keep the property name as their caption, so
      ''' lookups by either name find the same property.
      ''' </summary>
      <DisplayNameAttribute("GRUID_VALUEFIC")> _
      Public Property GRUID_VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).GRUID_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).GRUID_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayNameAttribute("GRUID_VALUEINFOCONDPARAM")> _
      Public Property GRUID_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).GRUID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).GRUID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <DisplayNameAttribute("GRUID_VALUEQMODE")> _
      Public Property GRUID_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).GRUID_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).GRUID_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' PROJECT follows the GRUID mapping: PROJECT_VALUE is captioned PROJECT_DESC and
      ''' PROJECT_VALUEDB is captioned PROJECT.
      ''' </summary>
      <DisplayNameAttribute("PROJECT_DESC")> _
      Public Property PROJECT_VALUE As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).PROJECT_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).PROJECT_VALUEColumn, value)
        End Set
      End Property

      <DisplayNameAttribute("PROJECT")> _
      Public Property PROJECT_VALUEDB As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).PROJECT_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).PROJECT_VALUEDBColumn, value)
        End Set
      End Property

      <DisplayNameAttribute("PROJECT_VALUEFIC")> _
      Public Property PROJECT_VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).PROJECT_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).PROJECT_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayNameAttribute("PROJECT_VALUEINFOCONDPARAM")> _
      Public Property PROJECT_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).PROJECT_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).PROJECT_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <DisplayNameAttribute("PROJECT_VALUEQMODE")> _
      Public Property PROJECT_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).PROJECT_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).PROJECT_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' UZ uses the same five-suffix layout. Each property resolves its column through a new cast
      ''' of _container, so all five fail in the same way if the row is not attached to an LKOSView.
      ''' </summary>
      <DisplayNameAttribute("UZ_DESC")> _
      Public Property UZ_VALUE As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).UZ_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).UZ_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The caption is the bare prefix UZ, following the rule for every VALUEDB property in this
      ''' class.
      ''' </summary>
      <DisplayNameAttribute("UZ")> _
      Public Property UZ_VALUEDB As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).UZ_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).UZ_VALUEDBColumn, value)
        End Set
      End Property

      <DisplayNameAttribute("UZ_VALUEFIC")> _
      Public Property UZ_VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).UZ_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).UZ_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayNameAttribute("UZ_VALUEINFOCONDPARAM")> _
      Public Property UZ_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).UZ_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).UZ_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <DisplayNameAttribute("UZ_VALUEQMODE")> _
      Public Property UZ_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).UZ_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).UZ_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' ZTRGICD_VALUE is captioned ZTRGICD_DESC, the same _DESC rule that applies to every VALUE
      ''' property in this class.
      ''' </summary>
      <DisplayNameAttribute("ZTRGICD_DESC")> _
      Public Property ZTRGICD_VALUE As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).ZTRGICD_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).ZTRGICD_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The bare caption ZTRGICD maps to ZTRGICD_VALUEDBColumn, so a caption match returns this
      ''' property and not ZTRGICD_VALUE.
      ''' </summary>
      <DisplayNameAttribute("ZTRGICD")> _
      Public Property ZTRGICD_VALUEDB As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).ZTRGICD_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).ZTRGICD_VALUEDBColumn, value)
        End Set
      End Property

      <DisplayNameAttribute("ZTRGICD_VALUEFIC")> _
      Public Property ZTRGICD_VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).ZTRGICD_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).ZTRGICD_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayNameAttribute("ZTRGICD_VALUEINFOCONDPARAM")> _
      Public Property ZTRGICD_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).ZTRGICD_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LKOSView).ZTRGICD_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' To add another suffix, the view needs a column property and this row needs a getter/setter
      ''' pair. Both accessors must name the same column, or reads and writes would reach different
      ''' cells.
      ''' </summary>
      <DisplayNameAttribute("ZTRGICD_VALUEQMODE")> _
      Public Property ZTRGICD_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(_container, LKOSView).ZTRGICD_VALUEQMODEColumn)
        End Get
        Set(value As String)
          ' The getter and setter must reference the same LKOSView column member. If they name
          ' different ones, a written value is not read back.
          Me.Set(Of String)(CType(_container, LKOSView).ZTRGICD_VALUEQMODEColumn, value)
        End Set
      End Property

    End Class
#End Region

  End Class

End Namespace
