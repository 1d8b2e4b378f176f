Imports System.Text
Imports MELVANIA.Documents.Mapping.FileTypes

Namespace Legacy

    ''' <summary>
    ''' Shared entry point for recognition. Status and Message belong to the calling thread and
    ''' describe only the last Include or Includeable run on that thread.
    ''' </summary>
    Public Class OCR

#Region "Flags"

        ''' <summary>Definiert aufgetretene Fehler und Warnungen bei der Ausführung einer Aktion eines OCR-Objektes.</summary>
        Enum Attribute

            ''' <summary>
            ''' Die Aktion eines OCR-Objektes wurde erfolgreich durchgeführt.
            ''' </summary>
            Ok = 0

            ''' <summary>
            ''' Die Aktion eines OCR-Objektes ist ausfehlgeschlagen.
            ''' </summary>
            Failed = 1

            ''' <summary>
            ''' Die Aktion eines auf mehrere Objekte/Items ausgeführte OCR-Objektes ist fehlgeschlagen.
            ''' </summary>
            Incomplete = 2

            ''' <summary>
            ''' Die Aktion eines OCR-Objektes wurde abgebrochen.
            ''' </summary>
            Canceled = 4

            ''' <summary>
            ''' Es ist kein Status gesetzt.
            ''' </summary>
            None = 8

            ''' <summary>
            ''' Dateityp nicht unterstützt.
            ''' </summary>
            NotSupported = 16

            ''' <summary>
            ''' Fehler beim Öffnen sind der speziellen Informationsebene des Engines aufgetreten.
            ''' </summary>
            FailedLoadFile = 32

            ''' <summary>
            ''' Die Erkennung ist fehlgeschlagen, erscheint in Kombination mit <see cref="FailedLoadFile" /> oder allein.
            ''' </summary>
            FailedRecognition = 64

            ''' <summary>
            ''' Zu OCRiesernde Datei exists nicht.
            ''' </summary>
            ErrorFileNotExists = 128

            ''' <summary>
            ''' Zu OCRiesernde Datei verfügt über Schreibschutzattribute.
            ''' </summary>
            ErrorFileReadOnly = 256

            ''' <summary>
            ''' OmniPage ist nicht installiert.
            ''' </summary>
            OmniPageNotInstalled = 512

            ''' <summary>
            ''' OmniPage wurde durch einen anderen Prozess verwendet.
            ''' </summary>
            OmniPageInvalid = 1024

            ''' <summary>
            ''' Microsoft Office Document Imaging ist nicht installiert.
            ''' </summary>
            ModiNotInstalled = 2048

        End Enum

#End Region

#Region "Enumerates"

        ''' <summary>
        '''     Identifiziert die eingesetzte OCR-Source
        ''' </summary>
        Enum Engine

            ''' <summary>
            '''     Die eingesetzte OCR-Source wird auf die OCR-Funktion. Bei Include wird versucht,
            '''     anhand der Dateiendung auf ein verstäntigen Engine zurückzugreifen.
            '''     Kann für Includeable verwendet werden, wenn die Fähigkeit eines Dateie OCR-isiert zu werden,
            '''     unabhängig vom Engine gehandelt wird.
            ''' </summary>
            ''' <remarks>siehe Includeable()</remarks>
            Auto = 0

            ''' <summary>
            '''     Die eingesetzte OCR-Source wird auf OmniPage fixiert
            ''' </summary>
            OmniPage = 1

            ''' <summary>
            '''     Die eingesetzte OCR-Source wird auf MODI fixiert
            ''' </summary>
            MODI = 2

        End Enum

#End Region

        ''' <summary>
        '''     Speichert den Status, des zuletzt ausgeführten Aktion (Include(), Cancel()) ab
        ''' </summary>
        <ThreadStatic()>
        Private Shared _status As Attribute = Attribute.None

        ''' <summary>
        '''     Nimmt eine allgemeine Informationen während des Arbeitsablaufs und Fehler auf.
        ''' </summary>
        <ThreadStatic()>
        Private Shared _message As New StringBuilder

