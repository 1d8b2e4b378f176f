' Shows a WPF dialog that warns a conversion will probably fail and lets the user pick a print
' driver. The dialog's dependency properties are the binding source, because the constructor sets
' DataContext to the window itself. Passing a precondition result fills Description. On Loaded,
' the window hides the print section when PrintDrivers is empty. Ok and Ignore resolve
' SelectedPrinterDriver to a concrete converter and persist DoNotShowAgain, while Cancel resets
' the driver to Converter.Auto and returns False.
Imports MELVANIA.Documents.Converting
Imports System.Windows

Namespace Convert.Dialog
Partial Public Class ConvertProbablyFails

#Region "Fields"

#Region "Description"

    ''' <summary>
    ''' Bulleted list of failed preconditions, filled by Init; it stays Nothing when the result is
    ''' Success.
    ''' </summary>
    Public Shared ReadOnly DescriptionProperty As DependencyProperty = _
        DependencyProperty.Register("Description", _
        GetType(String), _
        GetType(ConvertProbablyFails), _
        New PropertyMetadata(Nothing))

    Public Property Description() As String
        Get
            Return GetValue(DescriptionProperty)
        End Get
        Set(ByVal value As String)
            SetValue(DescriptionProperty, value)
        End Set
    End Property

#End Region

#Region "UsePrintDriver"

    Public Shared ReadOnly UsePrintDriverProperty As DependencyProperty = _
        DependencyProperty.Register("UsePrintDriver", _
        GetType(Boolean), _
        GetType(ConvertProbablyFails), _
        New PropertyMetadata(False))

    Public Property UsePrintDriver() As Boolean
        Get
            Return GetValue(UsePrintDriverProperty)
        End Get
        Set(ByVal value As Boolean)
            SetValue(UsePrintDriverProperty, value)
        End Set
    End Property

#End Region

#Region "PrintDrivers"

    ''' <summary>
    ''' Maps each offered converter to its text; here only its Count is read, on Loaded, to set
    ''' PrintSectionVisible.
    ''' </summary>
    Public Shared ReadOnly PrintDriversProperty As DependencyProperty = _
        DependencyProperty.Register("PrintDrivers", _
        GetType(Dictionary(Of Converter, String)), _
        GetType(ConvertProbablyFails), _
        New PropertyMetadata(New Dictionary(Of Converter, String)))

    Public Property PrintDrivers() As Dictionary(Of Converter, String)
        Get
            Return DirectCast(GetValue(PrintDriversProperty), Dictionary(Of Converter, String))
        End Get
        Set(ByVal value As Dictionary(Of Converter, String))
            SetValue(PrintDriversProperty, value)
        End Set
    End Property

#End Region

#Region "SelectedPrinterDriver"

    ''' <summary>
    ''' Starts at Converter.Auto. Ok turns Auto into Converter.Aspose, Ignore forces Aspose and
    ''' Cancel sets Auto again, so Auto is never left after a confirmed dialog.
    ''' </summary>
    Public Shared ReadOnly SelectedPrinterDriverProperty As DependencyProperty = _
        DependencyProperty.Register("SelectedPrinterDriver", _
        GetType(Converter), _
        GetType(ConvertProbablyFails), _
        New PropertyMetadata(Converter.Auto))

    Public Property SelectedPrinterDriver() As Converter
        Get
            Return GetValue(SelectedPrinterDriverProperty)
        End Get
        Set(ByVal value As Converter)
            SetValue(SelectedPrinterDriverProperty, value)
        End Set
    End Property

#End Region

#Region "PrintSectionVisible"

    ''' <summary>
    ''' Overwritten on Loaded from PrintDrivers, so a value set before the window loads does not
    ''' last.
    ''' </summary>
    Public Shared ReadOnly PrintSectionVisibleProperty As DependencyProperty = _
        DependencyProperty.Register("PrintSectionVisible", _
        GetType(Boolean), _
        GetType(ConvertProbablyFails), _
        New PropertyMetadata(True))

    Public Property PrintSectionVisible() As Boolean
        Get
            Return GetValue(PrintSectionVisibleProperty)
        End Get
        Set(ByVal value As Boolean)
            SetValue(PrintSectionVisibleProperty, value)
        End Set
    End Property

