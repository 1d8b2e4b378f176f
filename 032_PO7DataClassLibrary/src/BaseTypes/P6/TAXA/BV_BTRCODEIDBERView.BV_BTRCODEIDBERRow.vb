' Extends BV_BTRCODEIDBERRow with flat string properties, each stored in its own one-row child
' table linked back to this row by REFPKEY. Each *_Row property finds this row's child through the
' REFPKEY index, or creates and adds one keyed by a fresh GUID, so reading any value can insert a
' row. Each value property reads the child's VALUEDB; its setter writes only when the comparison
' reports a change, and then copies the value into both VALUEDB and VALUE. The matching _DESC
' property returns VALUE. Every accessor repeats the lookup.
Imports ObroFen.Common

Namespace BaseTypes.P6.TAXA
  Partial Public Class BV_BTRCODEIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class BV_BTRCODEIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Partial Public Class BV_BTRCODEIDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Get-or-create accessor: gives back the one BTRCODEIDBER child of this row, inserting an
        ''' empty child the first time it is asked for.
        ''' </summary>
        Public ReadOnly Property BTRCODEIDBER_Row As BTRCODEIDBERTable.BTRCODEIDBERRow
          Get
            ' The name passed here is the same table name that BTRCODEIDBERTable gives its base
            ' constructor.
            Dim BTRCODEIDBER_Table As BTRCODEIDBERTable = GetSafeChildTableProperties("BTRCODEIDBER")
            ' Looks up child rows by REFPKEY using this row's PKEY; for example, with PKEY "A" it
            ' returns every child whose REFPKEY is "A".
            Dim i As ObroFen.Data.Collections.ModelRowCollection = BTRCODEIDBER_Table.IndexContainer.GetIndex(BTRCODEIDBER_Table.REFPKEYColumn).Rows(PKEY)
            Dim result As BTRCODEIDBERTable.BTRCODEIDBERRow
            ' No child yet: a new row is built, linked and added here, so even a read-only access
            ' changes the child table.
            If i.Count = 0 Then
              result = BTRCODEIDBER_Table.NewRow
              ' Replaces the key that InitRow copied from RowIdentifier with a new GUID written as
              ' 32 hex digits without hyphens.
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              ' Adding the row puts it in the table the next lookup reads from; without this each
              ' access would build another detached row.
              BTRCODEIDBER_Table.AddRow(result)
            Else
              ' When several children share this REFPKEY, only the first one is used and the rest
              ' are ignored.
              result = i(0)
            End If
            Return result
          End Get
        End Property

