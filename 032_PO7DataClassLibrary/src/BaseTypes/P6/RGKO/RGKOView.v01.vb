' Gives each RGKORow string access to a set of coded fields that are stored in separate child
' tables rather than on the row itself, where each child row points back to this row by holding
' its PKEY in REFPKEY. Every field except UZ has three parts: an _Row property that finds the
' child row through the REFPKEY index and creates and adds one when none exists, a value property
' that reads and writes the child row's VALUEDB, and a _DESC property that reads its VALUE.
' Because the lookup creates rows, reading a value or a description can add a child row to its
' table. The two VARFLDEl overloads go through VARFLDIDBER_Row instead, keyed either by id with a
' skip count or by an Integer index. They pass True only when writing.
Namespace BaseTypes.P6.RGKO
    Partial Public Class RGKOView
        Inherits ObroFen.Data.Specialized.ModelView
        Partial Public Class RGKOTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Partial Public Class RGKORow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Setting passes the id, the True flag and skipRows
                ''' unchanged to VARFLDIDBER_Row. VALUEDB is then written without comparing it to
                ''' the old value, unlike the coded field setters below, and VALUE is left as it
                ''' was.
                ''' </summary>
                Public Property VARFLDEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        ' Reading never creates rows; Nothing when fewer than skipRows + 1 rows carry this id.
                        Dim row = Me.VARFLDIDBER_Row(id, False, skipRows)
                        ' VALUEDB is returned exactly as stored, so a result of Nothing can mean
                        ' either that no matching row exists or that the matching row's VALUEDB is
                        ' Nothing. A caller that needs to tell these apart has to call
                        ' VARFLDIDBER_Row itself and check the row.
                        If Not row Is Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' The value is stored as given, including Nothing or an empty string. A
                        ' caller that also relies on the VALUE column, as the _DESC properties
                        ' below do for their own fields, has to set that column separately.
                        Me.VARFLDIDBER_Row(id, True, skipRows).VALUEDB = value

                    End Set
                End Property

                ''' <summary>
                ''' Positional variant of VARFLDEl. It passes VARFLDIDBER_Row an Integer index and
                ''' no skip count: True when writing and False when reading. As with the id
                ''' overload, setting writes VALUEDB only, with no comparison against the old value
                ''' and no change to VALUE.
                ''' </summary>
                Public Property VARFLDEl(ByVal index As Integer) As String
                    Set(ByVal value As String)
                        ' Set is declared before Get here. Visual Basic accepts property accessors
                        ' in either order, so this order has no effect on behavior.
                        Me.VARFLDIDBER_Row(index, True).VALUEDB = value
                    End Set
                    Get
                        ' Asks for the row at this index with False, as the id overload does when
                        ' reading. The typed local expects the nested row type VARFLDIDBERRow of
                        ' VARFLDIDBERView.
                        Dim d As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow = Me.VARFLDIDBER_Row(index, False)
                        If d IsNot Nothing Then
                            Return d.VALUEDB
                        End If
                        ' Reached when VARFLDIDBER_Row returns Nothing for this index. The getter
                        ' then reports Nothing instead of touching a row.
                        Return Nothing
                    End Get
                End Property


                ''' <summary>
                ''' Finds the one child row that holds the ADRSAP value for this row and creates it
                ''' on first use. The same body is repeated for every _Row property below, with only
                ''' the child table name and row type changed. Any change to how rows are found or
                ''' created therefore has to be made in each copy.
                ''' </summary>
                Public ReadOnly Property ADRSAP_Row() As ADRSAPTable.ADRSAPRow
                    Get

                        ' The child table is found by the literal name "ADRSAP". If that table is
                        ' renamed, this string must change with it, or the lookup will target a
                        ' different table.
                        Dim ChildTable As ADRSAPTable = Me.GetSafeChildTableProperties("ADRSAP")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As ADRSAPTable.ADRSAPRow

                        ' Uses the child table's index on REFPKEY rather than scanning all rows.
                        ' Rows(Me.PKEY) gives the child rows whose REFPKEY equals this row's PKEY,
                        ' which can be zero, one or several rows.
                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        ' Count is an Integer used as a condition, so any nonzero count takes this
                        ' branch. When several child rows point at this PKEY, only result(0) is
                        ' used and the rest are neither read nor changed. For example, with two
                        ' rows whose VALUEDB values are "A" and "B", ADRSAP reports whichever one
                        ' the index lists first.
                        If result.Count Then
                            row = result(0)
                        Else
                            ' No child row exists yet, so a new one is built, linked to this row
                            ' and added. This gives the getter a side effect: reading ADRSAP or
                            ' ADRSAP_DESC on a row that has no ADRSAP child adds one to the child
                            ' table.
                            row = ChildTable.NewRow()
                            ' The new key is a fresh Guid in "N" format, which is 32 hexadecimal
                            ' digits with no hyphens, so it does not depend on any existing key
                            ' value.
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            ' REFPKEY is set before AddRow, so the row already points at its
                            ' parent when it enters the table and its index.
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Exposes the ADRSAP code as a plain string. The code is kept in the child row's
                ''' VALUEDB column and the text read by ADRSAP_DESC is kept in VALUE.
                ''' </summary>
                Public Property ADRSAP() As String
                    Get
                        ' Returns the stored code, not the description. Like every read here, it
                        ' goes through ADRSAP_Row and so may create the child row.
                        Return Me.ADRSAP_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The With block evaluates ADRSAP_Row once, so the comparison and both
                        ' assignments act on the same child row without repeating the index
                        ' lookup.
                        With Me.ADRSAP_Row
                            ' The columns are written only when Compare.String returns False for
                            ' the stored VALUEDB and the new value. For example, with VALUEDB "A",
                            ' setting "B" leaves both VALUEDB and VALUE as "B". Setting "B" again
                            ' skips the block, so a VALUE that was put there in the meantime is
                            ' kept.
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE is overwritten with the raw code. Right after a change,
                                ' ADRSAP_DESC therefore returns the code itself until something
                                ' else puts a description into VALUE.
                                .VALUE = value


                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE from the same child row that ADRSAP uses, which also creates that
                ''' row if it does not exist yet.
                ''' </summary>
                Public ReadOnly Property ADRSAP_DESC() As String
                    Get
                        Return Me.ADRSAP_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create pattern as ADRSAP_Row, here against the child table named
                ''' "ADRSNR".
                ''' </summary>
                Public ReadOnly Property ADRSNR_Row() As ADRSNRTable.ADRSNRRow
                    Get

                        Dim ChildTable As ADRSNRTable = Me.GetSafeChildTableProperties("ADRSNR")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As ADRSNRTable.ADRSNRRow

                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        If result.Count Then
                            row = result(0)
                        Else
                            row = ChildTable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                Public Property ADRSNR() As String
                    Get
                        Return Me.ADRSNR_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.ADRSNR_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                                ' Unlike ADRSAP, a changed ADRSNR also clears VALUE1 and VALUE2 on
                                ' the child row. For example, with VALUEDB "10" and VALUE1 "x",
                                ' setting "11" leaves VALUEDB and VALUE as "11" and VALUE1 as
                                ' Nothing. Setting "10" again leaves all columns as they were.
                                .VALUE1 = Nothing

                                .VALUE2 = Nothing


                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property ADRSNR_DESC() As String
                    Get
                        ' Returns the child row's VALUE, which the ADRSNR setter overwrites with
                        ' the raw code whenever the code changes.
                        Return Me.ADRSNR_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Child row for AUFBREGSL, found by REFPKEY = PKEY or created with a new Guid key
                ''' and added to the "AUFBREGSL" table.
                ''' </summary>
                Public ReadOnly Property AUFBREGSL_Row() As AUFBREGSLTable.AUFBREGSLRow
                    Get

                        Dim ChildTable As AUFBREGSLTable = Me.GetSafeChildTableProperties("AUFBREGSL")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As AUFBREGSLTable.AUFBREGSLRow

                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        If result.Count Then
                            row = result(0)
                        Else
                            row = ChildTable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' AUFBREGSL uses the plain setter: a change writes only VALUEDB and VALUE, and no
                ''' extra columns are cleared.
                ''' </summary>
                Public Property AUFBREGSL() As String
                    Get
                        Return Me.AUFBREGSL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.AUFBREGSL_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value


                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property AUFBREGSL_DESC() As String
                    Get
                        Return Me.AUFBREGSL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Child row for BERSL, using the same index lookup and the same creation on a miss
                ''' as the properties above.
                ''' </summary>
                Public ReadOnly Property BERSL_Row() As BERSLTable.BERSLRow
                    Get

                        Dim ChildTable As BERSLTable = Me.GetSafeChildTableProperties("BERSL")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As BERSLTable.BERSLRow

                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        If result.Count Then
                            row = result(0)
                        Else
                            row = ChildTable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Plain setter like ADRSAP. An equal value writes nothing, and a different value
                ''' goes into both VALUEDB and VALUE.
                ''' </summary>
                Public Property BERSL() As String
                    Get
                        Return Me.BERSL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.BERSL_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value


                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property BERSL_DESC() As String
                    Get
                        Return Me.BERSL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Child row for BEZFAKTNR, found or created in the "BEZFAKTNR" table with the same
                ''' rules as ADRSAP_Row.
                ''' </summary>
                Public ReadOnly Property BEZFAKTNR_Row() As BEZFAKTNRTable.BEZFAKTNRRow
                    Get

                        Dim ChildTable As BEZFAKTNRTable = Me.GetSafeChildTableProperties("BEZFAKTNR")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As BEZFAKTNRTable.BEZFAKTNRRow

                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        If result.Count Then
                            row = result(0)
                        Else
                            row = ChildTable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                Public Property BEZFAKTNR() As String
                    Get
                        Return Me.BEZFAKTNR_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.BEZFAKTNR_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                                ' A changed BEZFAKTNR clears thirteen extra columns, VALUE1
                                ' through VALUE13, which is the widest reset in this class. All of
                                ' them stay untouched when Compare.String reports the new value
                                ' equal to the stored one.
                                .VALUE1 = Nothing

                                .VALUE2 = Nothing

                                .VALUE3 = Nothing

                                .VALUE4 = Nothing

                                .VALUE5 = Nothing

                                .VALUE6 = Nothing

                                .VALUE7 = Nothing

                                .VALUE8 = Nothing

                                .VALUE9 = Nothing

                                .VALUE10 = Nothing

                                .VALUE11 = Nothing

                                .VALUE12 = Nothing

                                .VALUE13 = Nothing

                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reflects VALUE, so after a code change it shows the code until something writes
                ''' a description.
                ''' </summary>
                Public ReadOnly Property BEZFAKTNR_DESC() As String
                    Get
                        Return Me.BEZFAKTNR_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Child row for BUTYP, looked up through the REFPKEY index and created with a new
                ''' Guid key when missing.
                ''' </summary>
                Public ReadOnly Property BUTYP_Row() As BUTYPTable.BUTYPRow
                    Get

                        Dim ChildTable As BUTYPTable = Me.GetSafeChildTableProperties("BUTYP")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As BUTYPTable.BUTYPRow

                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        If result.Count Then
                            row = result(0)
                        Else
                            row = ChildTable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                Public Property BUTYP() As String
                    Get
                        Return Me.BUTYP_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.BUTYP_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                                ' A changed BUTYP clears VALUE1 through VALUE4 after writing
                                ' VALUEDB and VALUE. An unchanged value leaves these four columns
                                ' as they are.
                                .VALUE1 = Nothing

                                .VALUE2 = Nothing

                                .VALUE3 = Nothing

                                .VALUE4 = Nothing

                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property BUTYP_DESC() As String
                    Get
                        Return Me.BUTYP_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Child row for CONTEXT, found or created in the table named "CONTEXT".
                ''' </summary>
                Public ReadOnly Property CONTEXT_Row() As CONTEXTTable.CONTEXTRow
                    Get

                        Dim ChildTable As CONTEXTTable = Me.GetSafeChildTableProperties("CONTEXT")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As CONTEXTTable.CONTEXTRow

                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        If result.Count Then
                            row = result(0)
                        Else
                            row = ChildTable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                Public Property CONTEXT() As String
                    Get
                        Return Me.CONTEXT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.CONTEXT_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                                ' A changed CONTEXT clears VALUE1 and VALUE2, the same reset that
                                ' ADRSNR and EMPFLANDSL apply.
                                .VALUE1 = Nothing

                                .VALUE2 = Nothing


                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property CONTEXT_DESC() As String
                    Get
                        Return Me.CONTEXT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Child row for EMPFLANDSL, following the same find-or-create rule, so reading
                ''' EMPFLANDSL can add a row.
                ''' </summary>
                Public ReadOnly Property EMPFLANDSL_Row() As EMPFLANDSLTable.EMPFLANDSLRow
                    Get

                        Dim ChildTable As EMPFLANDSLTable = Me.GetSafeChildTableProperties("EMPFLANDSL")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As EMPFLANDSLTable.EMPFLANDSLRow

                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        If result.Count Then
                            row = result(0)
                        Else
                            row = ChildTable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                Public Property EMPFLANDSL() As String
                    Get
                        Return Me.EMPFLANDSL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.EMPFLANDSL_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                                ' A change clears VALUE1 and VALUE2. Setting the same value again
                                ' writes nothing at all.
                                .VALUE1 = Nothing

                                .VALUE2 = Nothing


                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property EMPFLANDSL_DESC() As String
                    Get
                        Return Me.EMPFLANDSL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Child row for MWSTSL in the "MWSTSL" table, with the first matching row used
                ''' when several exist.
                ''' </summary>
                Public ReadOnly Property MWSTSL_Row() As MWSTSLTable.MWSTSLRow
                    Get

                        Dim ChildTable As MWSTSLTable = Me.GetSafeChildTableProperties("MWSTSL")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As MWSTSLTable.MWSTSLRow

                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        If result.Count Then
                            row = result(0)
                        Else
                            row = ChildTable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                Public Property MWSTSL() As String
                    Get
                        Return Me.MWSTSL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.MWSTSL_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                                ' Only VALUE1 is cleared when MWSTSL changes, after VALUEDB and
                                ' VALUE receive the new code.
                                .VALUE1 = Nothing

                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property MWSTSL_DESC() As String
                    Get
                        Return Me.MWSTSL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Child row for RGTYP, created and linked through REFPKEY on first access.
                ''' </summary>
                Public ReadOnly Property RGTYP_Row() As RGTYPTable.RGTYPRow
                    Get

                        Dim ChildTable As RGTYPTable = Me.GetSafeChildTableProperties("RGTYP")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As RGTYPTable.RGTYPRow

                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        If result.Count Then
                            row = result(0)
                        Else
                            row = ChildTable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Plain setter: only VALUEDB and VALUE are written, and only when the value
                ''' differs.
                ''' </summary>
                Public Property RGTYP() As String
                    Get
                        Return Me.RGTYP_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.RGTYP_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value


                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property RGTYP_DESC() As String
                    Get
                        Return Me.RGTYP_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Child row for SPRSL, found through the REFPKEY index or added with a fresh Guid
                ''' PKEY.
                ''' </summary>
                Public ReadOnly Property SPRSL_Row() As SPRSLTable.SPRSLRow
                    Get

                        Dim ChildTable As SPRSLTable = Me.GetSafeChildTableProperties("SPRSL")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As SPRSLTable.SPRSLRow

                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        If result.Count Then
                            row = result(0)
                        Else
                            row = ChildTable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                Public Property SPRSL() As String
                    Get
                        Return Me.SPRSL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.SPRSL_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value


                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property SPRSL_DESC() As String
                    Get
                        Return Me.SPRSL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Child row for SRECNR, following the same lookup; a read of SRECNR or SRECNR_DESC
                ''' creates it if missing.
                ''' </summary>
                Public ReadOnly Property SRECNR_Row() As SRECNRTable.SRECNRRow
                    Get

                        Dim ChildTable As SRECNRTable = Me.GetSafeChildTableProperties("SRECNR")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As SRECNRTable.SRECNRRow

                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        If result.Count Then
                            row = result(0)
                        Else
                            row = ChildTable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                Public Property SRECNR() As String
                    Get
                        Return Me.SRECNR_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.SRECNR_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value


                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property SRECNR_DESC() As String
                    Get
                        Return Me.SRECNR_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Child row for STANDORT in the "STANDORT" table, with the same find-or-create
                ''' behavior.
                ''' </summary>
                Public ReadOnly Property STANDORT_Row() As STANDORTTable.STANDORTRow
                    Get

                        Dim ChildTable As STANDORTTable = Me.GetSafeChildTableProperties("STANDORT")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As STANDORTTable.STANDORTRow

                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        If result.Count Then
                            row = result(0)
                        Else
                            row = ChildTable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                Public Property STANDORT() As String
                    Get
                        Return Me.STANDORT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.STANDORT_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value


                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property STANDORT_DESC() As String
                    Get
                        Return Me.STANDORT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Child row for STATUS, looked up by this row's PKEY in the REFPKEY index.
                ''' </summary>
                Public ReadOnly Property STATUS_Row() As STATUSTable.STATUSRow
                    Get

                        Dim ChildTable As STATUSTable = Me.GetSafeChildTableProperties("STATUS")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As STATUSTable.STATUSRow

                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        If result.Count Then
                            row = result(0)
                        Else
                            row = ChildTable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Plain setter. An unchanged STATUS writes nothing, and a changed one sets VALUEDB
                ''' and VALUE to the new string.
                ''' </summary>
                Public Property STATUS() As String
                    Get
                        Return Me.STATUS_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.STATUS_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value


                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property STATUS_DESC() As String
                    Get
                        Return Me.STATUS_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Child row for TAXKY, created and added on first access when the index has no
                ''' match.
                ''' </summary>
                Public ReadOnly Property TAXKY_Row() As TAXKYTable.TAXKYRow
                    Get

                        Dim ChildTable As TAXKYTable = Me.GetSafeChildTableProperties("TAXKY")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As TAXKYTable.TAXKYRow

                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        If result.Count Then
                            row = result(0)
                        Else
                            row = ChildTable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                Public Property TAXKY() As String
                    Get
                        Return Me.TAXKY_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.TAXKY_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value


                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property TAXKY_DESC() As String
                    Get
                        Return Me.TAXKY_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Child row in the "USERDATAENIDBER" table. Its value is exposed below as
                ''' LastModifiedBy rather than under the table's name.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get

                        Dim ChildTable As USERDATAENIDBERTable = Me.GetSafeChildTableProperties("USERDATAENIDBER")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow

                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        If result.Count Then
                            row = result(0)
                        Else
                            row = ChildTable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' LastModifiedBy reads and writes the USERDATAENIDBER child row. No property here
                ''' carries the table name, so code looking for this field by table name has to use
                ''' LastModifiedBy.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.USERDATAENIDBER_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value


                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE from the USERDATAENIDBER child row, which the setter fills with
                ''' the raw value on each change.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Child row in the "USERDATZUIDBER" table. Its value is exposed below as Author.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get

                        Dim ChildTable As USERDATZUIDBERTable = Me.GetSafeChildTableProperties("USERDATZUIDBER")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow

                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        If result.Count Then
                            row = result(0)
                        Else
                            row = ChildTable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Author reads and writes the USERDATZUIDBER child row with the plain setter, so
                ''' only VALUEDB and VALUE change.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.USERDATZUIDBER_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value


                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE from the USERDATZUIDBER child row and creates that row if it is
                ''' missing.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' UZ_Row has the same find-or-create body, but no UZ value or UZ_DESC property is
                ''' defined here. Callers therefore work with the returned child row and its columns
                ''' directly.
                ''' </summary>
                Public ReadOnly Property UZ_Row() As UZTable.UZRow
                    Get

                        Dim ChildTable As UZTable = Me.GetSafeChildTableProperties("UZ")
                        Dim result As ObroFen.Data.Collections.ModelRowCollection
                        Dim row As UZTable.UZRow

                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                            result = .Rows(Me.PKEY)
                        End With

                        If result.Count Then
                            row = result(0)
                        Else
                            row = ChildTable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ChildTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property


            End Class

        End Class

    End Class

End Namespace
