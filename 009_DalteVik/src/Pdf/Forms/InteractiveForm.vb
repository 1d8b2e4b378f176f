' Turns custom XMP metadata stored in a PDF into form behaviour on top of the base form wrapper:
' field sizes, multiline text boxes, list items and e-mail submit scripts.
' AcceptExtendedProperties reads the prefixed metadata once, applies the per-field settings
' through AcceptFormFields, then attaches mailDoc scripts through AcceptFormButtonsToSubmitButtons
' to buttons whose names start with "TALDENOSubmit". CreateSumbitButtonFromShape creates those
' buttons beforehand: a submit and a finalize button over a GUID marker text, which is then
' erased. Other helpers turn checkbox groups into radio buttons, attach regex validation scripts
' and set checkbox borders, and every script value passes through EncodeJavaScriptString.
Imports Aspose.Pdf.Facades
Imports DalteVik.Aspose.Pdf
Imports MELVANIA.Diagnostics.Logging
Imports System.Drawing
Imports MELVANIA.Collections
Imports System.Text
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Pdf.Xmp
Imports MELVANIA.Documents.Pdf.Forms

Namespace Pdf.Forms

    Public Class InteractiveForm
        Inherits Form

        'NOTE: Don´t change the constructors
#Region " Constructors / Destructors"

        Friend Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal filePath As String)
            MyBase.New(filePath)
        End Sub

        Public Sub New(ByVal s As IO.Stream)
            MyBase.New(s)
        End Sub

        Public Sub New(ByVal doc As Document)
            MyBase.New(doc)
        End Sub

        ''' <summary>
        ''' Friend overload that takes the Aspose document directly; CreateDocument uses it to wrap
        ''' a new, empty document.
        ''' </summary>
        Friend Sub New(ByVal doc As Aspose.Pdf.Document)
            MyBase.New(doc)
        End Sub

        ''' <summary>
        ''' Builds the form over a new empty Aspose document and passes it through Owning before
        ''' returning it.
        ''' </summary>
        Public Shared Function CreateDocument() As InteractiveForm
            Return Owning(New InteractiveForm(New Aspose.Pdf.Document()))
        End Function

#End Region