#Region "Properties  XML  Idberung BTR-Code Zahlungsbilanz"
        ''' <summary>
        ''' Statistische Angaben (grenzüberschreitende Transaktionen, Zahlungsbilanzstatistik)
        ''' </summary>
        Public Property BTRCODE As String
          Get
            ' Reading BTRCODE goes through BTRCODEIDBER_Row, so it creates the child row if none
            ' exists.
            Return BTRCODEIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With BTRCODEIDBER_Row
              ' Nothing is written when the comparison reports the stored and new values as equal,
              ' so re-assigning the same value leaves the row untouched.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE mirrors the stored value, so BTRCODE_DESC matches BTRCODE until something
                ' else writes VALUE.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Reads VALUE, not VALUEDB; the two differ only if VALUE is changed somewhere other than
        ''' the BTRCODE setter.
        ''' </summary>
        Public ReadOnly Property BTRCODE_DESC As String
          Get
            Return BTRCODEIDBER_Row.VALUE
          End Get
        End Property
#End Region

        ''' <summary>
        ''' Same get-or-create pattern for the ABRCODEIDBER child table, keyed by this row's PKEY
        ''' through REFPKEY.
        ''' </summary>
        Public ReadOnly Property ABRCODEIDBER_Row As ABRCODEIDBERTable.ABRCODEIDBERRow
          Get
            Dim ABRCODEIDBER_Table As ABRCODEIDBERTable = GetSafeChildTableProperties("ABRCODEIDBER")
            Dim i As ObroFen.Data.Collections.ModelRowCollection = ABRCODEIDBER_Table.IndexContainer.GetIndex(ABRCODEIDBER_Table.REFPKEYColumn).Rows(PKEY)
            Dim result As ABRCODEIDBERTable.ABRCODEIDBERRow
            If i.Count = 0 Then
              ' This happens only when no ABRCODEIDBER row references this row's PKEY.
              result = ABRCODEIDBER_Table.NewRow
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              ABRCODEIDBER_Table.AddRow(result)
            Else
              ' Duplicates are not merged; the first match wins.
              result = i(0)
            End If
            Return result
          End Get
        End Property

#Region "Properties  XML  Abricht Abrechungschlüssel"
        ''' <summary>
        ''' Abrechnungsschlüssel
        ''' </summary>
        Public Property ABRCODE As String
          Get
            ' Like every getter here, this can insert an ABRCODEIDBER row as a side effect.
            Return ABRCODEIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With ABRCODEIDBER_Row
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                ' Unlike most setters in this class, a changed ABRCODE also clears VALUE1 on the
                ' child row.
                .VALUE1 = Nothing
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' After the ABRCODE setter has run, this matches ABRCODE.
        ''' </summary>
        Public ReadOnly Property ABRCODE_DESC As String
          Get
            Return ABRCODEIDBER_Row.VALUE
          End Get
        End Property
#End Region

        ''' <summary>
        ''' Same get-or-create pattern for the FAKTORIDBER child table.
        ''' </summary>
        Public ReadOnly Property FAKTORIDBER_Row As FAKTORIDBERTable.FAKTORIDBERRow
          Get
            Dim FAKTORIDBER_Table As FAKTORIDBERTable = GetSafeChildTableProperties("FAKTORIDBER")
            Dim i As ObroFen.Data.Collections.ModelRowCollection = FAKTORIDBER_Table.IndexContainer.GetIndex(FAKTORIDBER_Table.REFPKEYColumn).Rows(PKEY)
            Dim result As FAKTORIDBERTable.FAKTORIDBERRow
            If i.Count = 0 Then
              result = FAKTORIDBER_Table.NewRow
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              FAKTORIDBER_Table.AddRow(result)
            Else
              result = i(0)
            End If
            Return result
          End Get
        End Property

#Region "Properties  XML  Faktor Anteilsfaktor bei Zahlungserleichterung"
        ''' <summary>
        ''' Anteilsfaktor bei Zahlungserleichterung
        ''' </summary>
        Public Property FAKTOR As String
          Get
            ' The factor is kept as a string; no numeric parsing or range check happens here.
            Return FAKTORIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With FAKTORIDBER_Row
              ' VALUEDB and VALUE are written only when the comparison reports a change.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property FAKTOR_DESC As String
          Get
            Return FAKTORIDBER_Row.VALUE
          End Get
        End Property
#End Region

        ''' <summary>
        ''' Same get-or-create pattern for the FREMDWBTRIDBER child table.
        ''' </summary>
        Public ReadOnly Property FREMDWBTRIDBER_Row As FREMDWBTRIDBERTable.FREMDWBTRIDBERRow
          Get
            Dim FREMDWBTRIDBER_Table As FREMDWBTRIDBERTable = GetSafeChildTableProperties("FREMDWBTRIDBER")
            Dim i As ObroFen.Data.Collections.ModelRowCollection = FREMDWBTRIDBER_Table.IndexContainer.GetIndex(FREMDWBTRIDBER_Table.REFPKEYColumn).Rows(PKEY)
            Dim result As FREMDWBTRIDBERTable.FREMDWBTRIDBERRow
            If i.Count = 0 Then
              result = FREMDWBTRIDBER_Table.NewRow
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              FREMDWBTRIDBER_Table.AddRow(result)
            Else
              result = i(0)
            End If
            Return result
          End Get
        End Property

