' Defines the K493 document class. Its main row container is a K493View built over the document
' itself, and its metadata environment is a GUIMetadataEnvironment. It also satisfies
' IGUIDataEnvironment by exposing a dispatcher that it captures once.
Imports ObroFen.Data

Namespace P6.K493
    <ObroFen.ComponentModel.ModelDocument("P6.K493")>
    Partial Public Class K493Document
        Inherits PO7DataClassLibrary.BaseTypes.P6.K493.K493Document
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' Read once when the document is constructed; nothing in this class reassigns it, so
        ''' Dispatcher returns that same instance each time.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher

#Region " Modeldef-abhängige Attribute "

#End Region

#Region " Behaviors "

#End Region

#Region " Methoden "

        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            ' Each call makes a new view, and through the view's document constructor a new
            ' K493Table as well.
            Return New PO7DataClassLibrary.P6.K493.K493View(Me)
        End Function

#End Region

#Region " Eigenschaften "
        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        ''' <summary>
        ''' Ist das ModelDoc vollständig Silverlight/GUI tauglich
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
#End Region

    End Class
End Namespace
