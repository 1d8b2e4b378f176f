Namespace OmniPageHlp.Status

  ''' <summary>
  '''     Definiert all erweiterte Status-Informationen eines OcrObjektes.
  ''' </summary>
  Public Enum Attribute

    ''' <summary>
    '''     Die zuvor gesetzte Eigenschaft <see cref="OmniPageHlp.Collection.DocumentItem.FileStatus" /> kann nicht definiert werden oder es liegt keine derzeit gültige Zuordnung vor.
    ''' </summary>
    None = 8

    ''' <summary>
    '''     Die Erkennung ist fehlgeschlagen, erscheint in Kombination mit <see cref="FailedOpenFile" /> oder allein.
    ''' </summary>
    FailedRecognition = 64
    
    ''' <summary>
    '''     Die OCR-Vorgang wurde erfolgreich beendet.
    ''' </summary>
    Ok = 0

    ''' <summary>
    '''     Die Option auf eine bearbeitbare Form der Datei oder der Hintergrund kann nicht durchgeführt werden.
    ''' </summary>
    Failed = 1

    ''' <summary>
    '''     Das Attribut definiert und identifiziert ein TeilweiseOk auf eine bearbeitbare Form der Datei oder der Hintergrund durchgeführt werden konnte.
    ''' </summary>
    Incomplete = 2

    ''' <summary>
    '''     Die Eigenschaft <see cref="OmniPageHlp.Collection.DocumentItem.FileStatus" /> ist bereits zuvor abgebrochen worden.
    ''' </summary>
    Canceled = 4
    
    ''' <summary>
    '''     Die Datei wurde nicht unterstützt.
    ''' </summary>
    NotSupported = 16
    
    ''' <summary>
    '''     Die Verbindung zum Document Imaging kann nicht durchgestellt werden.
    ''' </summary>
    FailedOpenFile = 32

    ''' <summary>
    '''     Die OCR-Datei konnte nicht verarbeitet werden.
    ''' </summary>
    FailedExportFile = 128

      ''' <summary>
      '''     Zu OCRiesernde Datei exists nicht.
      ''' </summary>
      ErrorFileNotExists = 256

      ''' <summary>
      '''     Zu OCRiesernde Datei verfügt über
      '''     Schreibschutzattribute.
      ''' </summary>
      ErrorFileReadOnly = 512


      ''' <summary>
      '''     OmniPage ist nicht installiert.
      ''' </summary>
      OmniPageNotInstalled = 1024

      ''' <summary>
      '''     Der Schlüssel zur Benutzung des OCR-Moduls ist leider ungültig oder wurde vom Administrator deaktiviert.
      ''' </summary>
      OmniPageInvalid = 2048

      ''' <summary>
      ''' OmniPage wurde durch den Prozess verwendet.
      ''' </summary>
      OmniPageBusy = 4096

  End Enum

End Namespace
