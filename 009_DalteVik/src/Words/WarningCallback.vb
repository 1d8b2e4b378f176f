' Collects the warnings Aspose.Words raises and logs each one. Every warning is appended to a list
' that callers see read-only, then logged with a formatted detail text.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports Aspose.Words
Imports MELVANIA.Diagnostics.Logging

Namespace Words
	Public Class WarningCallback
		Implements IWarningCallback

		Private _warnings As New List(Of WarningInfo)

		Public Sub New()
			Me._warnings = New List(Of WarningInfo)()
		End Sub

		''' <summary>
		''' AsReadOnly wraps the live list, so later warnings also show through a view that was
		''' returned earlier.
		''' </summary>
		Friend ReadOnly Property Warnings() As ReadOnlyCollection(Of WarningInfo)
			Get
				Return Me._warnings.AsReadOnly()
			End Get
		End Property

		Private Sub WarningCallBack_Warning(info As WarningInfo) Implements IWarningCallback.Warning
			Me._warnings.Add(info)
			' Warnings are stored and logged. Log runs only when Confirm returns a logger for the
			' Warning level.
			Logger.GetOrCreateLogger().Confirm(LogLevel.Warning)?.Log("Aspose.Words warning:" & info.Description, GetExtendedMessage(info), "WarningCallback", "Warning", "C:\ProgramData\Jenkins\.jenkins\workspace\dev\_VS.Net\Shared\DocumentHelper\DalteVik\Words\WarningCallback.vb", 37)
		End Sub

		Private Function GetExtendedMessage(info As WarningInfo) As String
			' Each enum shows its name and decimal number, for example a value of 5 as its name
			' followed by (5), then a blank line and the description.
			Return ("Source" & ": ") + info.Source.ToString() + " (" + (CInt(info.Source)).ToString("D") + ")" + Environment.NewLine + "WarningType" & ": " + info.WarningType.ToString() + " (" + (CInt(info.WarningType)).ToString("D") + ")" + Environment.NewLine & Environment.NewLine & info.Description
		End Function
	End Class
End Namespace
