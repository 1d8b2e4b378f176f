' Adds four attribute pairs to the row type nested in BV_KLASSMRBERView. Each attribute lives in
' its own child table as one row whose REFPKEY equals this row's PKEY. Each _Row accessor finds
' that child row through the table's REFPKEY index and creates and adds one when none exists, so
' even reading a value can add a row. The plain properties read and write the child's VALUEDB, the
' _DESC properties return its VALUE, and a set stores the new string in both.
Imports PatConstants
Imports ObroFen

Namespace BaseTypes.PW.AKTEFHG

  Partial Public Class BV_KLASSMRBERView

    Partial Public Class BV_KLASSMRBERTable

      Partial Public Class BV_KLASSMRBERRow

        ''' <summary>
        ''' Get-or-create accessor: returns the child row in the KLASSMRANZBER table linked to this
        ''' row, adding a new linked row when the lookup finds none.
        ''' </summary>
        Public ReadOnly Property KLASSMRANZBER_Row() As BV_KLASSMRBERView.KLASSMRANZBERTable.KLASSMRANZBERRow
          Get
            Dim tmpTable As BV_KLASSMRBERView.KLASSMRANZBERTable = CType(GetSafeChildTableProperties("KLASSMRANZBER"), BV_KLASSMRBERView.KLASSMRANZBERTable)
            ' Looks up child rows by their REFPKEY through the table's index, using this row's
            ' PKEY as the key.
            Dim tmpResult As Data.Collections.ModelRowCollection = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(Me.PKEY)

            ' A nonzero Count converts to True; if several rows share the REFPKEY, the first one
            ' in the collection is returned.
            If tmpResult.Count Then
              Return CType(tmpResult(0), KLASSMRANZBERTable.KLASSMRANZBERRow)
            End If

            Dim tmpRow As KLASSMRANZBERTable.KLASSMRANZBERRow = CType(tmpTable.NewRow, KLASSMRANZBERTable.KLASSMRANZBERRow)
            ' The "N" format gives 32 hex digits without hyphens, so each created child row gets a
            ' fresh key.
            tmpRow.PKEY = Guid.NewGuid.ToString("N")
            tmpRow.REFPKEY = Me.PKEY

            ' The row is added before it is returned, so the next lookup by PKEY finds it and
            ' repeated calls return the same row.
            tmpTable.AddRow(tmpRow)
            Return tmpRow
          End Get
        End Property

        ''' <summary>
        ''' Each get goes through KLASSMRANZBER_Row, so reading this on a row without a child row
        ''' adds one whose VALUEDB is whatever NewRow left there.
        ''' </summary>
        Public Property KLASSMRANZ() As String
          Get
            Return KLASSMRANZBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' With evaluates the accessor once, so the comparison and both writes target the same
            ' child row.
            With KLASSMRANZBER_Row
              ' Writes happen only when Compare.String reports a difference, so setting an equal
              ' value leaves the child row untouched.
              If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE is overwritten along with VALUEDB, so KLASSMRANZ_DESC returns the string
                ' just set until something else changes VALUE.
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property KLASSMRANZ_DESC() As String
          Get
            Return KLASSMRANZBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create lookup as KLASSMRANZBER_Row, against the KLASSMRBER child table.
        ''' </summary>
        Public ReadOnly Property KLASSMRBER_Row() As BV_KLASSMRBERView.KLASSMRBERTable.KLASSMRBERRow
          Get
            Dim tmpTable As BV_KLASSMRBERView.KLASSMRBERTable = CType(GetSafeChildTableProperties("KLASSMRBER"), BV_KLASSMRBERView.KLASSMRBERTable)
            Dim tmpResult As Data.Collections.ModelRowCollection = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(Me.PKEY)

            If tmpResult.Count Then
              Return CType(tmpResult(0), KLASSMRBERTable.KLASSMRBERRow)
            End If

            Dim tmpRow As KLASSMRBERTable.KLASSMRBERRow = CType(tmpTable.NewRow, KLASSMRBERTable.KLASSMRBERRow)
            tmpRow.PKEY = Guid.NewGuid.ToString("N")
            tmpRow.REFPKEY = Me.PKEY

            tmpTable.AddRow(tmpRow)
            Return tmpRow
          End Get
        End Property

        Public Property KLASSMR() As String
          Get
            Return KLASSMRBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' Same single-evaluation and compare-before-write rules as the KLASSMRANZ setter.
            With KLASSMRBER_Row
              If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property KLASSMR_DESC() As String
          Get
            Return KLASSMRBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create lookup, against the KLASSMRANZMANBER child table.
        ''' </summary>
        Public ReadOnly Property KLASSMRANZMANBER_Row() As BV_KLASSMRBERView.KLASSMRANZMANBERTable.KLASSMRANZMANBERRow
          Get
            Dim tmpTable As BV_KLASSMRBERView.KLASSMRANZMANBERTable = CType(GetSafeChildTableProperties("KLASSMRANZMANBER"), BV_KLASSMRBERView.KLASSMRANZMANBERTable)
            Dim tmpResult As Data.Collections.ModelRowCollection = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(Me.PKEY)

            If tmpResult.Count Then
              Return CType(tmpResult(0), KLASSMRANZMANBERTable.KLASSMRANZMANBERRow)
            End If

            Dim tmpRow As KLASSMRANZMANBERTable.KLASSMRANZMANBERRow = CType(tmpTable.NewRow, KLASSMRANZMANBERTable.KLASSMRANZMANBERRow)
            tmpRow.PKEY = Guid.NewGuid.ToString("N")
            tmpRow.REFPKEY = Me.PKEY

            tmpTable.AddRow(tmpRow)
            Return tmpRow
          End Get
        End Property

        Public Property KLASSMRANZMAN() As String
          Get
            Return KLASSMRANZMANBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With KLASSMRANZMANBER_Row
              If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property KLASSMRANZMAN_DESC() As String
          Get
            Return KLASSMRANZMANBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create lookup, against the KLASSMRNATBER child table.
        ''' </summary>
        Public ReadOnly Property KLASSMRNATBER_Row() As BV_KLASSMRBERView.KLASSMRNATBERTable.KLASSMRNATBERRow
          Get
            Dim tmpTable As BV_KLASSMRBERView.KLASSMRNATBERTable = CType(GetSafeChildTableProperties("KLASSMRNATBER"), BV_KLASSMRBERView.KLASSMRNATBERTable)
            Dim tmpResult As Data.Collections.ModelRowCollection = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(Me.PKEY)

            If tmpResult.Count Then
              Return CType(tmpResult(0), KLASSMRNATBERTable.KLASSMRNATBERRow)
            End If

            Dim tmpRow As KLASSMRNATBERTable.KLASSMRNATBERRow = CType(tmpTable.NewRow, KLASSMRNATBERTable.KLASSMRNATBERRow)
            tmpRow.PKEY = Guid.NewGuid.ToString("N")
            tmpRow.REFPKEY = Me.PKEY

            tmpTable.AddRow(tmpRow)
            Return tmpRow
          End Get
        End Property

        Public Property KLASSMRNAT() As String
          Get
            Return KLASSMRNATBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With KLASSMRNATBER_Row
              If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reading this can also create the KLASSMRNATBER child row, as with the other _DESC
        ''' properties.
        ''' </summary>
        Public ReadOnly Property KLASSMRNAT_DESC() As String
          Get
            Return KLASSMRNATBER_Row.VALUE
          End Get
        End Property

      End Class

    End Class

  End Class

End Namespace