#Region "Properties  XML  Fremdwaehrung BTR-Waehrung"
        ''' <summary>
        ''' FREMDWBTR-Waehrung
        ''' </summary>
        Public Property FREMDWBTR As String
          Get
            Return FREMDWBTRIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With FREMDWBTRIDBER_Row
              ' A changed value is written to both VALUEDB and VALUE; VALUE1 is not touched here.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property FREMDWBTR_DESC As String
          Get
            Return FREMDWBTRIDBER_Row.VALUE
          End Get
        End Property
#End Region

        ''' <summary>
        ''' Same get-or-create pattern for the FREMDWSLIDBER child table.
        ''' </summary>
        Public ReadOnly Property FREMDWSLIDBER_Row As FREMDWSLIDBERTable.FREMDWSLIDBERRow
          Get
            Dim FREMDWSLIDBER_Table As FREMDWSLIDBERTable = GetSafeChildTableProperties("FREMDWSLIDBER")
            Dim i As ObroFen.Data.Collections.ModelRowCollection = FREMDWSLIDBER_Table.IndexContainer.GetIndex(FREMDWSLIDBER_Table.REFPKEYColumn).Rows(PKEY)
            Dim result As FREMDWSLIDBERTable.FREMDWSLIDBERRow
            If i.Count = 0 Then
              result = FREMDWSLIDBER_Table.NewRow
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              FREMDWSLIDBER_Table.AddRow(result)
            Else
              result = i(0)
            End If
            Return result
          End Get
        End Property

#Region "Properties  XML  Fremdwaehrung Zahlungsort (Island)"
        ''' <summary>
        ''' Fremdwaehrung Zahlungsort (Island)
        ''' </summary>
        Public Property FREMDWSL As String
          Get
            Return FREMDWSLIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With FREMDWSLIDBER_Row
              ' VALUEDB and VALUE are written only when the comparison reports a change.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property FREMDWSL_DESC As String
          Get
            Return FREMDWSLIDBER_Row.VALUE
          End Get
        End Property
#End Region

        ''' <summary>
        ''' Same get-or-create pattern for the IDCODEIDBER child table.
        ''' </summary>
        Public ReadOnly Property IDCODEIDBER_Row As IDCODEIDBERTable.IDCODEIDBERRow
          Get
            Dim IDCODEIDBER_Table As IDCODEIDBERTable = GetSafeChildTableProperties("IDCODEIDBER")
            Dim i As ObroFen.Data.Collections.ModelRowCollection = IDCODEIDBER_Table.IndexContainer.GetIndex(IDCODEIDBER_Table.REFPKEYColumn).Rows(PKEY)
            Dim result As IDCODEIDBERTable.IDCODEIDBERRow
            If i.Count = 0 Then
              result = IDCODEIDBER_Table.NewRow
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              IDCODEIDBER_Table.AddRow(result)
            Else
              result = i(0)
            End If
            Return result
          End Get
        End Property

#Region "Properties  XML  Idberung Identifikationsmerkmal"
        ''' <summary>
        ''' Identifikationsmerkmal
        ''' </summary>
        Public Property IDCODE As String
          Get
            Return IDCODEIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With IDCODEIDBER_Row
              ' A changed value is copied into both VALUEDB and VALUE, keeping IDCODE_DESC in
              ' step.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property IDCODE_DESC As String
          Get
            Return IDCODEIDBER_Row.VALUE
          End Get
        End Property
#End Region

        ''' <summary>
        ''' Same get-or-create pattern for the RGWBTRIDBER child table.
        ''' </summary>
        Public ReadOnly Property RGWBTRIDBER_Row As RGWBTRIDBERTable.RGWBTRIDBERRow
          Get
            Dim RGWBTRIDBER_Table As RGWBTRIDBERTable = GetSafeChildTableProperties("RGWBTRIDBER")
            Dim i As ObroFen.Data.Collections.ModelRowCollection = RGWBTRIDBER_Table.IndexContainer.GetIndex(RGWBTRIDBER_Table.REFPKEYColumn).Rows(PKEY)
            Dim result As RGWBTRIDBERTable.RGWBTRIDBERRow
            If i.Count = 0 Then
              result = RGWBTRIDBER_Table.NewRow
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              RGWBTRIDBER_Table.AddRow(result)
            Else
              result = i(0)
            End If
            Return result
          End Get
        End Property

