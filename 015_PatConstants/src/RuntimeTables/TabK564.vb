' Holds the column names of TabK564 as string constants, so callers can refer to columns by a
' named constant instead of repeating literals.
Namespace RuntimeTables
    Public Class TabK564
        ''' <summary>Die Dokumentenmaske</summary>
        Public Const csColMaske As String = "MASKE"

        ''' <summary>EMA der verlinkte EMA-Bereich</summary>
        Public Const csColReDokName As String = "REDOKNAME"

        ''' <summary>DOKNAME2PKEY</summary>
        Public Const csColDokName2Pkey As String = "DOKNAME2PKEY"

        ''' <summary>
        ''' Const values are copied into the calling code at compile time, so changing one means
        ''' rebuilding every project that uses it.
        ''' </summary>
        Public Const csColExtension As String = "EXTENSION"

        Public Const csColKontextZuOrd As String = "KONTEXTZUORD"

        Public Const csColUsrId As String = "USRID"

        Public Const csColSourcePart As String = "SOURCEPART"

        Public Const csColDokName2EmaDescriptiveFileName As String = "DOKNAME2EMADESCRIPTIVEFILENAME"

        Public Const csColBildeBez As String = "BILDEBEZ"

        Public Const csColFSSpezi As String = "FSSPEZI"

        Public Const csColFSSpeziQery As String = "FSSPEZIQERY"
    End Class
End Namespace
