Imports ObroFen.Data.KNNN
Imports PatConstants

Namespace BaseTypes

  ''' <summary>
  ''' KNNN attribute of this library's documents: &lt;KNNNRequest(enumKNNNIds.p6Akte)&gt; gives the
  ''' document's collector its identifier. It derives from ObroFen's attribute, which
  ''' ValidationContext looks up, and carries the lookup tables of the documents that append their
  ''' own KNNN requests.
  ''' </summary>
  <AttributeUsage(AttributeTargets.Class, AllowMultiple:=False, Inherited:=True)>
  Public Class KNNNRequestAttribute
    Inherits ObroFen.Data.KNNN.KNNNRequestAttribute

    Public Sub New(ByVal id As enumKNNNIds)
      MyBase.New(id)
    End Sub

    ''' <summary>
    ''' Lookup tables of the P6.AKTE validation (AKTEDocument.AppendRequests and the C rules). Each
    ''' table gets its trie index from IKNNNRequestCollector.AddTable; a fresh collector hands out
    ''' the same indexes for the same calls in the same order, so the indexes are kept in Shared
    ''' fields. Column 0 of every table is the requested key; the other columns are read by
    ''' position in AKTEDocument, as listed per table.
    ''' </summary>
    Public NotInheritable Class P6AKTEInitializer

      ''' <summary>VGART: 1 office file number optional, 4 "+" for either-or, 5 SST ids, 6 kind, 7 reference type, 8 check algorithm.</summary>
      Public Shared _tiVGAR As Integer
      ''' <summary>Roles a VGART requires (rows per VGART): 4 role id, 5 role name.</summary>
      Public Shared _tiVGARST01 As Integer
      ''' <summary>Case status STATUSAKT: 1 case closed.</summary>
      Public Shared _tiK493 As Integer
      ''' <summary>Office file numbers per country LANDSL (rows per country): 2 valid from, 3 valid to, 4 office id, 5 pattern, 6 and 7 texts.</summary>
      Public Shared _tiLANDST02 As Integer
      ''' <summary>C01 text ids: 1 single value, 4 lookup context.</summary>
      Public Shared _tiK049AKTE As Integer
      ''' <summary>Persons K067: 1 allowed as C01 handler.</summary>
      Public Shared _tiK067 As Integer
      ''' <summary>Marks K095AKTE: 1 K095AKTEFlags, 4 value when a date is set, 5 value when no date is set.</summary>
      Public Shared _tiK095AKTE As Integer
      ''' <summary>C marks K096AKTE: the key only.</summary>
      Public Shared _tiK096AKTE As Integer
      ''' <summary>Agreements K070: 1 K070Flags, 4 and 7 country lists, 5 and 6 country combinations, 8 excluded countries.</summary>
      Public Shared _tiK070 As Integer
      ''' <summary>Addresses: 4 "+" closed, 5 contact person, 6 ANSPGRLFDNRBER, 7 CMERKIDBER, 8 CMERKDTIDBER.</summary>
      Public Shared _tiADRS As Integer
      ''' <summary>Address functions K035: 1 no assignment of closed addresses.</summary>
      Public Shared _tiK035 As Integer

      ''' <summary>
      ''' Column 1 of K070: PRÜFNOTANMDAT and ANMDATVRHENTF packed as bits.
      ''' </summary>
      <Flags>
      Public Enum K070Flags As Integer
        none = 0
        prüfNotANMDat = 1
        anmDatVrHenTF = 2
      End Enum

      ''' <summary>
      ''' Column 1 of K095AKTE. Bit 8 marks a mark usable without a date (B marks, C11), bit 16 one
      ''' usable with a date (BD marks, C16).
      ''' </summary>
      <Flags>
      Public Enum K095AKTEFlags As Integer
        none = 0
        autoChecked = 1
        actValueNotDelete = 2
        mitVzDf = 4
        ohneDatum = 8
        mitDatum = 16
      End Enum

      Private Sub New()
      End Sub

      ''' <summary>
      ''' Registers the tables in a fixed order, so every collector gets the same indexes.
      ''' </summary>
      Public Shared Sub InitializeRCImpl(ByVal knnnRC As IKNNNRequestCollector)
        _tiVGAR = knnnRC.AddTable("P6.VGAR", Nothing, Nothing, False,
                                  Fld("PKEY"), Fld("SSTWENNNURDATUM", enumDatabaseDataTypes.pnumber), Fld("BEZEICHNUNG"), Fld("TEXTERM"),
                                  Fld("SSTVERKN"), Fld("SSTIDBER"), Fld("AUSWGR"), Fld("GRAFIKPRALGO"), Fld("PRÜFALGO"))
        _tiVGARST01 = knnnRC.AddTable("P6.VGAR", "{T:P6.VGAR.VGARST01}", Nothing, True,
                                      Fld("REFPKEY"), Fld("IDX", enumDatabaseDataTypes.pnumber), Fld("PKEY"), Fld("BEZEICHNUNG"), Fld("BEAROLLENID"), Fld("BEAROLLENBEZ"))
        _tiK493 = knnnRC.AddTable("P6.K493", Nothing, Nothing, False,
                                  Fld("PKEY"), Fld("GILTALSGESCHL", enumDatabaseDataTypes.pnumber))
        _tiLANDST02 = knnnRC.AddTable("P6.LAND", "{T:P6.LAND.LANDST02}", Nothing, True,
                                      Fld("REFPKEY"), Fld("IDX", enumDatabaseDataTypes.pnumber), Fld("ZEITSTART", enumDatabaseDataTypes.pdate), Fld("ZEITENDE", enumDatabaseDataTypes.pdate),
                                      Fld("AMTAZID"), Fld("PRUEFALGO"), Fld("MASKE"), Fld("FNMASKE"))
        _tiK049AKTE = knnnRC.AddTable("P6.K049AKTE", Nothing, Nothing, False,
                                      Fld("PKEY"), Fld("ONEITEM", enumDatabaseDataTypes.pnumber), Fld("BEZEICHNUNG"), Fld("KENNWORT"), Fld("VALIDID"))
        _tiK067 = knnnRC.AddTable("P6.K067", Nothing, Nothing, False,
                                  Fld("PKEY"), Fld("ERLAUBTINC01", enumDatabaseDataTypes.pnumber))
        _tiK095AKTE = knnnRC.AddTable("P6.K095AKTE", Nothing, Nothing, False,
                                      Fld("PKEY"), Fld("AUTOCHECKED + 2 * ACTVALUENOTDELETE + 4 * MITVIELZ + 8 * OHNEDATUM + 16 * MITDATUM", enumDatabaseDataTypes.pnumber),
                                      Fld("BEZEICHNUNG"), Fld("KENNWORT"), Fld("AUTOWENNGESETZT", enumDatabaseDataTypes.pnumber), Fld("AUTOWENNEMPTY", enumDatabaseDataTypes.pnumber))
        _tiK096AKTE = knnnRC.AddTable("P6.K096AKTE", Nothing, Nothing, False, Fld("PKEY"))
        _tiK070 = knnnRC.AddTable("P6.K070", Nothing, Nothing, False,
                                  Fld("PKEY"), Fld("PRÜFNOTANMDAT + 2 * ANMDATVRHENTF", enumDatabaseDataTypes.pnumber), Fld("BEZEICHNUNG"), Fld("ABKDATUM", enumDatabaseDataTypes.pdate),
                                  Fld("BLAND"), Fld("LNDKOMBI"), Fld("LNDKOMBI2"), Fld("LANDSLDTBER"), Fld("LANDSLDTAUSBER"))
        _tiADRS = knnnRC.AddTable("P6.ADRS", Nothing, Nothing, False,
                                  Fld("PKEY"), Fld("SATZTYP"), Fld("KRZNAME"), Fld("STATUS"), Fld("STATUS"), Fld("ANSP"), Fld("ANSPGRLFDNRBER"), Fld("CMERKIDBER"), Fld("CMERKDTIDBER"))
        _tiK035 = knnnRC.AddTable("P6.K035", Nothing, Nothing, False,
                                  Fld("PKEY"), Fld("KEINEZUODEAKTADRS", enumDatabaseDataTypes.pnumber))
      End Sub

      Private Shared Function Fld(ByVal expression As String, Optional ByVal dbType As enumDatabaseDataTypes = enumDatabaseDataTypes.pvarchar2) As FieldDefinition
        Return New FieldDefinition(expression, dbType)
      End Function

    End Class

  End Class

End Namespace