#Region "Properties  XML  Idberung Rechtsgrundlage BTR"
        ''' <summary>
        ''' Rechtsgrundlage für abweichenden BTR-Code 
        ''' </summary>
        Public Property RGWBTR As String
          Get
            Return RGWBTRIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With RGWBTRIDBER_Row
              ' VALUEDB and VALUE are written only when the comparison reports a change.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property RGWBTR_DESC As String
          Get
            Return RGWBTRIDBER_Row.VALUE
          End Get
        End Property
#End Region

        ''' <summary>
        ''' Same get-or-create pattern for the UIDBEAIDBER child table.
        ''' </summary>
        Public ReadOnly Property UIDBEAIDBER_Row As UIDBEAIDBERTable.UIDBEAIDBERRow
          Get
            Dim UIDBEAIDBER_Table As UIDBEAIDBERTable = GetSafeChildTableProperties("UIDBEAIDBER")
            Dim i As ObroFen.Data.Collections.ModelRowCollection = UIDBEAIDBER_Table.IndexContainer.GetIndex(UIDBEAIDBER_Table.REFPKEYColumn).Rows(PKEY)
            Dim result As UIDBEAIDBERTable.UIDBEAIDBERRow
            If i.Count = 0 Then
              result = UIDBEAIDBER_Table.NewRow
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              UIDBEAIDBER_Table.AddRow(result)
            Else
              result = i(0)
            End If
            Return result
          End Get
        End Property

#Region "Properties  XML  Ersatzangabe  Uebertragungseinrichtung wird nicht geführt"
        ''' <summary>
        ''' Ersatzangabe  Uebertragungseinrichtung wird nicht geführt
        ''' </summary>
        Public Property UIDBEA As String
          Get
            Return UIDBEAIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With UIDBEAIDBER_Row
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                ' Like ABRCODE, a changed UIDBEA also clears VALUE1, which the other setters leave
                ' alone.
                .VALUE1 = Nothing
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property UIDBEA_DESC As String
          Get
            Return UIDBEAIDBER_Row.VALUE
          End Get
        End Property
#End Region

        ''' <summary>
        ''' Same get-or-create pattern for the WFAKTORNACHEUROIDBER child table.
        ''' </summary>
        Public ReadOnly Property WFAKTORNACHEUROIDBER_Row As WFAKTORNACHEUROIDBERTable.WFAKTORNACHEUROIDBERRow
          Get
            Dim WFAKTORNACHEUROIDBER_Table As WFAKTORNACHEUROIDBERTable = GetSafeChildTableProperties("WFAKTORNACHEUROIDBER")
            Dim i As ObroFen.Data.Collections.ModelRowCollection = WFAKTORNACHEUROIDBER_Table.IndexContainer.GetIndex(WFAKTORNACHEUROIDBER_Table.REFPKEYColumn).Rows(PKEY)
            Dim result As WFAKTORNACHEUROIDBERTable.WFAKTORNACHEUROIDBERRow
            If i.Count = 0 Then
              result = WFAKTORNACHEUROIDBER_Table.NewRow
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              WFAKTORNACHEUROIDBER_Table.AddRow(result)
            Else
              result = i(0)
            End If
            Return result
          End Get
        End Property

#Region "Properties  XML  Waehrungsfaktor Euro  Waehrungsfaktor in Euro"
        ''' <summary>
        ''' Waehrungsfaktor Euro  Waehrungsfaktor in Euro
        ''' </summary>
        Public Property WFAKTORNACHEURO As String
          Get
            ' Stored and returned as a string with no conversion.
            Return WFAKTORNACHEUROIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With WFAKTORNACHEUROIDBER_Row
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property WFAKTORNACHEURO_DESC As String
          Get
            Return WFAKTORNACHEUROIDBER_Row.VALUE
          End Get
        End Property
#End Region

        ''' <summary>
        ''' Same get-or-create pattern for the WFAKTORVONEUROIDBER child table.
        ''' </summary>
        Public ReadOnly Property WFAKTORVONEUROIDBER_Row As WFAKTORVONEUROIDBERTable.WFAKTORVONEUROIDBERRow
          Get
            Dim WFAKTORVONEUROIDBER_Table As WFAKTORVONEUROIDBERTable = GetSafeChildTableProperties("WFAKTORVONEUROIDBER")
            Dim i As ObroFen.Data.Collections.ModelRowCollection = WFAKTORVONEUROIDBER_Table.IndexContainer.GetIndex(WFAKTORVONEUROIDBER_Table.REFPKEYColumn).Rows(PKEY)
            Dim result As WFAKTORVONEUROIDBERTable.WFAKTORVONEUROIDBERRow
            If i.Count = 0 Then
              result = WFAKTORVONEUROIDBER_Table.NewRow
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              WFAKTORVONEUROIDBER_Table.AddRow(result)
            Else
              result = i(0)
            End If
            Return result
          End Get
        End Property