#End Region

#Region "DoNotShowAgain"

    Public Shared ReadOnly DoNotShowAgainProperty As DependencyProperty = _
        DependencyProperty.Register("DoNotShowAgain", _
        GetType(Boolean), _
        GetType(ConvertProbablyFails), _
        New PropertyMetadata(False))

    Public Property DoNotShowAgain() As Boolean
        Get
            Return GetValue(DoNotShowAgainProperty)
        End Get
        Set(ByVal value As Boolean)
            SetValue(DoNotShowAgainProperty, value)
        End Set
    End Property

#End Region

#End Region

#Region "Constructors"

    Public Sub New()
        InitializeComponent()
        ' Makes the window its own binding source, so XAML bindings reach the properties above.
        DataContext = Me
    End Sub

    Public Sub New(ByVal s As DalteVik.Words.CheckPreConditionsForConvertResult)
        Me.New()
        Init(s)
    End Sub

    Private Sub Init(ByVal s As DalteVik.Words.CheckPreConditionsForConvertResult)

        If s <> DalteVik.Words.CheckPreConditionsForConvertResult.Success Then

            Dim descriptionBuilder = New Global.System.Text.StringBuilder

            ' Takes every enum value whose number exceeds 1 and, for each one present in s,
            ' appends "- " plus the resource text under strConvertDialogConvertProbablyFails
            ' followed by the value name. For example, two such flags in s give two lines.
            For Each preCondition As DalteVik.Words.CheckPreConditionsForConvertResult In [Enum].GetValues(GetType(DalteVik.Words.CheckPreConditionsForConvertResult)).Cast(Of DalteVik.Words.CheckPreConditionsForConvertResult).Where(Function(itm) itm > 1).ToList
                If s.HasFlag(preCondition) Then
                    descriptionBuilder.Append("- " & My.Resources.ResourceManager.GetString("strConvertDialogConvertProbablyFails" & preCondition.ToString))
                    descriptionBuilder.AppendLine()
                End If
            Next
            ' Drops the last character of the final line break. At least one listed flag must be
            ' set; with an empty builder, Remove(-1, 1) throws ArgumentOutOfRangeException.
            Description = descriptionBuilder.Remove(descriptionBuilder.Length - 1, 1).ToString
        End If
    End Sub

#End Region

    Private Sub ConvertProbablyFails_Loaded(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles Me.Loaded

        If Parent Is Nothing Then
            Me.WindowStartupLocation = Windows.WindowStartupLocation.CenterScreen
        End If

        ' Hides the driver choice when there is nothing to choose from.
        PrintSectionVisible = (PrintDrivers.Count <> 0)
    End Sub

    Private Sub ButtonOk_Click(ByVal sender As Object, ByVal e As RoutedEventArgs)
        ' Confirming without a selection means Converter.Aspose.
        If SelectedPrinterDriver = Converter.Auto Then
            SelectedPrinterDriver = Converter.Aspose
        End If

        ApplySettings()

        DialogResult = True
    End Sub

    Private Sub ButtonIgnore_Click(ByVal sender As Object, ByVal e As RoutedEventArgs)
        SelectedPrinterDriver = Converter.Aspose
        ApplySettings()

        DialogResult = True
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As Object, ByVal e As RoutedEventArgs)
        ' Skips ApplySettings, so the DoNotShowAgain choice is not saved on cancel.
        SelectedPrinterDriver = Converter.Auto
        DialogResult = False
    End Sub

    Private Sub ApplySettings()
        ' Saves the settings only when the value changed, so an unchanged choice causes no write.
        If My.Settings.ConvertDialogConvertProbablyFailsDoNotShowAgain <> DoNotShowAgain Then
            My.Settings.ConvertDialogConvertProbablyFailsDoNotShowAgain = DoNotShowAgain
            My.Settings.Save()
        End If
    End Sub
End Class
End Namespace