#Region "Reset"

        ''' <summary>
        '''     Alle Statusinformationen werden gelöscht!
        ''' </summary>
        Private Shared Sub Reset()

            ' Assigning a new builder instead of clearing also gives each thread its own instance,
            ' because a ThreadStatic initializer runs only on the first thread that touches the
            ' class.
            _status = Attribute.None
            _message = New StringBuilder

        End Sub

#End Region

#Region "Status & Message"

        ''' <summary>
        '''     Gibt den aktuellen Status des OCR-Objekts an.
        ''' </summary>
        ''' <returns>
        '''     Status als <see cref="OCR.Attribute" />.
        ''' </returns>
        Public Shared ReadOnly Property Status As Attribute
            Get
                If _message Is Nothing Then Reset()
                Return _status
            End Get
        End Property

        ''' <summary>
        '''     Gibt zu letzt aufgetretene Nachricht an.
        ''' </summary>
        ''' <returns>
        '''     Nachricht als <see cref="String" />.
        ''' </returns>
        Public Shared ReadOnly Property Message As String
            Get
                If _message Is Nothing Then Reset()
                Return _message.ToString
            End Get
        End Property

        ''' <summary>
        '''     Erweitert, je nach Vorkommen eine Meldung.
        ''' </summary>
        Private Shared Sub MessageAppend(ByVal s As String)

            ' A line break goes only between entries, so appending "a" and then "b" gives "a" +
            ' NewLine + "b", with no leading blank line.
            If Not String.IsNullOrEmpty(_message.ToString) Then _message.Append(Environment.NewLine)
            _message.Append(s)

        End Sub

#End Region

