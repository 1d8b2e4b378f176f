' Declares a friend class whose only content is a nested row-view class with a private
' AlreadyChecked flag; the parameterless constructor sets the flag to False, and nothing in this
' file reads or changes it afterwards.
Imports PO7DataAccessLayer.DAL
Imports PO7DataAccessLayer.Protokoll
Imports PO7DataAccessLayer.DAO
Imports PO7DataAccessLayer.BaseTypes

Imports ObroFen.Data
Imports ObroFen.Data.SQL
Imports ObroFen.Data.Specialized
Imports ObroFen.DataAccessLayer
Imports ObroFen.DataAccessLayer.DAO.Relations
Imports ObroFen.Definitions
Imports ObroFen.Logging

Namespace P6.LKOS

Friend Class BV_FAKTORIDBERView

#Region "Nested types"

    Public Class BV_FAKTORIDBERRowView

        Private AlreadyChecked As Boolean

#Region "Konstruktoren"

        Public Sub New()
            AlreadyChecked = False
        End Sub

#End Region

    End Class

#End Region

End Class

End Namespace
