' Registers the PS.LFLD document type, roots it in an LFLDView, and exposes the Dispatcher
' captured at construction through IGUIDataEnvironment. It also overrides ToDataSet so that, in
' builds with the GUI symbol, the main row writes its parameters before the base serialization
' runs.
Imports System.Windows.Threading
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports System.Data

Namespace PS.LFLD

    <ModelDocument("PS.LFLD")> _
    Public Class LFLDDocument
        Inherits PO7DataClassLibrary.BaseTypes.PS.LFLD.LFLDDocument
        Implements IGUIDataEnvironment

        Public Sub New()
            MyBase.New()
            ' Captured once after the base constructor; the property returns this reference from
            ' then on.
            Me._Dispatcher = ModelDocument.GetDispatcher()
        End Sub

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New LFLDView(Me)
        End Function


        Private _Dispatcher As Dispatcher

        Public ReadOnly Property Dispatcher As Dispatcher Implements IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


        Public Overrides Function ToDataSet(Optional allTables As Boolean = False) As DataSet

#If GUI Then

            ' Ensure that the equals tables are filled.
            If MainView.MainRow IsNot Nothing Then
                ' DirectCast assumes the main row is an LFLDRowView, and any other type throws
                ' InvalidCastException. When there is no main row, this step is skipped.
                DirectCast(MainView.MainRow, LFLDView.LFLDRowView).WriteLFLDParameters()
            End If

#End If

            ' Without the GUI symbol, ToDataSet is just this base call.
            Return MyBase.ToDataSet(allTables)

        End Function


    End Class


End Namespace