#Region " Accept settings stored in extended document properties"
        ''' <summary>
        ''' Returns False only when an exception escapes one of the accept steps. When no prefixed
        ''' metadata exists it returns True and changes nothing. Field settings are applied before
        ''' the submit scripts.
        ''' </summary>
        Public Function AcceptExtendedProperties() As Boolean
            Dim result As Boolean = True

            Try
                'Setting submit buttons on click
                Dim mRelevantMetaData As IEnumerable(Of IXmpValue) = GetRelevantMetadata()
                ' GetRelevantMetadata returns an array, so Count here and the repeated
                ' enumerations below reuse one snapshot.
                If mRelevantMetaData IsNot Nothing AndAlso mRelevantMetaData.Count > 0 Then
                    AcceptFormFields(mRelevantMetaData)
                    AcceptFormButtonsToSubmitButtons(mRelevantMetaData)
                End If
            Catch ex As System.Exception
                result = False
                Logger.Log(ex)
            End Try

            Return result
        End Function

        ''' <summary>
        ''' The first entry that the comparer matches against key wins, and later duplicates are
        ''' ignored. Returns Nothing when no entry matches.
        ''' </summary>
        Private Function GetExtendedPropertyValue(ByVal metadata As IEnumerable(Of IXmpValue), ByVal key As String) As Object
            Dim mComparer As New StartsWithEqualityComparer(StringComparison.OrdinalIgnoreCase)
            Dim mProperty As IXmpValue = metadata.FirstOrDefault(Function(x) mComparer.Equals(x.Name, key))
            Return If(mProperty IsNot Nothing, mProperty.Value, Nothing)
        End Function

        Private Function GetExtendedPropertyValueAsString(ByVal metadata As IEnumerable(Of IXmpValue), ByVal key As String) As String
            Dim value As Object = Me.GetExtendedPropertyValue(metadata, key)
            Return If(value IsNot Nothing, Convert.ToString(value), Nothing)
        End Function

        Private Function GetExtendedPropertyValueAsDouble(ByVal metadata As IEnumerable(Of IXmpValue), ByVal key As String) As Double?
            Dim value As Object = Me.GetExtendedPropertyValue(metadata, key)
            Return If(value IsNot Nothing, Convert.ToDouble(value), New Double?())
        End Function

        Private Sub AcceptFormFields(ByVal metadata As IEnumerable(Of IXmpValue))
            For Each formfield In Me.Fields
                If formfield IsNot Nothing Then

                    'Setting field size if stored in document properties
                    Dim widthValue As Double? = Me.GetExtendedPropertyValueAsDouble(metadata, String.Format(Constants.CUSTOM_PROPERTY_FIELD_WIDTH, formfield.PartialName))
                    Dim heightValue As Double? = Me.GetExtendedPropertyValueAsDouble(metadata, String.Format(Constants.CUSTOM_PROPERTY_FIELD_HEIGHT, formfield.PartialName))
                    ' A missing value becomes -1, which SetFieldSize treats as "leave this edge
                    ' alone". For example, width 5 with no height calls SetFieldSize(field, 5,
                    ' -1).
                    Me.SetFieldSize(formfield, If(widthValue, -1), If(heightValue, -1))

                    'Setting multiline on 
                    If (heightValue.HasValue AndAlso heightValue.Value > 0.5) Then
                        Dim mTextBox As MELVANIA.Documents.Pdf.Forms.ITextBox = TryCast(formfield, MELVANIA.Documents.Pdf.Forms.ITextBox)
                        If (mTextBox IsNot Nothing) Then
                            mTextBox.IsMultiline = True
                            mTextBox.IsScrollable = False
                        End If
                    End If

                    'Select only metadata that starts with the custom field property prefix
                    ' Custom meta data for fields to add listitems to
                    Dim mValuesToAccept = (From x As IXmpValue In metadata Where x.Name.StartsWith(String.Format(Constants.CUSTOM_PROPERTY_PREFIX_FORMAT + Constants.CUSTOM_PROPERTY_FIELD_LIST_MAPPING_SUFFIX, formfield.PartialName), StringComparison.Ordinal))
                    ' The query is lazy and matches names case-sensitively against the
                    ' list-mapping prefix built from PartialName. AcceptFieldListItems receives
                    ' FullName and rebuilds the same prefix from its last dot-separated segment to
                    ' strip it off.
                    Me.AcceptFieldListItems(formfield.FullName, mValuesToAccept)

                End If
            Next
        End Sub

        ''' <summary>
        ''' Handles every argument even after one fails and returns False if any single call fails.
        ''' A Nothing list returns True.
        ''' </summary>
        Friend Function CreateSumbitButtonFromShape(ByVal args As List(Of Arguments.CreateSumbitButtonFromShapeArguments)) As Boolean
            Dim ret As Boolean = True

            If args IsNot Nothing Then
                For Each arg As Arguments.CreateSumbitButtonFromShapeArguments In args
                    If Not CreateSumbitButtonFromShape(arg) Then
                        If ret Then ret = False
                    End If
                Next
            End If

            Return ret
        End Function

        Friend Function CreateSumbitButtonFromShape(ByVal arg As Arguments.CreateSumbitButtonFromShapeArguments) As Boolean
            Dim ret As Boolean = True

            Try
                If arg IsNot Nothing AndAlso arg.Shape IsNot Nothing Then
                    ' The first occurrence of the GUID text is the anchor for both buttons. When
                    ' it is not found, no buttons are added, but the GUID text is still removed
                    ' below.
                    Dim mTextFragment As DalteVik.Pdf.Text.TextFragment = Me.FindText(arg.GUID).FirstOrDefault()
                    If mTextFragment IsNot Nothing Then

                        Dim formEditor As New Aspose.Pdf.Facades.FormEditor
                        formEditor.BindPdf(Me.Document)

                        formEditor.SubmitFlag = SubmitFormFlag.Pdf

                        ' The button's lower-left corner is the text fragment's lower-left corner,
                        ' and the shape's size is added to it. For example, a fragment at
                        ' (100,200) with an 80x20 shape gives (100,200)-(180,220).
                        Dim btnSend As Boolean = formEditor.AddField(Aspose.Pdf.Facades.FieldType.PushButton,
                                                                     "TALDENOSubmit" & arg.GUID,
                                                                     mTextFragment.PageNumber,
                                                                     mTextFragment.Rectangle.LowerLeftX,
                                                                     mTextFragment.Rectangle.LowerLeftY,
                                                                     mTextFragment.Rectangle.LowerLeftX + arg.Shape.Width,
                                                                     mTextFragment.Rectangle.LowerLeftY + arg.Shape.Height)
                        ' The finalize button and all scripts are added only when the submit
                        ' button was created.
                        If btnSend = True Then

                            ' The caption is set by looking the new button up by full name in
                            ' Me.Document, case-insensitively.
                            SetFieldCaption("TALDENOSubmit" & arg.GUID, arg.SubmitCaption)

                            'Try to create a second button which looks like the original, see
                            ' - Handling change events with JavaScript without scripts embedded in a PDF, see here: https://docs.aspose.com/display/pdfjava/Handling+Change+Events+with+JavaScript
                            ' - Create a invisible button, see here: https://docs.aspose.com/display/pdfjava/Invisible+Button

                            formEditor.AddField(Aspose.Pdf.Facades.FieldType.PushButton,
                                                "TALDENOFinalize" & arg.GUID,
                                                mTextFragment.PageNumber,
                                                mTextFragment.Rectangle.LowerLeftX,
                                                mTextFragment.Rectangle.LowerLeftY,
                                                mTextFragment.Rectangle.LowerLeftX + arg.Shape.Width,
                                                mTextFragment.Rectangle.LowerLeftY + arg.Shape.Height)

                            ' The finalize script sets every field read-only, then hides the
                            ' finalize button and shows the submit button. The submit button is
                            ' unlocked after the loop because the loop also locks it.
                            Dim fieldScript As New StringBuilder()
                            With fieldScript
                                .Append("for(var i = 0; i < this.numFields; i++)")
                                .Append("{")
                                .Append("  var fname = this.getNthFieldName(i);")
                                .Append("  var f = this.getField(fname);")
                                .Append("  f.readonly = true;")
                                .Append("}")
                                .Append("this.getField(""TALDENOFinalize" & arg.GUID & """).display=display.hidden;")
                                .Append("this.getField(""TALDENOSubmit" & arg.GUID & """).display=display.visible;")
                                .Append("this.getField(""TALDENOSubmit" & arg.GUID & """).readonly = false;")
                            End With
                            ' Attaches the script to the finalize button, which lies at the same
                            ' rectangle as the submit button.
                            formEditor.SetFieldScript("TALDENOFinalize" & arg.GUID, fieldScript.ToString())

                            SetFieldCaption("TALDENOFinalize" & arg.GUID, arg.FinalizeCaption)

                            Dim pdfEditor As New Aspose.Pdf.Facades.PdfContentEditor(Me.Document)

                            ' Registers a document action under the "DO" event name. It hides the
                            ' submit button whenever the finalize button is visible, so an
                            ' unfinalized form shows only the finalize button at that spot.
                            pdfEditor.AddDocumentAdditionalAction(
                                                               "DO",
                                                               "if(this.getField(""TALDENOFinalize" & arg.GUID & """).display==display.visible)" &
                                                               "{ this.getField(""TALDENOSubmit" & arg.GUID & """).display=display.hidden;}")


                        End If
                    End If

                    ' Runs whether or not buttons were created and erases the GUID marker text
                    ' from the page. Blank GUIDs are skipped.
                    If Not String.IsNullOrWhiteSpace(arg.GUID) Then

                        ' This is a separate editor instance from the one used for the document
                        ' action above.
                        Dim pdfEditor As New Aspose.Pdf.Facades.PdfContentEditor
                        pdfEditor.BindPdf(Me.Document)

                        'Remove watermark
                        pdfEditor.ReplaceText(arg.GUID, String.Empty)

                    End If
                End If
            Catch ex As System.Exception
                ' Any failure makes this argument count as failed in the list overload, and the
                ' exception is logged.
                ret = False
                Logger.Log(ex)
            End Try

            Return ret
        End Function

        ''' <summary>
        ''' Missing properties come back as Nothing, which EncodeJavaScriptString turns into an
        ''' empty string, so the script always receives four string literals.
        ''' </summary>
        Private Sub AcceptFormButtonsToSubmitButtons(ByVal metadata As IEnumerable(Of IXmpValue))
            Dim fieldSubmitTo As String = Me.GetExtendedPropertyValueAsString(metadata, Constants.CUSTOM_PROPERTY_SUBMIT_TO)
            Dim fieldSubmitCC As String = Me.GetExtendedPropertyValueAsString(metadata, Constants.CUSTOM_PROPERTY_SUBMIT_CC)
            Dim fieldSubmitSubject As String = Me.GetExtendedPropertyValueAsString(metadata, Constants.CUSTOM_PROPERTY_SUBMIT_SUBJECT)
            Dim fieldSubmitBody As String = Me.GetExtendedPropertyValueAsString(metadata, Constants.CUSTOM_PROPERTY_SUBMIT_BODY)

            Try
                Dim formEditor As New Aspose.Pdf.Facades.FormEditor()
                formEditor.BindPdf(Me.Document)

                For Each pdfField In Document.Form.Fields
                    If TypeOf pdfField Is Aspose.Pdf.Forms.ButtonField Then
                        ' The name is matched by prefix, ignoring case, so each "TALDENOSubmit"
                        ' button with its GUID suffix gets the script. Finalize buttons do not
                        ' match.
                        If pdfField.FullName.StartsWith("TALDENOSubmit", StringComparison.OrdinalIgnoreCase) Then
                            Dim submitScript As New StringBuilder
                            With submitScript
                                .Append("var cToAddr = """ & EncodeJavaScriptString(fieldSubmitTo) & """;")
                                .Append("var cCCAddr = """ & EncodeJavaScriptString(fieldSubmitCC) & """;")
                                .Append("var cSubLine = """ & EncodeJavaScriptString(fieldSubmitSubject) & """;")
                                .Append("var cBody = """ & EncodeJavaScriptString(fieldSubmitBody) & """;")

                                ' With bUI true, mailDoc opens the mail dialog prefilled with the
                                ' recipients, subject and body instead of sending silently.
                                .Append("this.mailDoc({")
                                .Append("bUI: true,")
                                .Append("cTo:        cToAddr,")
                                .Append("cCc:        cCCAddr,")
                                .Append("cSubject:   cSubLine,")
                                .Append("cMsg:       cBody")
                                .Append("});")
                            End With
                            formEditor.SetFieldScript(pdfField.FullName, submitScript.ToString())
                        End If
                    End If
                Next
            Catch ex As System.Exception
                ' Failures are only logged here, so AcceptExtendedProperties still returns True.
                Logger.Log(ex)
            End Try

        End Sub

        ''' <summary>
        ''' name is the field's FullName. Each metadata entry becomes one list option.
        ''' </summary>
        Private Sub AcceptFieldListItems(ByVal name As String, ByVal metadata As IEnumerable(Of IXmpValue))
            ' An empty sequence exits early, which leaves the field's list untouched.
            If metadata IsNot Nothing AndAlso metadata.Count = 0 Then
                Exit Sub
            End If

            Dim mOptionCollection As New OptionCollection
            ' The prefix length is computed from the last segment of the full name. For example,
            ' "form.Country" uses "Country", and with a 20-character prefix a property named
            ' prefix + "DE" yields the lookup "DE".
            Dim mPropertyPrefixLength As Integer = String.Format(Constants.CUSTOM_PROPERTY_PREFIX_FORMAT + Constants.CUSTOM_PROPERTY_FIELD_LIST_MAPPING_SUFFIX, name.Substring(name.LastIndexOf("."c) + 1)).Length
            For Each mProperty As IXmpValue In metadata
                Dim mLookup As String = mProperty.Name.Substring(mPropertyPrefixLength)
                ' The property value is the first argument and the name suffix is the second.
                mOptionCollection.Add(Convert.ToString(mProperty.Value), mLookup)
            Next

            Try
                ' A missing field is logged as a warning. Other exceptions propagate to
                ' AcceptExtendedProperties.
                Me.AddListItems(name, mOptionCollection)
            Catch ex As FieldNotFoundException
                Logger.Log(ex, LogLevel.Warning)
            End Try

        End Sub

        ''' <summary>
        ''' True only when a document is bound and at least one metadata key matches the custom
        ''' prefix.
        ''' </summary>
        Private Function ContainsRelevantExtendedProperties() As Boolean
            Return Me.Document IsNot Nothing AndAlso (Me.GetRelevantMetadata().Count > 0)
        End Function

        Private Function GetRelevantMetadata() As IEnumerable(Of IXmpValue)
            Dim mComparer As New StartsWithEqualityComparer(StringComparison.OrdinalIgnoreCase)
            ' Selects the values of all metadata entries whose key the comparer matches with the
            ' custom prefix. ToArray materialises the result so callers can count and enumerate it
            ' repeatedly.
            Return (From x In Me.DocumentMetadata Where mComparer.Equals(x.Key, Constants.CUSTOM_PROPERTY_PREFIX) Select x.Value).ToArray()
        End Function

