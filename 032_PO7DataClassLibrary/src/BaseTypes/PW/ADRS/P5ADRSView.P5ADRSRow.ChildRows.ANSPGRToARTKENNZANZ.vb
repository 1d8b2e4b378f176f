' Gives each address row typed access to its child rows in several related tables, each found
' through an index on the child's REFPKEY column keyed by this row's PKEY. For each child table, a
' _Row accessor returns one child by position and, when asked, appends blank children until that
' position exists; a _Rows accessor lists all of them without creating any. Per-column properties
' ending in El read a child's column by position and return Nothing when the child is missing, and
' they write it by forcing the child into existence first. Two tables also offer lookup by an IDDB
' id through a composite REFPKEY plus IDDB index, where skipRows picks among children that share
' the same id.
Imports ObroFen.Data
Imports ObroFen.Data.Collections

Namespace BaseTypes.PW.ADRS

Partial Public Class P5ADRSView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class P5ADRSTable
        Inherits ObroFen.Data.Specialized.ModelTable

      Partial Public Class P5ADRSRow
          Inherits ObroFen.Data.ModelRow


#Region " Children "

        ''' <summary>
        ''' Returns the child at zero-based position rowIndex among this row's BV_ANSPGRLFDNRBER
        ''' children, or Nothing when there are too few and ensureRow is False. With ensureRow True
        ''' the gap is filled: with 2 existing children and rowIndex 4, the loop appends children
        ''' with IDX 2, 3 and 4 and returns the last, so every position up to rowIndex is then
        ''' occupied.
        ''' </summary>
        Public ReadOnly Property BV_ANSPGRLFDNRBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow
            Get
                ' The child table is looked up by name on every call and cast to its typed class;
                ' CType throws if the returned object is not a BV_ANSPGRLFDNRBERTable.
                Dim childTbl = CType(Me.GetSafeChildTableProperties("BV_ANSPGRLFDNRBER"), BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable)
                ' The REFPKEY index groups child rows by their parent key, so Rows(Me.PKEY) holds
                ' only this row's children; the loop below reads this same collection object again
                ' after each addition.
                Dim rows As ModelRowCollection = childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(Me.PKEY)

                ' This also covers the empty case: with no children Count is 0, so any rowIndex of
                ' 0 or more goes to the Else branch.
                If rows.Count > rowIndex Then
                    Return CType(rows(rowIndex), BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow)
                Else
                    If ensureRow Then
                        Dim row As BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow = Nothing
                        ' Do...Loop While runs at least once, which fits here because reaching
                        ' this branch means position rowIndex is missing. The exit test reads
                        ' rows.Count again after each AddRow, so the loop only ends once the added
                        ' child counts in this collection, and a new child matches the
                        ' collection's key only through REFPKEY.
                        Do
                            row = CType(childTbl.NewRow, BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow)
                            ' Each new child gets a fresh GUID as its primary key, formatted with
                            ' "N" as 32 hex digits without hyphens.
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ' IDX is taken from the count before the child is added: 0 for the
                            ' first child, then 1, 2 and so on.
                            row.IDX = rows.Count
                            childTbl.AddRow(row)
                        Loop While rows.Count <= rowIndex
                        ' Only the last appended child, the one at rowIndex, is returned; the
                        ' filler children before it carry just their keys and IDX.
                        Return row
                    Else
                        ' A plain read creates nothing, so getters can probe positions without
                        ' side effects.
                        Return Nothing
                    End If
                End If

            End Get
        End Property

        ''' <summary>
        ''' Lists this row's BV_ANSPGRLFDNRBER children from the same REFPKEY index and never
        ''' creates rows; the result is empty when there are none.
        ''' </summary>
        Public ReadOnly Property BV_ANSPGRLFDNRBER_Rows() As IEnumerable(Of BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow)
            Get
                Dim childTbl = CType(Me.GetSafeChildTableProperties("BV_ANSPGRLFDNRBER"), BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable)
                Return childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reads or writes ANSPGRLFDNR on the child at position index. Reading a missing position
        ''' gives Nothing. Writing calls the row accessor with ensureRow True, so setting index 3 on
        ''' a row with one child first creates children at positions 1, 2 and 3.
        ''' </summary>
        Public Property [ANSPGRLFDNREl](index As Integer) As String
            Get
                ' ensureRow keeps its default of False, so this getter never adds children.
                Dim [bV_ANSPGRLFDNRBERRow] As BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow = Me.BV_ANSPGRLFDNRBER_Row(index)
                If Not [bV_ANSPGRLFDNRBERRow] Is Nothing Then
                    Return [bV_ANSPGRLFDNRBERRow].[ANSPGRLFDNR]
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                ' The forced lookup returns either an existing child or a newly appended one, so
                ' the assignment always has a row to write to.
                Me.BV_ANSPGRLFDNRBER_Row(index, True).[ANSPGRLFDNR] = value
            End Set
        End Property

        ''' <summary>
        ''' Uses the same position-based pattern for the ANSPGRMITGL column. Every column property
        ''' of this group goes through BV_ANSPGRLFDNRBER_Row, so values written with the same index
        ''' land on the same child.
        ''' </summary>
        Public Property [ANSPGRMITGLEl](index As Integer) As String
            Get
                Dim [bV_ANSPGRLFDNRBERRow] As BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow = Me.BV_ANSPGRLFDNRBER_Row(index)
                If Not [bV_ANSPGRLFDNRBERRow] Is Nothing Then
                    Return [bV_ANSPGRLFDNRBERRow].[ANSPGRMITGL]
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                Me.BV_ANSPGRLFDNRBER_Row(index, True).[ANSPGRMITGL] = value
            End Set
        End Property

        ''' <summary>
        ''' Gives position-based access to ANSPGRKRZNAME; a read at an index past the last child
        ''' returns Nothing rather than an empty string.
        ''' </summary>
        Public Property [ANSPGRKRZNAMEEl](index As Integer) As String
            Get
                Dim [bV_ANSPGRLFDNRBERRow] As BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow = Me.BV_ANSPGRLFDNRBER_Row(index)
                If Not [bV_ANSPGRLFDNRBERRow] Is Nothing Then
                    Return [bV_ANSPGRLFDNRBERRow].[ANSPGRKRZNAME]
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                Me.BV_ANSPGRLFDNRBER_Row(index, True).[ANSPGRKRZNAME] = value
            End Set
        End Property

        ''' <summary>
        ''' Accesses ANSPGRP02SRC through the shared positional lookup. Writing this column alone
        ''' still creates the whole child, and that child's other columns stay as NewRow produced
        ''' them.
        ''' </summary>
        Public Property [ANSPGRP02SRCEl](index As Integer) As String
            Get
                Dim [bV_ANSPGRLFDNRBERRow] As BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow = Me.BV_ANSPGRLFDNRBER_Row(index)
                If Not [bV_ANSPGRLFDNRBERRow] Is Nothing Then
                    Return [bV_ANSPGRLFDNRBERRow].[ANSPGRP02SRC]
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                Me.BV_ANSPGRLFDNRBER_Row(index, True).[ANSPGRP02SRC] = value
            End Set
        End Property

        ''' <summary>
        ''' Accesses ANSPGRANSAUFB; as with the other columns, the setter may grow the child list
        ''' and the getter never does.
        ''' </summary>
        Public Property [ANSPGRANSAUFBEl](index As Integer) As String
            Get
                Dim [bV_ANSPGRLFDNRBERRow] As BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow = Me.BV_ANSPGRLFDNRBER_Row(index)
                If Not [bV_ANSPGRLFDNRBERRow] Is Nothing Then
                    Return [bV_ANSPGRLFDNRBERRow].[ANSPGRANSAUFB]
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                Me.BV_ANSPGRLFDNRBER_Row(index, True).[ANSPGRANSAUFB] = value
            End Set
        End Property

