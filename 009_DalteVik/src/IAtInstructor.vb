' Declares what an instruction evaluator provides: it carries a web document and a mail message,
' evaluates expressions, classifies instruction text, steps through named workflow tables and
' reads variables.
Imports DalteVik.Mails
Imports DalteVik.Web

''' <summary>
''' Interface for the definition of all functions
''' </summary>
Public Interface IAtInstructor
	' zusätzliche Eigenschaften
	Property WebDocument() As AtlantaDocument
	Property MailMessage() As MailMessage
	' verfügbare Methoden
	Function EvaluateKAff(ByVal kAffExpression As String) As [Object]
	''' <summary>
	''' ByRef lets an implementation rewrite the caller's expression string while classifying it.
	''' </summary>
	Function IsValidInstruction(ByRef atExpression As String) As IAtInstructor.InstructionType
	Function InitLoop(ByVal workflowTableIdentifier As String) As Boolean
	Function MoveNext(ByVal workflowTableIdentifier As String) As Boolean
	Function ReadVariable(ByVal variableName As String) As [Object]

	Enum InstructionType
		NoInstruction
		[Nothing] = NoInstruction
		RegularInstruction
		ConditionStart
		ConditionEnd
		InternalInstruction
	End Enum
End Interface
