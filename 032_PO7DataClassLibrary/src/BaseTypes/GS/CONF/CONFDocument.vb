' Model document registered as "GS.CONF" that supplies a CONFView.CONFTable bound to itself as its
' main row container, and whose sealed Validate override does nothing.
Imports System.Windows
Imports ObroFen.Data
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel

Imports PO7DataClassLibrary.BaseTypes.GS.CONF

Namespace BaseTypes.GS.CONF

  <ObroFen.ComponentModel.Server.ModelDocument("GS.CONF")>
  Public Class CONFDocument : Inherits ModelDocument

    ''' <summary>
    ''' The initializer makes LoadDefinitions run once, when this type is initialized and before any
    ''' instance is built; the returned value is never read.
    ''' </summary>
    Private Shared ReadOnly _void As [Void] = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      Return New CONFView.CONFTable(Me)
    End Function

    Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
    End Sub


#Region " MissingRefIDHandler "

    Public Class MissingRefIDHandler

#Region " Friend con.column "

#End Region '" Friend con.column "

    End Class

#End Region '" MissingRefIDHandler "

  End Class

End Namespace
