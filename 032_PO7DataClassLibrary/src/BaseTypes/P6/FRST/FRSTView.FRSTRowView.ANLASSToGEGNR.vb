' Exposes columns of the containing FRSTView as typed properties on each FRSTRowView, so callers
' and data binding can read and write one row's cells by name. Every getter casts the row's
' _container to FRSTView, takes the matching column object from it, casts that to ModelColumn(Of
' T) and hands it to the inherited Get. Every setter does the same with the inherited Set and the
' incoming value. No property here keeps a value of its own, so each one depends on _container
' being the FRSTView that declares these columns. Tools that read System.ComponentModel metadata
' show the DisplayName strings, which follow a fixed scheme per name stem, instead of the property
' names.
Option Strict On

Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.DML.Generic
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.DML.Extension

Namespace BaseTypes.P6.FRST

  Partial Public Class FRSTView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class FRSTRowView
      Inherits ModelRowView

      ''' <summary>
      ''' ANLASS_VALUEQMODE is the only member of its stem here. Like the other suffix properties,
      ''' its DisplayName repeats the property name exactly, so a rename must also update the
      ''' attribute string or the displayed labels drift away from the code.
      ''' </summary>
      <DisplayName("ANLASS_VALUEQMODE")>
      Public Property ANLASS_VALUEQMODE As String
        Get
          ' The two DirectCasts are chained: the first turns _container into FRSTView so its
          ' column properties can be reached, and the second narrows the returned column to
          ' ModelColumn(Of String). DirectCast converts nothing, so a _container of another type,
          ' or a column with another element type, throws InvalidCastException when the property
          ' is accessed. A _container of Nothing passes the cast and fails with
          ' NullReferenceException at the member lookup.
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).ANLASS_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          ' The setter forwards value unchanged, Nothing included, and checks nothing itself, so
          ' any rule on what may be stored sits inside the inherited Set. The column named here
          ' must match the getter's, or a write and the following read address different columns.
          Me.Set(DirectCast(DirectCast(_container, FRSTView).ANLASS_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' BEZPRSID_VALUE is shown under the name BEZPRSID_DESC, not its own name. Every *_VALUE
      ''' property in this file follows that scheme, so a grid or property editor that reads
      ''' DisplayName through TypeDescriptor shows the _DESC text, while code still uses
      ''' BEZPRSID_VALUE.
      ''' </summary>
      <DisplayName("BEZPRSID_DESC")>
      Public Property BEZPRSID_VALUE As String
        Get
          ' Both casts run again on each access and nothing is cached on the row, so the column
          ' used is whatever FRSTView.BEZPRSID_VALUEColumn returns at the moment of the call.
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).BEZPRSID_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).BEZPRSID_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Each *_VALUEDB property carries the bare stem as its DisplayName, here BEZPRSID. The plain
      ''' name shown to users therefore belongs to this property and not to BEZPRSID_VALUE, and the
      ''' attribute strings alone decide which member is presented under it.
      ''' </summary>
      <DisplayName("BEZPRSID")>
      Public Property BEZPRSID_VALUEDB As String
        Get
          ' With Option Strict On a late-bound member call on _container would not compile, which
          ' is why the cast to FRSTView has to come before the column property is named.
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).BEZPRSID_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).BEZPRSID_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Within the BEZPRSID group, only the _VALUE and _VALUEDB members get a display name that
      ''' differs from the property name. This one keeps its own name.
      ''' </summary>
      <DisplayName("BEZPRSID_VALUEFIC")>
      Public Property BEZPRSID_VALUEFIC As String
        Get
          ' The DisplayName string plays no part in which column is read. The lookup goes only
          ' through the typed column property, so editing the attribute never redirects data.
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).BEZPRSID_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).BEZPRSID_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Nothing in these accessors ties this value to BEZPRSID_VALUE or BEZPRSID_VALUEDB, because
      ''' each property reaches exactly one column object.
      ''' </summary>
      <DisplayName("BEZPRSID_VALUEINFOCONDPARAM")>
      Public Property BEZPRSID_VALUEINFOCONDPARAM As String
        Get
          ' ModelColumn(Of String) and ModelColumn(Of Object) are unrelated types for DirectCast
          ' because generic class arguments are invariant. The column must be declared with
          ' String, or a type derived from ModelColumn(Of String), for this cast to pass.
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).BEZPRSID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).BEZPRSID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' BEZPRSID_VALUEQMODE closes the BEZPRSID group, which, unlike BEZPRSNR below, has no
      ''' _VALUE1 member.
      ''' </summary>
      <DisplayName("BEZPRSID_VALUEQMODE")>
      Public Property BEZPRSID_VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).BEZPRSID_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).BEZPRSID_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' BEZPRSNR_VALUE starts a group laid out like BEZPRSID but with an extra BEZPRSNR_VALUE1
      ''' property. Its DisplayName again uses the _DESC form.
      ''' </summary>
      <DisplayName("BEZPRSNR_DESC")>
      Public Property BEZPRSNR_VALUE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).BEZPRSNR_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).BEZPRSNR_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The numbered _VALUEn properties in this file always keep their own name as DisplayName and
      ''' never take the _DESC or bare-stem form.
      ''' </summary>
      <DisplayName("BEZPRSNR_VALUE1")>
      Public Property BEZPRSNR_VALUE1 As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).BEZPRSNR_VALUE1Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).BEZPRSNR_VALUE1Column, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' This property is shown as BEZPRSNR. BEZPRSNR_VALUE and BEZPRSNR_VALUEDB are both String
      ''' columns, so swapping their column names in these accessors would compile and run without
      ''' error while returning the other column's value. DirectCast checks only the element type.
      ''' </summary>
      <DisplayName("BEZPRSNR")>
      Public Property BEZPRSNR_VALUEDB As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).BEZPRSNR_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          ' The setter takes value As String to match the column. Under Option Strict On, a caller
          ' holding a number must convert it explicitly before assigning, because an implicit
          ' conversion from Integer to String is rejected.
          Me.Set(DirectCast(DirectCast(_container, FRSTView).BEZPRSNR_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BEZPRSNR_VALUEFIC")>
      Public Property BEZPRSNR_VALUEFIC As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).BEZPRSNR_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).BEZPRSNR_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The _VALUEINFOCONDPARAM and _VALUEQMODE properties repeat in every group that has a
      ''' _VALUEDB member, each bound to its own column of the same stem.
      ''' </summary>
      <DisplayName("BEZPRSNR_VALUEINFOCONDPARAM")>
      Public Property BEZPRSNR_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).BEZPRSNR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).BEZPRSNR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BEZPRSNR_VALUEQMODE")>
      Public Property BEZPRSNR_VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).BEZPRSNR_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).BEZPRSNR_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The C01FELD group adds two numbered properties, C01FELD_VALUE1 and C01FELD_VALUE2, while
      ''' the _DESC and bare-name pattern for _VALUE and _VALUEDB stays the same.
      ''' </summary>
      <DisplayName("C01FELD_DESC")>
      Public Property C01FELD_VALUE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).C01FELD_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).C01FELD_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("C01FELD_VALUE1")>
      Public Property C01FELD_VALUE1 As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).C01FELD_VALUE1Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).C01FELD_VALUE1Column, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' C01FELD_VALUE2 goes through C01FELD_VALUE2Column, a column property separate from
      ''' C01FELD_VALUE1Column, so the two numbered values reach different column objects.
      ''' </summary>
      <DisplayName("C01FELD_VALUE2")>
      Public Property C01FELD_VALUE2 As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).C01FELD_VALUE2Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).C01FELD_VALUE2Column, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' This property is displayed as C01FELD. When a property is added to this group, its
      ''' DisplayName should follow the same scheme, or bound views will show an inconsistent label.
      ''' </summary>
      <DisplayName("C01FELD")>
      Public Property C01FELD_VALUEDB As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).C01FELD_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).C01FELD_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("C01FELD_VALUEFIC")>
      Public Property C01FELD_VALUEFIC As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).C01FELD_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).C01FELD_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("C01FELD_VALUEINFOCONDPARAM")>
      Public Property C01FELD_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).C01FELD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).C01FELD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("C01FELD_VALUEQMODE")>
      Public Property C01FELD_VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).C01FELD_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).C01FELD_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The C01FELD2 stems differ from the C01FELD stems only by the trailing 2. An accessor
      ''' copied from the group above without changing its column name would compile and silently
      ''' use C01FELD's column, because both are ModelColumn(Of String).
      ''' </summary>
      <DisplayName("C01FELD2_DESC")>
      Public Property C01FELD2_VALUE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).C01FELD2_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).C01FELD2_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("C01FELD2_VALUE1")>
      Public Property C01FELD2_VALUE1 As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).C01FELD2_VALUE1Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).C01FELD2_VALUE1Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("C01FELD2_VALUE2")>
      Public Property C01FELD2_VALUE2 As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).C01FELD2_VALUE2Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).C01FELD2_VALUE2Column, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' This property is displayed as C01FELD2, the bare form for this group's _VALUEDB member.
      ''' </summary>
      <DisplayName("C01FELD2")>
      Public Property C01FELD2_VALUEDB As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).C01FELD2_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).C01FELD2_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("C01FELD2_VALUEFIC")>
      Public Property C01FELD2_VALUEFIC As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).C01FELD2_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).C01FELD2_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("C01FELD2_VALUEINFOCONDPARAM")>
      Public Property C01FELD2_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).C01FELD2_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).C01FELD2_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("C01FELD2_VALUEQMODE")>
      Public Property C01FELD2_VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).C01FELD2_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).C01FELD2_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The EMPFNAMEPOSTID group has no numbered _VALUEn property, which matches the BEZPRSID
      ''' group, while EMPFNAMEPOSTNR below has one.
      ''' </summary>
      <DisplayName("EMPFNAMEPOSTID_DESC")>
      Public Property EMPFNAMEPOSTID_VALUE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTID_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTID_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' This property is displayed as EMPFNAMEPOSTID. The getter and setter use
      ''' EMPFNAMEPOSTID_VALUEDBColumn, so the display name and the column are tied together only by
      ''' this file's naming.
      ''' </summary>
      <DisplayName("EMPFNAMEPOSTID")>
      Public Property EMPFNAMEPOSTID_VALUEDB As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTID_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTID_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMPFNAMEPOSTID_VALUEFIC")>
      Public Property EMPFNAMEPOSTID_VALUEFIC As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTID_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTID_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMPFNAMEPOSTID_VALUEINFOCONDPARAM")>
      Public Property EMPFNAMEPOSTID_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMPFNAMEPOSTID_VALUEQMODE")>
      Public Property EMPFNAMEPOSTID_VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTID_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTID_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' EMPFNAMEPOSTNR_VALUE is labelled EMPFNAMEPOSTNR_DESC, and its group includes
      ''' EMPFNAMEPOSTNR_VALUE1, like the BEZPRSNR group.
      ''' </summary>
      <DisplayName("EMPFNAMEPOSTNR_DESC")>
      Public Property EMPFNAMEPOSTNR_VALUE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTNR_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTNR_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMPFNAMEPOSTNR_VALUE1")>
      Public Property EMPFNAMEPOSTNR_VALUE1 As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTNR_VALUE1Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTNR_VALUE1Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMPFNAMEPOSTNR")>
      Public Property EMPFNAMEPOSTNR_VALUEDB As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTNR_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTNR_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMPFNAMEPOSTNR_VALUEFIC")>
      Public Property EMPFNAMEPOSTNR_VALUEFIC As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTNR_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTNR_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMPFNAMEPOSTNR_VALUEINFOCONDPARAM")>
      Public Property EMPFNAMEPOSTNR_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTNR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTNR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMPFNAMEPOSTNR_VALUEQMODE")>
      Public Property EMPFNAMEPOSTNR_VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTNR_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).EMPFNAMEPOSTNR_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The ETID group has one numbered property, ETID_VALUE1, plus the usual _VALUEDB, _VALUEFIC,
      ''' _VALUEINFOCONDPARAM and _VALUEQMODE members.
      ''' </summary>
      <DisplayName("ETID_DESC")>
      Public Property ETID_VALUE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).ETID_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).ETID_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("ETID_VALUE1")>
      Public Property ETID_VALUE1 As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).ETID_VALUE1Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).ETID_VALUE1Column, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' This property is displayed as ETID. The getter fails with InvalidCastException if FRSTView
      ''' ever declares ETID_VALUEDBColumn with an element type other than String.
      ''' </summary>
      <DisplayName("ETID")>
      Public Property ETID_VALUEDB As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).ETID_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).ETID_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("ETID_VALUEFIC")>
      Public Property ETID_VALUEFIC As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).ETID_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).ETID_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("ETID_VALUEINFOCONDPARAM")>
      Public Property ETID_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).ETID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).ETID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("ETID_VALUEQMODE")>
      Public Property ETID_VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).ETID_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).ETID_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' FRINST is the largest group here, with FRINST_VALUE1 through FRINST_VALUE5. Only
      ''' FRINST_VALUE4 among them is not a String.
      ''' </summary>
      <DisplayName("FRINST_DESC")>
      Public Property FRINST_VALUE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("FRINST_VALUE1")>
      Public Property FRINST_VALUE1 As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUE1Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUE1Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("FRINST_VALUE2")>
      Public Property FRINST_VALUE2 As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUE2Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUE2Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("FRINST_VALUE3")>
      Public Property FRINST_VALUE3 As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUE3Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUE3Column, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' FRINST_VALUE4 is the only Double property in this file. Its getter and setter cast to
      ''' ModelColumn(Of Double), so the property type, the cast and the column's declared type must
      ''' all change together.
      ''' </summary>
      <DisplayName("FRINST_VALUE4")>
      Public Property FRINST_VALUE4 As Double
        Get
          ' Double is a value type, so a caller reading this property always receives a number and
          ' can never receive Nothing.
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUE4Column, ModelColumn(Of Double)))
        End Get
        Set(value As Double)
          ' Assigning Nothing to a Double in Visual Basic yields 0.0. For example,
          ' row.FRINST_VALUE4 = Nothing arrives here with value = 0.0, and that is what Set
          ' receives.
          Me.Set(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUE4Column, ModelColumn(Of Double)), value)
        End Set
      End Property

      ''' <summary>
      ''' FRINST_VALUE5 returns to String after the Double member, so its cast is ModelColumn(Of
      ''' String) again.
      ''' </summary>
      <DisplayName("FRINST_VALUE5")>
      Public Property FRINST_VALUE5 As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUE5Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUE5Column, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' This property is displayed as FRINST, and FRINST_VALUE is shown as FRINST_DESC, following
      ''' the same split as every other group with both members.
      ''' </summary>
      <DisplayName("FRINST")>
      Public Property FRINST_VALUEDB As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("FRINST_VALUEFIC")>
      Public Property FRINST_VALUEFIC As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("FRINST_VALUEINFOCONDPARAM")>
      Public Property FRINST_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("FRINST_VALUEQMODE")>
      Public Property FRINST_VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).FRINST_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The GEGID group has only the _VALUE, _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM and
      ''' _VALUEQMODE properties, with no numbered values.
      ''' </summary>
      <DisplayName("GEGID_DESC")>
      Public Property GEGID_VALUE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).GEGID_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).GEGID_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' This property is displayed as GEGID. Like every accessor here, it passes the column object
      ''' rather than a name string, so a misspelt column property fails at compile time, not at run
      ''' time.
      ''' </summary>
      <DisplayName("GEGID")>
      Public Property GEGID_VALUEDB As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).GEGID_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).GEGID_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("GEGID_VALUEFIC")>
      Public Property GEGID_VALUEFIC As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).GEGID_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).GEGID_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("GEGID_VALUEINFOCONDPARAM")>
      Public Property GEGID_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).GEGID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).GEGID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("GEGID_VALUEQMODE")>
      Public Property GEGID_VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).GEGID_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).GEGID_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' In this file the GEGNR stem has only GEGNR_VALUE and GEGNR_VALUE1. No property here uses
      ''' the bare display name GEGNR.
      ''' </summary>
      <DisplayName("GEGNR_DESC")>
      Public Property GEGNR_VALUE As String
        Get
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).GEGNR_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).GEGNR_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' GEGNR_VALUE1 is the last property in this part of FRSTRowView and follows the
      ''' numbered-value scheme, with its own name as DisplayName.
      ''' </summary>
      <DisplayName("GEGNR_VALUE1")>
      Public Property GEGNR_VALUE1 As String
        Get
          ' As in every getter, the cast to FRSTView happens on each read. A row whose _container
          ' is replaced with another FRSTView reads from that view's column afterwards.
          Return Me.Get(DirectCast(DirectCast(_container, FRSTView).GEGNR_VALUE1Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(_container, FRSTView).GEGNR_VALUE1Column, ModelColumn(Of String)), value)
        End Set
      End Property

    End Class

  End Class

End Namespace