#End Region

#Region " Field handling "

        ''' <exception cref="ArgumentOutOfRangeException">In case width or height is smaller than -1</exception>
        Friend Shared Sub SetFieldSize(ByVal field As IField, Optional ByVal width As Double = -1, Optional ByVal height As Double = -1)
            ' Exactly -1 means "ignore this dimension". Values between -1 and 0 are accepted, and
            ' ConvertCentimeterToPoints uses their absolute value, so -0.5 acts as 0.5 cm.
            If width < -1 Then Throw New ArgumentOutOfRangeException("width", width, "Must be greater than 0 or -1 for ignoring")
            If height < -1 Then Throw New ArgumentOutOfRangeException("height", height, "Must be greater than 0 or -1 for ignoring")

            If width <> -1 OrElse height <> -1 Then
                Try
                    ' The page crop box is the limit used for clamping below.
                    Dim mParentCropBox As IRectangle = field.Page.GetRectangle(True)

                    ' Converts the centimetre inputs to points using
                    ' CNST_POINTS_PER_CENTIMETER_72.
                    If width <> -1 Then width = ConvertCentimeterToPoints(width, CNST_POINTS_PER_CENTIMETER_72)
                    If height <> -1 Then height = ConvertCentimeterToPoints(height, CNST_POINTS_PER_CENTIMETER_72)

                    ' The left and top edges stay fixed, so the field grows right and down. For
                    ' example, a field spanning Y 600 to 620 with a height of h points gets a new
                    ' lower edge of 620 − h and keeps its top at 620.
                    Dim mTargetRect As MELVANIA.Documents.Pdf.IRectangle = New MELVANIA.Documents.Pdf.Rectangle(field.Rectangle.LowerLeftX,
                                                                                              If(height = -1, field.Rectangle.LowerLeftY, field.Rectangle.UpperRightY - height),
                                                                                              If(width = -1, field.Rectangle.UpperRightX, field.Rectangle.LowerLeftX + width),
                                                                                              field.Rectangle.UpperRightY)

                    ' When the new right edge exceeds the crop box width, it is pulled back to the
                    ' crop box's right edge. The next line does the same for the top edge against
                    ' the crop box height.
                    If width > -1 AndAlso mTargetRect.UpperRightX > mParentCropBox.GetWidth() Then mTargetRect = New MELVANIA.Documents.Pdf.Rectangle(mTargetRect.LowerLeftX, mTargetRect.LowerLeftY, mParentCropBox.UpperRightX, mTargetRect.UpperRightY)
                    If height > -1 AndAlso mTargetRect.UpperRightY > mParentCropBox.GetHeight() Then mTargetRect = New MELVANIA.Documents.Pdf.Rectangle(mTargetRect.LowerLeftX, mTargetRect.LowerLeftY, mTargetRect.UpperRightX, mParentCropBox.UpperRightY)

                    ' The rectangle is assigned last, so any exception before this leaves the
                    ' field unchanged and is only logged.
                    field.Rectangle = mTargetRect
                Catch ex As System.Exception
                    Logger.Log(ex)
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Sets the caption on every field whose full name matches, ignoring case. ToList takes a
        ''' snapshot first. A matched field that is not a ButtonField makes DirectCast throw, and no
        ''' match does nothing.
        ''' </summary>
        Private Sub SetFieldCaption(ByVal fieldName As String, ByVal caption As String)
            Me.Document.Form.Fields.Where(Function(field As Aspose.Pdf.Forms.Field) String.Equals(field.FullName, fieldName, StringComparison.OrdinalIgnoreCase)).ToList().ForEach(Sub(field As Aspose.Pdf.Forms.Field)
                                                                                                                                                                                                DirectCast(field, Aspose.Pdf.Forms.ButtonField).NormalCaption = caption
                                                                                                                                                                                            End Sub)
        End Sub

        ''' <summary>
        ''' Zero returns 0. Negative input is converted by its absolute value.
        ''' </summary>
        Private Shared Function ConvertCentimeterToPoints(ByVal centimeter As Double, ByVal pointsPerCentimeter As Double) As Double
            If centimeter = 0 Then Return 0
            Return Global.System.Math.Abs(centimeter) * pointsPerCentimeter
        End Function

        ''' <summary>
        ''' Escapes text for use inside a double- or single-quoted JavaScript literal. Nothing or an
        ''' empty string yields an empty string. For example, a"b becomes a\"b.
        ''' </summary>
        Private Shared Function EncodeJavaScriptString(ByVal value As String) As String
            If String.IsNullOrEmpty(value) Then Return String.Empty
            Dim sb As New StringBuilder(value.Length)
            For Each c As Char In value
                Select Case c
                    Case "\"c
                        sb.Append("\\")
                    Case """"c
                        sb.Append("\""")
                    Case "'"c
                        sb.Append("\'")
                    Case ControlChars.Cr
                        sb.Append("\r")
                    Case ControlChars.Lf
                        sb.Append("\n")
                    Case ControlChars.Tab
                        sb.Append("\t")
                    Case Else
                        If Char.IsControl(c) OrElse c = ChrW(&H2028) OrElse c = ChrW(&H2029) Then
                            sb.Append("\u").Append(AscW(c).ToString("x4"))
                        Else
                            sb.Append(c)
                        End If
                End Select
            Next
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' Each group is a DocumentProperties collection whose FormProperty entries name the
        ''' checkboxes to merge. Returns False for a Nothing input or when any step throws.
        ''' </summary>
        Friend Function ConvertToRadioButton(ByVal radioButtonGroups As IEnumerable(Of DocumentProperties)) As Boolean
            If radioButtonGroups Is Nothing Then Return False
            Dim mReturnStatus As Boolean = True

            Try
                'Iterate over all radio button groups
                For Each radioButtonGroup In radioButtonGroups
                    'Remember all checkboxes wich has to be grouped
                    Dim checkboxes As New List(Of Aspose.Pdf.Forms.CheckboxField)

                    For Each radioButtonGroupProperty As FormProperty In radioButtonGroup.OfType(Of FormProperty)

                        'Get the control by its name from the document
                        Dim checkBox As Aspose.Pdf.Forms.CheckboxField = Nothing
                        ' Only fields that exist and are checkboxes are collected and deleted.
                        ' Other names are skipped and left in the form.
                        If Me.ContainsField(radioButtonGroupProperty.RelevantControlName) Then checkBox = TryCast(Me.GetField(radioButtonGroupProperty.RelevantControlName), Aspose.Pdf.Forms.CheckboxField)
                        If checkBox IsNot Nothing Then
                            'Add the checkbox and delete it from the form
                            checkboxes.Add(checkBox)
                            ' The checkbox is removed before the radio button exists, so a later
                            ' exception leaves it deleted.
                            Me.Document.Form.Delete(checkBox)
                        End If
                    Next

                    'Don´t proceed if there are no checkboxes
                    If checkboxes.Count = 0 Then Continue For

                    'Create a new radiobutton for grouping
                    Dim radioButton As New Aspose.Pdf.Forms.RadioButtonField(Document)
                    ' The group name is the Value of the group's first entry, whatever its type.
                    radioButton.PartialName = radioButtonGroup.FirstOrDefault()?.Value
                    radioButton.Border = New Aspose.Pdf.Annotations.Border(radioButton)
                    radioButton.Border.Style = Aspose.Pdf.Annotations.BorderStyle.Solid
                    radioButton.Characteristics.Border = Color.Black
                    radioButton.DefaultAppearance.TextColor = System.Drawing.Color.Black

                    For Each checkbox In checkboxes
                        'Foreach checkbox add a new radiobutton option with similar properties
                        Dim radioButtonOption As New Aspose.Pdf.Forms.RadioButtonOptionField(Me.Document.Pages(checkbox.PageIndex), checkbox.Rect)
                        radioButtonOption.Name = checkbox.PartialName
                        radioButtonOption.OptionName = checkbox.PartialName
                        radioButtonOption.Style = Aspose.Pdf.Forms.BoxStyle.Circle
                        radioButtonOption.Border = New Aspose.Pdf.Annotations.Border(radioButtonOption)
                        radioButtonOption.Border.Style = Aspose.Pdf.Annotations.BorderStyle.Solid
                        radioButtonOption.Characteristics.Border = Color.Black
                        radioButtonOption.DefaultAppearance.TextColor = System.Drawing.Color.Black
                        radioButton.Add(radioButtonOption)
                    Next

                    ' The first checked checkbox wins. A null entry counts as unchecked.
                    Dim checkedcheckbox As Aspose.Pdf.Forms.CheckboxField = checkboxes.FirstOrDefault(Function(m) m?.Checked)
                    If checkedcheckbox IsNot Nothing Then
                        ' Selected is 1-based. For example, if the third checkbox was checked,
                        ' Selected becomes 3.
                        radioButton.Selected = checkboxes.IndexOf(checkedcheckbox) + 1
                    End If

                    Document.Form.Add(radioButton)

                    FormEditor.DecorateField(radioButton.FullName)

                    checkboxes.Clear()
                Next

            Catch ex As System.Exception
                mReturnStatus = False
            End Try

            Return mReturnStatus
        End Function

        ''' <summary>
        ''' For each FormProperty whose control exists, attaches a validation script that tests the
        ''' entered value against the stored regex and shows an alert naming the field on mismatch.
        ''' Returns False for Nothing input or on any exception.
        ''' </summary>
        Friend Function SetFieldRegPatternValidation(ByVal regPatterns As IEnumerable(Of DocumentProperty)) As Boolean
            If regPatterns Is Nothing Then Return False
            Dim mReturnStatus As Boolean = True

            Try
                For Each regPattern As FormProperty In regPatterns.OfType(Of FormProperty)
                    Dim field As Aspose.Pdf.Annotations.WidgetAnnotation = Nothing
                    If Me.ContainsField(regPattern.RelevantControlName) Then field = Me.GetField(regPattern.RelevantControlName)
                    If field Is Nothing Then Continue For

                    Dim scriptBuilder As New System.Text.StringBuilder
                    With scriptBuilder
                        .Append("var pattern = new RegExp(); ")                                 'Create a new pattern with javascript
                        ' Escaping keeps backslashes intact. For example, the pattern \d+ is
                        ' written as "\\d+", which JavaScript reads back as \d+.
                        .Append("pattern.compile(""" & EncodeJavaScriptString(regPattern.Value.ToString()) & """);")    'Enter the current regex from document property
                        .Append("if(pattern.test(event.value) == false) ")                      'Check if current value passes the regex check
                        .Append("{app.alert(""" & EncodeJavaScriptString(String.Format(My.Resources.Resources.strManipulationPdfFormRegPatternValidationError, field.FullName)) & """);}") 'if not show message
                    End With

                    ' This replaces any validation action the field already had.
                    field.Actions.OnValidate = New Aspose.Pdf.Annotations.JavascriptAction(scriptBuilder.ToString())
                Next
            Catch ex As System.Exception
                mReturnStatus = False
            End Try

            Return mReturnStatus
        End Function

        Friend Sub SetCheckBoxBorderColor()
            'Set the borders of checkboxes to black to avoid containing the cross mark when field are converted
            For Each item As Aspose.Pdf.Forms.CheckboxField In Me.Document.Form.Fields.OfType(Of Aspose.Pdf.Forms.CheckboxField)
                ' Covers every checkbox field currently in the form, and only the border colour
                ' changes.
                item.Characteristics.Border = Color.Black
            Next
        End Sub

#End Region

    End Class

End Namespace
