''' <summary>
''' Holds only public string constants in two groups with different layouts. In the first group,
''' each value starts with a run of eight tilde characters. In the second group, each value starts
''' with an eight-character block padded with trailing spaces and is followed by one name. Every
''' member is a Const, so its value is compiled into every assembly that uses it, and changing a
''' value means recompiling those callers.
''' </summary>
Public Class CPMED
#Region "Alte CPMED"
  ''' <summary>
  ''' The value is the eight-tilde run followed by the text after csW8_ in the name. Every value in
  ''' this group starts with exactly eight tildes.
  ''' </summary>
  Public Const csW8_A00012 As String = "~~~~~~~~A00012"
  Public Const csW8_A00219 As String = "~~~~~~~~A00219"
  Public Const csW8_MFNAID As String = "~~~~~~~~MFNAID"
  Public Const csW8_A00235 As String = "~~~~~~~~A00235"
  ''' <summary>
  ''' From here on, the value after the leading run is M, then three tildes, then the name's suffix,
  ''' so csW8MW3ADRS yields M~~~ADRS.
  ''' </summary>
  Public Const csW8MW3ADRS As String = "~~~~~~~~M~~~ADRS"
  Public Const csW8MW3AKTE As String = "~~~~~~~~M~~~AKTE"
  Public Const csW8MW3VGAR As String = "~~~~~~~~M~~~VGAR"
  Public Const csW8MW3LAND As String = "~~~~~~~~M~~~LAND"
  Public Const csW8MW3K012 As String = "~~~~~~~~M~~~K012"
  Public Const csW8MW3K016 As String = "~~~~~~~~M~~~K016"
  Public Const csW8MW3K185 As String = "~~~~~~~~M~~~K185"
  Public Const csW8MW3K021 As String = "~~~~~~~~M~~~K021"
  Public Const csW8MW3K035 As String = "~~~~~~~~M~~~K035"
  Public Const csW8MW3K040 As String = "~~~~~~~~M~~~K040"
  Public Const csW8MW3K060 As String = "~~~~~~~~M~~~K060"
  Public Const csW8MW3K061 As String = "~~~~~~~~M~~~K061"
  Public Const csW8MW3K062 As String = "~~~~~~~~M~~~K062"
  Public Const csW8MW3K070 As String = "~~~~~~~~M~~~K070"
  ''' <summary>
  ''' These three append AKTE in upper case even though the names use Akte, so csW8MW3K090Akte gives
  ''' M~~~K090AKTE after the run.
  ''' </summary>
  Public Const csW8MW3K090Akte As String = "~~~~~~~~M~~~K090AKTE"
  Public Const csW8MW3K095Akte As String = "~~~~~~~~M~~~K095AKTE"
  Public Const csW8MW3K096Akte As String = "~~~~~~~~M~~~K096AKTE"
  Public Const csW8MW3K097 As String = "~~~~~~~~M~~~K097"
  Public Const csW8MW3K099 As String = "~~~~~~~~M~~~K099"
  Public Const csW8MW3K484 As String = "~~~~~~~~M~~~K484"
  Public Const csW8MW3K493 As String = "~~~~~~~~M~~~K493"
  Public Const csW8MW3K494 As String = "~~~~~~~~M~~~K494"
  Public Const csW8MW3K499 As String = "~~~~~~~~M~~~K499"
  Public Const csW8MW3K500 As String = "~~~~~~~~M~~~K500"
  ''' <summary>
  ''' Unlike their neighbours, these two have no three-tilde run after M, and the suffix follows the
  ''' leading run directly.
  ''' </summary>
  Public Const csW8MFNAWERTUNG As String = "~~~~~~~~MFNAWERTUNG"
  Public Const csW8MFNAWERTFELDUNG As String = "~~~~~~~~MFNAWERTFELDUNG"
  Public Const csW8MW3K067 As String = "~~~~~~~~M~~~K067"

  ''' <summary>
  ''' This block uses the cW8 prefix instead of csW8, and the values keep the underscore and
  ''' three-digit number from the name.
  ''' </summary>
  Public Const cW8MFNADRS_010 As String = "~~~~~~~~MFNADRS_010"
  Public Const cW8MFNAKTE_003 As String = "~~~~~~~~MFNAKTE_003"
  Public Const cW8MFNAKTE_009 As String = "~~~~~~~~MFNAKTE_009"
  Public Const cW8MFNAKTE_010 As String = "~~~~~~~~MFNAKTE_010"
  Public Const cW8MFNAKTE_011 As String = "~~~~~~~~MFNAKTE_011"
  Public Const cW8MFNAKTE_013 As String = "~~~~~~~~MFNAKTE_013"
  Public Const cW8MFNAKTE_016 As String = "~~~~~~~~MFNAKTE_016"
  Public Const cW8MFNAKTE_017 As String = "~~~~~~~~MFNAKTE_017"
  Public Const cW8MFNAKTE_023 As String = "~~~~~~~~MFNAKTE_023"
  Public Const cW8MFNAKTE_026 As String = "~~~~~~~~MFNAKTE_026"
  Public Const cW8MFNAKTE_027 As String = "~~~~~~~~MFNAKTE_027"
  Public Const cW8MFNAKTE_028 As String = "~~~~~~~~MFNAKTE_028"
  Public Const cW8MFNAKTE_039 As String = "~~~~~~~~MFNAKTE_039"
  Public Const cW8MFNAKTE_040 As String = "~~~~~~~~MFNAKTE_040"
  Public Const cW8MFNAKTE_044 As String = "~~~~~~~~MFNAKTE_044"
  Public Const cW8MFNAKTE_045 As String = "~~~~~~~~MFNAKTE_045"
  Public Const cW8MFNADRS_001 As String = "~~~~~~~~MFNADRS_001"
  Public Const cW8MKONAVCAP As String = "~~~~~~~~MKONAVCAP"
#End Region

#Region "Gemischte CPMED"
  ''' <summary>
  ''' The value is AKTE padded with four spaces to eight characters, then MPRIO, and the four
  ''' underscores in the name match those spaces.
  ''' </summary>
  Public Const csAKTE____MPRIO As String = "AKTE    MPRIO"

  ''' <summary>
  ''' The first block here is AKTEC89 plus one space, again eight characters wide, so the single
  ''' underscore in the name marks that space.
  ''' </summary>
  Public Const csAKTEC89_MKONDENNEPRIODATUM As String = "AKTEC89 MKONDENNEPRIODATUM"
  Public Const csAKTEC89_MKONDENNEPRIOLAND As String = "AKTEC89 MKONDENNEPRIOLAND"
  Public Const csAKTEC89_MKONDENNEPRIONUMMER As String = "AKTEC89 MKONDENNEPRIONUMMER"

  Public Const csAKTEC95_MCREATEDICTFEGRUS_C15 As String = "AKTEC95 MCREATEDICTFEGRUS_C15"
  Public Const csAKTEC95_MCREATEDICTFEGRUS_C16 As String = "AKTEC95 MCREATEDICTFEGRUS_C16"

  ''' <summary>
  ''' These entries share the AKTEP00 block. MBUBBLESORTC14_1 sits among them without the MEA prefix
  ''' the others carry.
  ''' </summary>
  Public Const csAKTEP00_MEAERFIN_01 As String = "AKTEP00 MEAERFIN_01"
  Public Const csAKTEP00_MEAERFIN_02 As String = "AKTEP00 MEAERFIN_02"
  Public Const csAKTEP00_MEABASISBEAERL As String = "AKTEP00 MEABASISBEAERL"
  Public Const csAKTEP00_MBUBBLESORTC14_1 As String = "AKTEP00 MBUBBLESORTC14_1"
  Public Const csAKTEP00_MEAAMTZEI_01 As String = "AKTEP00 MEAAMTZEI_01"
  Public Const csAKTEP00_MEAPRIOEL_01 As String = "AKTEP00 MEAPRIOEL_01"
  Public Const csAKTEP00_MEAVERWEISEL_001 As String = "AKTEP00 MEAVERWEISEL_001"
  Public Const csAKTEP00_MEAVERWEISEL_002 As String = "AKTEP00 MEAVERWEISEL_002"

#End Region

End Class