#Region "Properties  XML  Waehrungsfaktor ausEuro  Waehrungsfaktor aus Euro"
        ''' <summary>
        ''' Waehrungsfaktor ausEuro  Waehrungsfaktor aus Euro
        ''' </summary>
        Public Property WFAKTORVONEURO As String
          Get
            Return WFAKTORVONEUROIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With WFAKTORVONEUROIDBER_Row
              ' VALUEDB and VALUE are written only when the comparison reports a change.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property WFAKTORVONEURO_DESC As String
          Get
            Return WFAKTORVONEUROIDBER_Row.VALUE
          End Get
        End Property
#End Region

        ''' <summary>
        ''' Same get-or-create pattern for the WKURSNACHEUROIDBER child table.
        ''' </summary>
        Public ReadOnly Property WKURSNACHEUROIDBER_Row As WKURSNACHEUROIDBERTable.WKURSNACHEUROIDBERRow
          Get
            Dim WKURSNACHEUROIDBER_Table As WKURSNACHEUROIDBERTable = GetSafeChildTableProperties("WKURSNACHEUROIDBER")
            Dim i As ObroFen.Data.Collections.ModelRowCollection = WKURSNACHEUROIDBER_Table.IndexContainer.GetIndex(WKURSNACHEUROIDBER_Table.REFPKEYColumn).Rows(PKEY)
            Dim result As WKURSNACHEUROIDBERTable.WKURSNACHEUROIDBERRow
            If i.Count = 0 Then
              result = WKURSNACHEUROIDBER_Table.NewRow
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              WKURSNACHEUROIDBER_Table.AddRow(result)
            Else
              result = i(0)
            End If
            Return result
          End Get
        End Property

#Region "Properties  XML  Waehrungskurs Euro  Waehrungskurs in Euro"
        ''' <summary>
        ''' Waehrungskurs Euro  Waehrungskurs in Euro
        ''' </summary>
        Public Property WKURSNACHEURO As String
          Get
            ' The rate is kept as a string; any numeric handling happens outside this property.
            Return WKURSNACHEUROIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With WKURSNACHEUROIDBER_Row
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property WKURSNACHEURO_DESC As String
          Get
            Return WKURSNACHEUROIDBER_Row.VALUE
          End Get
        End Property
#End Region

        ''' <summary>
        ''' Same get-or-create pattern for the WKURSVONEUROIDBER child table.
        ''' </summary>
        Public ReadOnly Property WKURSVONEUROIDBER_Row As WKURSVONEUROIDBERTable.WKURSVONEUROIDBERRow
          Get
            Dim WKURSVONEUROIDBER_Table As WKURSVONEUROIDBERTable = GetSafeChildTableProperties("WKURSVONEUROIDBER")
            Dim i As ObroFen.Data.Collections.ModelRowCollection = WKURSVONEUROIDBER_Table.IndexContainer.GetIndex(WKURSVONEUROIDBER_Table.REFPKEYColumn).Rows(PKEY)
            Dim result As WKURSVONEUROIDBERTable.WKURSVONEUROIDBERRow
            If i.Count = 0 Then
              result = WKURSVONEUROIDBER_Table.NewRow
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              WKURSVONEUROIDBER_Table.AddRow(result)
            Else
              result = i(0)
            End If
            Return result
          End Get
        End Property

#Region "Properties  XML  Waehrungskurs ausEuro  Waehrungskurs aus Euro"
        ''' <summary>
        ''' Waehrungskurs ausEuro
        ''' </summary>
        Public Property WKURSVONEURO As String
          Get
            Return WKURSVONEUROIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With WKURSVONEUROIDBER_Row
              ' A changed value is copied into both VALUEDB and VALUE; an equal value writes
              ' nothing.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Reading the description also goes through WKURSVONEUROIDBER_Row, so it too can create
        ''' the child row.
        ''' </summary>
        Public ReadOnly Property WKURSVONEURO_DESC As String
          Get
            Return WKURSVONEUROIDBER_Row.VALUE
          End Get
        End Property
#End Region

      End Class

    End Class

  End Class

End Namespace
