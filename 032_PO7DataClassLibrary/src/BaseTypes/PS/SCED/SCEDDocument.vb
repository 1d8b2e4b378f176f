' Registers a "PS.SCED" model document whose main rows come from an SCEDView.SCEDTable and which
' also holds a separate jobs document. CreateJobs copies the given table into a new DataSet, along
' with a copied "JOBSST01" sibling table when its DataSet has one, nests the two, and passes the
' set to the overridable CreateJobsCore, whose result Jobs returns.
Imports System.ComponentModel
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Server
Imports ObroFen.Data.Validation

Namespace BaseTypes.PS.SCED

    <ModelDocumentAttribute("PS.SCED")> _
    Public Class SCEDDocument
        Inherits ModelDocument

        Protected _jobs As ObroFen.Data.Specialized.Server.UniversalDocument
        ''' <summary>
        ''' Shared initializer, so LoadDefinitions runs once when the type is first initialized.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()

        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New SCEDView.SCEDTable(Me)
        End Function

        Public Sub CreateJobs(ByVal dt As DataTable)

            Dim jobs As New DataSet
            Dim st01Table As DataTable

            ' Copies are needed because a DataTable can belong to only one DataSet.
            st01Table = dt.DataSet?.Tables("JOBSST01")?.Copy()

            jobs.Tables.Add(dt.Copy())

            If st01Table IsNot Nothing Then
                jobs.Tables.Add(st01Table)
                ' The lookup needs dt to be named "JOBS", because Copy keeps the table name.
                ' Passing True adds constraints, so duplicate PKEY values or REFPKEY values with
                ' no matching parent throw.
                jobs.Relations.Add("JOBS_JOBSST01", jobs.Tables("JOBS").Columns("PKEY"), st01Table.Columns("REFPKEY"), True).Nested = True
            End If

            _jobs = CreateJobsCore(jobs)

        End Sub

        Protected Overridable Function CreateJobsCore(ByVal jobs As DataSet) As ObroFen.Data.Specialized.Server.UniversalDocument
            Return New ObroFen.Data.Specialized.Server.UniversalDocument(jobs, "JOBS")
        End Function

        ''' <summary>
        ''' Stays Nothing until CreateJobs has been called.
        ''' </summary>
        Public ReadOnly Property Jobs() As ObroFen.Data.Specialized.Server.UniversalDocument
            Get
                Return _jobs
            End Get
        End Property

        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
            '' does nothing - ever.
        End Sub

        Public Class MissingRefIDHandler

            Public Sub New()

            End Sub

        End Class

    End Class
End Namespace
