' Groups knowledge-base column codes as constants, plus a nested Operators class naming three
' string-matching operators.
Namespace ContextSpecific
Public Class KnowledgeBase


#Region "ColName"
  Public Const csCfConsequenceType As String = "CTYPE"
  Public Const csCfMessage As String = "MESS"
  Public Const csCfMessageType As String = "MTYP"
  ''' <summary>
  ''' The column code LINK is exposed under the name csCfBoolOp, so the name and the value differ.
  ''' </summary>
  Public Const csCfBoolOp As String = "LINK"
  Public Const csCfAuto As String = "AUTO"
  Public Const csCfActivity As String = "AQNAME"
  Public Const csCfActivityDesc As String = "AQDESC"

#End Region

#Region "Operators"
  ''' <summary>
  ''' These values are spelled like the .NET String methods StartsWith, EndsWith and Contains.
  ''' </summary>
  Public Class Operators
    Public Const csStartsWith As String = "StartsWith"
    Public Const csEndsWith As String = "EndsWith"
    Public Const csContains As String = "Contains"
  End Class
#End Region

End Class
End Namespace
