' Declares the document type registered as "PS.USERFILT", whose main row container is a
' USERFILTTable created with the document as its owner. A shared field initializer loads the
' column info definitions when the type is first initialized. Document validation is sealed and
' empty.
Option Explicit On
Option Strict On
Option Infer Off

Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel.Server
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Common
Imports ObroFen.Convert
Imports ObroFen.Common
Imports ObroFen.Common.SystemHelper
Imports PatConstants

Imports PO7DataClassLibrary.BaseTypes.PS.USERCONTROL
Imports PO7DataClassLibrary.ValidationSupport


Namespace BaseTypes.PS.USERFILT

  <ObroFen.ComponentModel.Server.ModelDocument("PS.USERFILT")>
  Public Class USERFILTDocument
    Inherits ObroFen.Data.Specialized.ModelDocument
    ''' <summary>
    ''' The stored value serves only to force LoadDefinitions to run once per type load, before any
    ''' shared member is used.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      Return New USERFILTView.USERFILTTable(Me)
    End Function

#Region " Cascaded export / import "

#End Region

#Region " Document specialized validation code "

    ''' <summary>
    ''' Being NotOverridable and empty, no document-specific checks run here, and subclasses cannot
    ''' add any through this method.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)

    End Sub

#End Region

#Region " MissingReference Handling (USERFILTDocument) "

    Public Class MissingRefIDHandler

    End Class

#End Region

  End Class

End Namespace
