' Plain settings holder with no logic of its own: a path, integer and boolean cut settings, a page
' count, a token flag and a choice between the two algorithms listed in Algorithm.
Imports CytaRia.P6.DOCL

Namespace P6.DOCL
Public Class Options
    Public Enum Algorithm
        AccordSupportVectorMachine
        AccordMulticlassLikelihoodProbabilities
    End Enum
    Public Property TessdataPath As String
    Public Property CutSimple As Integer
    Public Property CutComplMin As Integer
    Public Property CutComplMax As Integer
    Public Property CutCompl As Boolean
    Public Property NoOfPages As Integer
    Public Property UseCutGlobalAbs As Boolean
    Public Property CutBottomAbs As Integer
    Public Property CutTopAbs As Integer
    Public Property UseToken As Boolean
    Public Property UseCutGlobalTop As Boolean
    Public Property CutGlobalTop As Integer

    Public Property Algo As Algorithm
End Class
End Namespace
