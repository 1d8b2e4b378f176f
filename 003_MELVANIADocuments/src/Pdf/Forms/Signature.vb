Imports System.IO

Namespace Pdf.Forms
	''' <summary>
	''' The signature owns its certificate stream, whether the constructor opened it or received it.
	''' Dispose closes it.
	''' </summary>
	Public Class Signature
		Implements ISignature, IDisposable

#Region "Fields"
		Private disposedValue As Boolean
#End Region

#Region "Methods"
		''' <summary>
		''' Disposes the signature object using the current object's Dispose method.
		''' </summary>
		Protected Overridable Sub Dispose(disposing As Boolean)
			' The managed stream is only disposed when called from Dispose(). Every path still
			' clears the references.
			If Not Me.disposedValue Then
				If disposing Then
					Me.Certificate?.Dispose()
				End If
				Me.Certificate = Nothing
				Me.Name = Nothing
				' Nothing on a DateTime stores DateTime.MinValue.
				Me.Date = Nothing
				Me.Location = Nothing
				Me.Reason = Nothing
				Me.Contact = Nothing
			End If
			' Set on every call, so a second Dispose does nothing.
			Me.disposedValue = True
		End Sub

		''' <summary>
		''' Disposes the signature, which includes the associated certificate stream.
		''' </summary>
		Public Sub Dispose() Implements IDisposable.Dispose
			Me.Dispose(True)
		End Sub
#End Region

#Region "Constructors"
		Public Sub New()
			'Nothing to do
		End Sub

		Public Sub New(certificatePath As String)
			' Opened for read and write with shared access. The handle stays open until Dispose.
			Me.Certificate = File.Open(certificatePath, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
		End Sub

		Public Sub New(certificateStream As Stream)
			Me.Certificate = certificateStream
		End Sub
#End Region

#Region "ISignature properties"
		Public Property Certificate() As Stream Implements ISignature.Certificate

		Public Property Name As String Implements ISignature.Name

		Public Property [Date] As DateTime Implements ISignature.Date

		Public Property Location As String Implements ISignature.Location

		Public Property Reason As String Implements ISignature.Reason

		Public Property Contact As String Implements ISignature.Contact
#End Region

	End Class
End Namespace