#End Region

#Region " Children "

        ''' <summary>
        ''' Looks up the BV_POSTARTIDBER children by position in the same way as the
        ''' BV_ANSPGRLFDNRBER lookup. Existing rows are returned as they are. With ensureRow True,
        ''' missing positions up to rowIndex are appended with new GUID keys, REFPKEY set to this
        ''' row's PKEY and consecutive IDX values.
        ''' </summary>
        Public ReadOnly Property BV_POSTARTIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow
            Get
                Dim childTbl = CType(Me.GetSafeChildTableProperties("BV_POSTARTIDBER"), BV_POSTARTIDBERView.BV_POSTARTIDBERTable)
                Dim rows As ModelRowCollection = childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(Me.PKEY)

                If rows.Count > rowIndex Then
                    Return CType(rows(rowIndex), BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow)
                Else
                    If ensureRow Then
                        Dim row As BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow = Nothing
                        Do
                            row = CType(childTbl.NewRow, BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ' IDX numbers only the children of this parent, because rows holds
                            ' just the children whose REFPKEY equals Me.PKEY.
                            row.IDX = rows.Count
                            childTbl.AddRow(row)
                        Loop While rows.Count <= rowIndex
                        Return row
                    Else
                        Return Nothing
                    End If
                End If

            End Get
        End Property

        ''' <summary>
        ''' Returns all BV_POSTARTIDBER children of this row, read from the REFPKEY index without
        ''' side effects.
        ''' </summary>
        Public ReadOnly Property BV_POSTARTIDBER_Rows() As IEnumerable(Of BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow)
            Get
                Dim childTbl = CType(Me.GetSafeChildTableProperties("BV_POSTARTIDBER"), BV_POSTARTIDBERView.BV_POSTARTIDBERTable)
                Return childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reads or writes POSTART of the child at position index. ANSVOREl addresses the same
        ''' child for the same index, so the two columns of one position stay together.
        ''' </summary>
        Public Property [POSTARTEl](index As Integer) As String
            Get
                Dim [bV_POSTARTIDBERRow] As BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow = Me.BV_POSTARTIDBER_Row(index)
                If Not [bV_POSTARTIDBERRow] Is Nothing Then
                    Return [bV_POSTARTIDBERRow].[POSTART]
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                Me.BV_POSTARTIDBER_Row(index, True).[POSTART] = value
            End Set
        End Property

        ''' <summary>
        ''' Reading ANSVOR returns Nothing when the child does not exist; writing appends children
        ''' as needed.
        ''' </summary>
        Public Property [ANSVOREl](index As Integer) As String
            Get
                Dim [bV_POSTARTIDBERRow] As BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow = Me.BV_POSTARTIDBER_Row(index)
                If Not [bV_POSTARTIDBERRow] Is Nothing Then
                    Return [bV_POSTARTIDBERRow].[ANSVOR]
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                Me.BV_POSTARTIDBER_Row(index, True).[ANSVOR] = value
            End Set
        End Property


#End Region

#Region " Children "

        ''' <summary>
        ''' BV_VARFLDIDBER children are found by position under this row's PKEY, and missing
        ''' positions can be created as in the other groups.
        ''' </summary>
        Public ReadOnly Property BV_VARFLDIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow
            Get
                Dim childTbl = CType(Me.GetSafeChildTableProperties("BV_VARFLDIDBER"), BV_VARFLDIDBERView.BV_VARFLDIDBERTable)
                Dim rows As ModelRowCollection = childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(Me.PKEY)

                If rows.Count > rowIndex Then
                    Return CType(rows(rowIndex), BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)
                Else
                    If ensureRow Then
                        Dim row As BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow = Nothing
                        Do
                            row = CType(childTbl.NewRow, BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = rows.Count
                            childTbl.AddRow(row)
                        Loop While rows.Count <= rowIndex
                        Return row
                    Else
                        Return Nothing
                    End If
                End If

            End Get
        End Property

        ''' <summary>
        ''' Returns every BV_VARFLDIDBER child of this row, or an empty sequence.
        ''' </summary>
        Public ReadOnly Property BV_VARFLDIDBER_Rows() As IEnumerable(Of BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)
            Get
                Dim childTbl = CType(Me.GetSafeChildTableProperties("BV_VARFLDIDBER"), BV_VARFLDIDBERView.BV_VARFLDIDBERTable)
                Return childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reads or writes VARFLD at position index, the only column this group exposes through an
        ''' El property.
        ''' </summary>
        Public Property [VARFLDEl](index As Integer) As String
            Get
                Dim [bV_VARFLDIDBERRow] As BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow = Me.BV_VARFLDIDBER_Row(index)
                If Not [bV_VARFLDIDBERRow] Is Nothing Then
                    Return [bV_VARFLDIDBERRow].[VARFLD]
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                Me.BV_VARFLDIDBER_Row(index, True).[VARFLD] = value
            End Set
        End Property

#End Region

#Region " Children "

        ''' <summary>
        ''' Addresses the BV_DTABANKBER children by position. The six column properties below all
        ''' share this lookup, so while the child list is unchanged a given index refers to the same
        ''' child across them.
        ''' </summary>
        Public ReadOnly Property BV_DTABANKBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow
            Get
                Dim childTbl = CType(Me.GetSafeChildTableProperties("BV_DTABANKBER"), BV_DTABANKBERView.BV_DTABANKBERTable)
                Dim rows As ModelRowCollection = childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(Me.PKEY)

                If rows.Count > rowIndex Then
                    Return CType(rows(rowIndex), BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow)
                Else
                    If ensureRow Then
                        Dim row As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = Nothing
                        Do
                            row = CType(childTbl.NewRow, BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ' A child created here takes an IDX equal to the number of siblings
                            ' already present under this parent.
                            row.IDX = rows.Count
                            childTbl.AddRow(row)
                        Loop While rows.Count <= rowIndex
                        Return row
                    Else
                        Return Nothing
                    End If
                End If

            End Get
        End Property

        ''' <summary>
        ''' Lists all BV_DTABANKBER children of this row; nothing is created.
        ''' </summary>
        Public ReadOnly Property BV_DTABANKBER_Rows() As IEnumerable(Of BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow)
            Get
                Dim childTbl = CType(Me.GetSafeChildTableProperties("BV_DTABANKBER"), BV_DTABANKBERView.BV_DTABANKBERTable)
                Return childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reads or writes DTABANKBEZ of the child at a position; a missing child reads as Nothing.
        ''' </summary>
        Public Property [DTABANKBEZEl](index As Integer) As String
            Get
                Dim [bV_DTABANKBERRow] As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = Me.BV_DTABANKBER_Row(index)
                If Not [bV_DTABANKBERRow] Is Nothing Then
                    Return [bV_DTABANKBERRow].[DTABANKBEZ]
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                Me.BV_DTABANKBER_Row(index, True).[DTABANKBEZ] = value
            End Set
        End Property

        ''' <summary>
        ''' Handles DTABANKSTR for the child at a position; the setter appends any children missing
        ''' up to that position before assigning.
        ''' </summary>
        Public Property [DTABANKSTREl](index As Integer) As String
            Get
                Dim [bV_DTABANKBERRow] As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = Me.BV_DTABANKBER_Row(index)
                If Not [bV_DTABANKBERRow] Is Nothing Then
                    Return [bV_DTABANKBERRow].[DTABANKSTR]
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                Me.BV_DTABANKBER_Row(index, True).[DTABANKSTR] = value
            End Set
        End Property

        ''' <summary>
        ''' Handles DTABANKORT in the same positional way as the other columns of this child group.
        ''' </summary>
        Public Property [DTABANKORTEl](index As Integer) As String
            Get
                Dim [bV_DTABANKBERRow] As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = Me.BV_DTABANKBER_Row(index)
                If Not [bV_DTABANKBERRow] Is Nothing Then
                    Return [bV_DTABANKBERRow].[DTABANKORT]
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                Me.BV_DTABANKBER_Row(index, True).[DTABANKORT] = value
            End Set
        End Property

        ''' <summary>
        ''' Handles DTABANKLAND; to read it for a position, that child must already exist, otherwise
        ''' the result is Nothing.
        ''' </summary>
        Public Property [DTABANKLANDEl](index As Integer) As String
            Get
                Dim [bV_DTABANKBERRow] As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = Me.BV_DTABANKBER_Row(index)
                If Not [bV_DTABANKBERRow] Is Nothing Then
                    Return [bV_DTABANKBERRow].[DTABANKLAND]
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                Me.BV_DTABANKBER_Row(index, True).[DTABANKLAND] = value
            End Set
        End Property

        ''' <summary>
        ''' Setting DTABANKBLZ at a position beyond the current children creates the missing
        ''' children first; reading there returns Nothing.
        ''' </summary>
        Public Property [DTABANKBLZEl](index As Integer) As String
            Get
                Dim [bV_DTABANKBERRow] As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = Me.BV_DTABANKBER_Row(index)
                If Not [bV_DTABANKBERRow] Is Nothing Then
                    Return [bV_DTABANKBERRow].[DTABANKBLZ]
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                Me.BV_DTABANKBER_Row(index, True).[DTABANKBLZ] = value
            End Set
        End Property

        ''' <summary>
        ''' Handles DTABANKKTONR for the child at position index, using the same lookup as its
        ''' sibling columns.
        ''' </summary>
        Public Property [DTABANKKTONREl](index As Integer) As String
            Get
                Dim [bV_DTABANKBERRow] As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = Me.BV_DTABANKBER_Row(index)
                If Not [bV_DTABANKBERRow] Is Nothing Then
                    Return [bV_DTABANKBERRow].[DTABANKKTONR]
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                Me.BV_DTABANKBER_Row(index, True).[DTABANKKTONR] = value
            End Set
        End Property

#End Region

#Region " Children "

        ''' <summary>
        ''' Looks up FEGRU children by position. No per-column properties are defined here for
        ''' FEGRU, so callers work with the returned row directly.
        ''' </summary>
        Public ReadOnly Property FEGRU_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
            Get
                Dim childTbl = CType(Me.GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                Dim rows As ModelRowCollection = childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(Me.PKEY)

                If rows.Count > rowIndex Then
                    Return CType(rows(rowIndex), FEGRUView.FEGRUTable.FEGRURow)
                Else
                    If ensureRow Then
                        Dim row As FEGRUView.FEGRUTable.FEGRURow = Nothing
                        Do
                            row = CType(childTbl.NewRow, FEGRUView.FEGRUTable.FEGRURow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = rows.Count
                            childTbl.AddRow(row)
                        Loop While rows.Count <= rowIndex
                        Return row
                    Else
                        Return Nothing
                    End If
                End If

            End Get
        End Property

        ''' <summary>
        ''' Returns all FEGRU children of this row; the sequence is empty when none exist.
        ''' </summary>
        Public ReadOnly Property FEGRU_Rows() As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
            Get
                Dim childTbl = CType(Me.GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                Return childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
            End Get
        End Property

#End Region

#Region " Children -> BV_MUF "

        ''' <summary>
        ''' Looks up MUFUIDBER children by position among all children of this row, whatever their
        ''' IDDB. Rows created here leave IDDB as NewRow set it, so they are not tied to any id.
        ''' </summary>
        Public ReadOnly Property MUFUIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow
            Get
                Dim childTbl = CType(Me.GetSafeChildTableProperties("MUFUIDBER"), MUFUIDBERView.MUFUIDBERTable)
                Dim rows As ModelRowCollection = childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(Me.PKEY)

                If rows.Count > rowIndex Then
                    Return CType(rows(rowIndex), MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
                Else
                    If ensureRow Then
                        Dim row As MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow = Nothing
                        Do
                            row = CType(childTbl.NewRow, MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = rows.Count
                            childTbl.AddRow(row)
                        Loop While rows.Count <= rowIndex
                        Return row
                    Else
                        Return Nothing
                    End If
                End If

            End Get
        End Property

        ''' <summary>
        ''' Looks up MUFUIDBER children by id instead of position, through a composite index on
        ''' REFPKEY and IDDB, so only this row's children with IDDB equal to id count. skipRows
        ''' picks among children that share the id: 0 is the first match and 1 the second. With
        ''' ensureRow True and too few matches, children carrying this id are appended until the
        ''' match at skipRows exists.
        ''' </summary>
        Public ReadOnly Property MUFUIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow
            Get
                Dim childTbl = CType(Me.GetSafeChildTableProperties("MUFUIDBER"), MUFUIDBERView.MUFUIDBERTable)
                ' The key values go in the order PKEY, then id, matching the column order REFPKEY,
                ' IDDBColumn given to GetIndex.
                Dim rows As ModelRowCollection = childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn, childTbl.IDDBColumn).Rows(Me.PKEY, id)

                If rows.Count > skipRows Then
                    Return CType(rows(skipRows), MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
                Else
                    If ensureRow Then
                        Dim row As MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow = Nothing
                        Do
                            row = CType(childTbl.NewRow, MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ' Here rows counts only the matches for this id, so IDX numbers
                            ' children within the id and not among all children. For example, with
                            ' 3 children of other ids and none for this id, skipRows 1 creates two
                            ' children with IDX 0 and 1.
                            row.IDX = rows.Count
                            ' IDDB is set before AddRow so the new child matches the composite key
                            ' and rows.Count grows; without it the loop's exit test would see no
                            ' change.
                            row.IDDB = id
                            childTbl.AddRow(row)
                        Loop While rows.Count <= skipRows
                        Return row
                    Else
                        Return Nothing
                    End If
                End If

            End Get
        End Property

        ''' <summary>
        ''' Returns all MUFUIDBER children, whatever their id.
        ''' </summary>
        Public ReadOnly Property MUFUIDBER_Rows() As IEnumerable(Of MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
            Get
                Dim childTbl = CType(Me.GetSafeChildTableProperties("MUFUIDBER"), MUFUIDBERView.MUFUIDBERTable)
                Return childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Returns only those MUFUIDBER children of this row whose IDDB equals id.
        ''' </summary>
        Public ReadOnly Property MUFUIDBER_Rows(id As String) As IEnumerable(Of MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
            Get
                Dim childTbl = CType(Me.GetSafeChildTableProperties("MUFUIDBER"), MUFUIDBERView.MUFUIDBERTable)
                Return childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn, childTbl.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reads or writes the IDDB of the child at a position. The id-based lookups match on IDDB,
        ''' so changing it changes which id this child answers to.
        ''' </summary>
        Public Property [MUFUId](index As Integer) As String
            Get
                Dim [bV_MUFURow] As MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow = Me.MUFUIDBER_Row(index)
                If Not [bV_MUFURow] Is Nothing Then
                    Return [bV_MUFURow].[IDDB]
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                ' Writing to a missing position first appends children up to it, then sets the id
                ' on the last one.
                Me.MUFUIDBER_Row(index, True).[IDDB] = value
            End Set
        End Property

        ''' <summary>
        ''' Reads or writes VALUEDB for the skipRows-th child with the given id. Reading never
        ''' creates a child. Writing creates children for that id as needed, so assigning
        ''' MUFUEl("X") on a row with no X child adds one child with IDDB "X".
        ''' </summary>
        Public Property [MUFUEl](id As String, Optional skipRows As Integer = 0) As String
            Get
                ' The empty argument leaves ensureRow at its default of False.
                Dim [bV_MUFURow] As MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow = Me.MUFUIDBER_Row(id, , skipRows)
                If Not [bV_MUFURow] Is Nothing Then
                    Return [bV_MUFURow].[VALUEDB]
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                Me.MUFUIDBER_Row(id, True, skipRows).[VALUEDB] = value
            End Set
        End Property

        ''' <summary>
        ''' This overload is chosen by an Integer argument, and the one above by a String. It works
        ''' on VALUEDB of the child at that position among all children, whatever their id.
        ''' </summary>
        Public Property [MUFUEl](index As Integer) As String
            Get
                Dim [bV_MUFURow] As MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow = Me.MUFUIDBER_Row(index)
                If Not [bV_MUFURow] Is Nothing Then
                    Return [bV_MUFURow].[VALUEDB]
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                Me.MUFUIDBER_Row(index, True).[VALUEDB] = value
            End Set
        End Property

#End Region

#Region " Children -> BV_ARTKENNZANZ "

        ''' <summary>
        ''' Looks up ARTKENNZANZIDBER children by position, growing the list the same way as the
        ''' MUFUIDBER positional lookup. No column properties are defined for this table, so callers
        ''' use the row directly.
        ''' </summary>
        Public ReadOnly Property ARTKENNZANZIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow
            Get
                Dim childTbl = CType(Me.GetSafeChildTableProperties("ARTKENNZANZIDBER"), ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable)
                Dim rows As ModelRowCollection = childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(Me.PKEY)

                If rows.Count > rowIndex Then
                    Return CType(rows(rowIndex), ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow)
                Else
                    If ensureRow Then
                        Dim row As ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow = Nothing
                        Do
                            row = CType(childTbl.NewRow, ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = rows.Count
                            childTbl.AddRow(row)
                        Loop While rows.Count <= rowIndex
                        Return row
                    Else
                        Return Nothing
                    End If
                End If

            End Get
        End Property

        ''' <summary>
        ''' Looks up ARTKENNZANZIDBER children by id through the REFPKEY plus IDDB index. skipRows
        ''' selects the n-th child with that id. With ensureRow True, children with IDDB set to id
        ''' are appended until that child exists.
        ''' </summary>
        Public ReadOnly Property ARTKENNZANZIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow
            Get
                Dim childTbl = CType(Me.GetSafeChildTableProperties("ARTKENNZANZIDBER"), ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable)
                Dim rows As ModelRowCollection = childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn, childTbl.IDDBColumn).Rows(Me.PKEY, id)

                If rows.Count > skipRows Then
                    Return CType(rows(skipRows), ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow)
                Else
                    If ensureRow Then
                        Dim row As ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow = Nothing
                        Do
                            row = CType(childTbl.NewRow, ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ' IDX counts only the siblings that already carry this id.
                            row.IDX = rows.Count
                            row.IDDB = id
                            childTbl.AddRow(row)
                        Loop While rows.Count <= skipRows
                        Return row
                    Else
                        Return Nothing
                    End If
                End If

            End Get
        End Property

        ''' <summary>
        ''' Returns every ARTKENNZANZIDBER child of this row, regardless of IDDB.
        ''' </summary>
        Public ReadOnly Property ARTKENNZANZIDBER_Rows() As IEnumerable(Of ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow)
            Get
                Dim childTbl = CType(Me.GetSafeChildTableProperties("ARTKENNZANZIDBER"), ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable)
                Return childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Returns only the ARTKENNZANZIDBER children of this row whose IDDB equals id; nothing is
        ''' created.
        ''' </summary>
        Public ReadOnly Property ARTKENNZANZIDBER_Rows(id As String) As IEnumerable(Of ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow)
            Get
                Dim childTbl = CType(Me.GetSafeChildTableProperties("ARTKENNZANZIDBER"), ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable)
                Return childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn, childTbl.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow)
            End Get
        End Property

#End Region

      End Class

    End Class

End Class

End Namespace
