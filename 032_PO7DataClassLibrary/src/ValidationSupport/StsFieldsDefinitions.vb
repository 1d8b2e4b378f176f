' Holds the P6.RGRE entries among the shared format spec strings in StsFieldsDefinitions.
Imports System.ComponentModel
Imports PO7DataClassLibrary.AchHeader
Imports PO7DataClassLibrary.ValidationSupport
Imports PO7DataClassLibrary.ValidationSupport.StsFieldsDefinitions
Imports PO7DataClassLibrary.ValidationSupport.StsTextDefinitions
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.ComponentModel

Namespace ValidationSupport
#Region " Format Specs "
    Partial Public NotInheritable Class StsFieldsDefinitions

#Region " P6.RGRE "
        ''' <summary>
        ''' These are Shared ReadOnly rather than Const, so each value is set at type initialization
        ''' instead of being inlined into callers.
        ''' </summary>
        Public Shared ReadOnly P6_RGRE_Part_1 As String = "*RGRE"
        Public Shared ReadOnly P6_RGRE_Part_2 As String = "R*****"

#End Region ' P6RGRE

    End Class

#End Region ' Format Specs

End Namespace
