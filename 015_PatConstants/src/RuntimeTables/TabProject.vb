Namespace RuntimeTables
    ''' <summary>Constants relating to project tabe on tabhist according to architecture change</summary>
    Public Class TabProject

        ''' <summary>Column: Primarykey</summary>
        Public Const csColID As String = "ID"
        ''' <summary>Column: Kurzbeschreibung</summary>
        Public Const csColDescription As String = "DESCRIPTION"
        ''' <summary>Column: Language of project for execution purpose (langcode)</summary>
        Public Const csColLanguage As String = "LANGUAGE"
        ''' <summary>Column: Logical validation flag (activated/deactivated/loocked)</summary>
        Public Const csColState As String = "STATE"
        ''' <summary>Column: Cost per hour for Auftragsabrechnung (FZW - Auftrag)/15.08.2008</summary>
        Public Const csColFee As String = "FEE"
        ''' <summary>Column: Timebudget</summary>
        Public Const csColTimeBudget As String = "TIMEBUDGET"

    End Class
End Namespace