#Region "Installation abhängigkeiten"

        ''' <summary>
        '''     Prüft, ob der Engine auf dem System installiert ist.
        ''' </summary>
        ''' <param name="egn">Beschreibt den Engine in dem Enum <see cref="OCR.Engine" />.</param>
        ''' <returns>Status als Boolean.</returns>
        Public Shared Function Installed(ByVal egn As OCR.Engine) As Boolean

            ' Auto has no case here, so Installed(Engine.Auto) always returns False.
            Select Case egn
                Case Engine.OmniPage : Return OmniPageHlp.OmniPage.GetInstance.Installed
                Case Engine.MODI : Return ModiHlp.DocumentImaging.GetInstance.Installed
            End Select

            Return False

        End Function

#End Region

#Region "Include"

        ''' <summary>
        '''     Führt die OCR-Vorgang anhand den angegebenen Dateipfaden.
        ''' </summary>
        ''' <param name="fns">Die OCR-Dateien als <see cref="IEnumerable(Of String)" />.</param>
        ''' <param name="egn">Identifiziert den OCR-Software.</param>
        ''' <returns>
        '''     Zurück gegebene Status ist wie folgt:
        '''     <list type="bullet">
        '''         <item>
        '''             Bei einer fehlerfreien Ausführung meldet die Methode als Return-Typ:
        '''             <see cref="Attribute.Ok" />.
        '''         </item>
        '''         <item>
        '''             Bei einer Teilweise Ausführung meldet die Methode als Return-Typ:
        '''             <see cref="Attribute.Incomplete" />. Zur klarstellung, ob ein Fehlercode
        '''             vorlag oder eine Meldung auftrat, kann die Eigenschaft
        '''             <see cref="Status()" /> und <seealso cref="Message()" />,
        '''             um genauere Informationen zu erhalten.
        '''         </item>
        '''         <item>
        '''             Bei einem Fehler meldet die Methode als Return-Typ: <see cref="Attribute.Failed" />.
        '''             Zur klarstellung, ob ein Fehlercode
        '''             vorlag oder eine Meldung auftrat, kann die Eigenschaft
        '''             <see cref="Status() " />und <seealso cref="Message()" />,
        '''             um genauere Informationen zu erhalten.
        '''         </item>
        '''         <item>Wird als Return-Typ <see cref="Attribute.Canceled " /> zurück gegeben, wurde
        '''         der Vorgang storniert.</item>
        ''' 
        '''     </list>
        ''' </returns>
        Public Shared Function Include(ByVal fns As IEnumerable(Of String), Optional ByVal egn As Engine = Engine.Auto) As Attribute

            ' One status per engine that was actually run; engines that received no files add
            ' nothing.
            Dim cache As New List(Of Attribute)
            Dim fnsOmniPage As New List(Of String)
            Dim fnsModi As New List(Of String)

            For Each fn As String In fns

                ' Includeable resets and writes Message for every file. A file can land in at most
                ' one list, because its generic type cannot be both Image and Tiff. Files accepted
                ' by neither engine are dropped without a status.
                If VerifyEngine(egn, Engine.OmniPage) AndAlso Includeable(fn, Engine.OmniPage) Then fnsOmniPage.Add(fn)
                If VerifyEngine(egn, Engine.MODI) AndAlso Includeable(fn, Engine.MODI) Then fnsModi.Add(fn)

            Next fn

            ' This has to come after the loop, otherwise the per-file Includeable messages would
            ' stay mixed into the recognition messages.
            Reset()

            ' Count is converted to Boolean, so any non-zero count runs the engine.
            If fnsOmniPage.Count Then cache.Add(IncludeOmniPage(fnsOmniPage.ToArray))
            If fnsModi.Count Then cache.Add(IncludeModi(fnsModi.ToArray))

            ' Equal results collapse into one. Ok from both engines gives one entry, so the result
            ' is Ok. Ok plus Failed gives two entries, so the result is Incomplete.
            cache = cache.Distinct.ToList
            Select Case cache.Count

                ' No file qualified for either engine, so this reports Ok even though nothing was
                ' recognised.
                Case 0 : _status = Attribute.Ok
                Case 1 : _status = cache.First
                Case Else : _status = Attribute.Incomplete

            End Select

            Return _status

        End Function

        ''' <summary>
        '''     Führt die OCR-Vorgang anhand den angegebenen Dateipfaden.
        ''' </summary>
        ''' <param name="fn">Die OCR-Datei als <see cref="String" />.</param>
        ''' <param name="egn">Identifiziert den OCR-Software.</param>
        ''' <returns>
        '''     Zurück gegebene Status ist wie folgt:
        '''     <list type="bullet">
        '''         <item>
        '''             Bei einer fehlerfreien Ausführung meldet die Methode als Return-Typ:
        '''             <see cref="Attribute.Ok" />.
        '''         </item>
        '''         <item>
        '''             Bei einer Teilweise Ausführung meldet die Methode als Return-Typ:
        '''             <see cref="Attribute.Incomplete" />. Zur klarstellung, ob ein Fehlercode
        '''             vorlag oder eine Meldung auftrat, kann die Eigenschaft
        '''             <see cref="Status()" /> und <seealso cref="Message()" />,
        '''             um genauere Informationen zu erhalten.
        '''         </item>
        '''         <item>
        '''             Bei einem Fehler meldet die Methode als Return-Typ: <see cref="Attribute.Failed" />.
        '''             Zur klarstellung, ob ein Fehlercode
        '''             vorlag oder eine Meldung auftrat, kann die Eigenschaft
        '''             <see cref="Status() " />und <seealso cref="Message()" />,
        '''             um genauere Informationen zu erhalten.
        '''         </item>
        '''         <item>Wird als Return-Typ <see cref="Attribute.Canceled " /> zurück gegeben, wurde
        '''         der Vorgang storniert.</item>
        ''' 
        '''     </list>
        ''' </returns>
        Public Shared Function Include(ByVal fn As String, Optional ByVal egn As Engine = Engine.Auto) As Attribute

            ' Wraps the single path in a one-element array and reuses the collection overload.
            Return Include(New String() {fn}, egn)

        End Function

#End Region

#Region "IncludeWorker"

        ''' <summary>
        ''' Führt die OCR-Erkennung mit Omnipage Pro X der als Parameter übergebenen Dateien durch.
        ''' </summary>
        ''' <returns>Liefert einen <see cref="Attribute"/>-Code als Rückgabe</returns>
        Private Shared Function IncludeOmniPage(ByVal arrFn As IEnumerable(Of String)) As Attribute

            ' Messages are appended for every item, including items that succeeded.
            Dim result As Attribute = Attribute.None

            Dim omr As New OmniPageHlp.OCR.PDF
            omr.Documents.Append(arrFn)

            result = omr.Recognize(False)

            For Each item As OmniPageHlp.Collection.DocumentItem In omr.Documents.Items

                MessageAppend(item.Message)

            Next item

            Return result

        End Function

        ''' <summary>
        ''' Führt die OCR-Erkennung mit Microsoft Office Document Imaging (MODI) anhand der übergebenen Dateiparameter durch.
        ''' </summary>
        ''' <returns>Liefert einen <see cref="Attribute"/>-Code als Rückgabe</returns>
        Private Shared Function IncludeModi(ByVal arrFn As String()) As Attribute

            Dim result As Attribute = Attribute.None

            ' A fresh instance has its own empty Documents list, so files from earlier calls are
            ' not recognised again.
            Dim modid As New ModiHlp.DocumentImaging
            modid.Documents.Append(arrFn)

            ' The MODI status becomes OCR.Attribute by its numeric value. Both enums use the same
            ' numbers; for example FailedOpenFile 32 arrives as FailedLoadFile.
            result = modid.Recognize()

            For Each item As ModiHlp.Collection.DocumentItem In modid.Documents.Items

                MessageAppend(item.Message)

            Next item

            Return result

        End Function

#End Region

#Region "Includeable"

        ''' <summary>
        '''     Prüft, ob die angegebene Datei OCR-isierar ist.
        ''' </summary>
        ''' <param name="fn">Die OCR-Datei als <see cref="String" />.</param>
        ''' <param name="egn">Kriterien-Doku: Identifiziert den OCR-Software.</param>
        ''' <value>
        '''     Der OCR-Versuch anhand der angegebenen Datei.
        ''' </value>
        ''' <returns>
        '''     <list type="table">
        '''         <item>
        '''             <term>True</term> <description>= versucht wird es zu OCR-isieren.</description>
        '''         </item>
        '''         <item>
        '''             <term>False</term>
        '''             <description>= kann natürlich auch vorkommen, der Enginge ist nicht installiert,
        '''             Endung unbekannt oder wird nicht unterstützt.</description>
        '''         </item>
        '''     </list>
        ''' </returns>
        Public Shared ReadOnly Property Includeable(ByVal fn As String, Optional ByVal egn As Engine = Engine.Auto) As Boolean

            Get

                ' Calling this clears the Status and Message left by an earlier Include on the
                ' same thread.
                Reset()

                Dim result As Boolean = False
                Dim installed As Boolean = False
                Dim supported As Boolean = False

                ' Gives the dotted, upper-cased suffix, so "scan.tif" becomes ".TIF". A null path
                ' throws here.
                Dim ext As String = System.IO.Path.GetExtension(fn).ToUpper

                ' INFO: OCR durch Omnipage
                If VerifyEngine(egn, Engine.OmniPage) AndAlso
                    VerifyFile(fn, GenericType.Image) Then

                    installed = OmniPageHlp.OmniPage.GetInstance.Installed
                    supported = OmniPageHlp.OmniPage.GetInstance.SuppoertedFilesRecognition.Contains(ext)

                    If Not installed Then MessageAppend(My.Resources.OmniPageNotInstalled)
                    ' An installed engine answers with its own extension list. A missing engine
                    ' always yields False.
                    result = If(Not installed, False, supported)

                End If

                ' INFO: OCR durch Modi
                If VerifyEngine(egn, Engine.MODI) AndAlso
                    VerifyFile(fn, GenericType.Tiff) Then

                    installed = ModiHlp.DocumentImaging.GetInstance.Installed
                    supported = ModiHlp.DocumentImaging.GetInstance.SupportedFiles.Contains(ext)

                    If Not installed Then MessageAppend(My.Resources.ModiNotInstalled)
                    result = If(Not installed, False, supported)

                End If

                ' Exactly one of these two messages is appended for each call.
                If result Then MessageAppend(String.Format(My.Resources.OcrIncludeable, fn))
                If Not result Then MessageAppend(String.Format(My.Resources.OcrNotIncludeable, fn))

                Return result

            End Get

        End Property

#End Region

        Private Shared ReadOnly Property VerifyFile(ByVal fn As String, ByVal ft As GenericType) As Boolean

            Get

                ' Any type other than Image or Tiff falls out of the Get without a Return and
                ' yields False.
                Select Case ft

                    Case GenericType.Image : Return Types.GetGenericTypeByFilePath(fn) = GenericType.Image
                    Case GenericType.Tiff : Return Types.GetGenericTypeByFilePath(fn) = GenericType.Tiff

                End Select

            End Get

        End Property

        Private Shared ReadOnly Property VerifyEngine(ByVal egn1 As Engine, ByVal egn2 As Engine) As Boolean

            Get

                ' Auto matches every engine. (Auto, MODI) is True, while (OmniPage, MODI) is
                ' False.
                Return egn1 = Engine.Auto OrElse egn1 = egn2

            End Get

        End Property

    End Class

End Namespace
