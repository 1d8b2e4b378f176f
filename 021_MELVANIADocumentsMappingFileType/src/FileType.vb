''' <summary>
''' Lists file formats as an enum whose values are implicit and sequential from None = 0, so PdfPdf
''' is 1, WordDoc 2 and CellsXls 12, with regions only grouping the source. A FileTypeInfo attribute
''' pairs a member with a MIME type and an extension, but only None, PdfPdf, WordRtf, PlainTxt,
''' WebHtml and WebXml carry one, plus the Pdf, Rtf and Html aliases. The short names at the end
''' share their targets' values, so converting between number and enum gives one value for both
''' names.
''' </summary>
Public Enum FileType
    <FileTypeInfo("application/octet-stream", "", True)>
    None

    #Region "Pdf Types"

    <FileTypeInfo("application/pdf", ".pdf", True)>
    PdfPdf

    #End Region

    #Region "Microsoft Word Types"

    WordDoc ' Word Document 97 - 2003 
    WordDot
    WordDocx
    WordDotx
    ''' <summary>
    ''' Attributes belong to each declared field, so the Rtf alias at the end needs its own copy to
    ''' report the same data under its own name.
    ''' </summary>
    <FileTypeInfo("text/rtf", ".rtf", True)>
    WordRtf
    WordWbk
    WordOdt
    WordOtt
    WordXml
    WordDocm

    #End Region

    #Region "Microsoft Excel Types"

    CellsXls ' Excel Spreadsheet 97 - 2003
    CellsXlt
    CellsXlsx
    CellsXltx
    CellsXlm
    CellsXlsm
    CellsXltm

    CellsXlb
    CellsXlsb

    CellsCsv
    CellsOds
    CellsOts

    #End Region

    #Region "Microsoft Powerpoint Types"

    SlidesPpt ' Powerpoint Slideshow 97 - 2003 
    SlidesPps
    SlidesPot
    SlidesPptx
    SlidesPpsx
    SlidesPotx

    SlidesOdp
    SlidesOtp

    #End Region

    #Region "Email Types"

    EmailMsg
    EmailOft
    EmailEml
    EmailEmlx

    #End Region

    #Region "Plain Text Types"

    PlainAsc
    PlainAscx
    PlainCcs
    PlainJs
    PlainJson
    PlainSql
    PlainCs
    PlainCss
    PlainVb
    PlainVbs
    PlainBat
    PlainDat
    PlainWpd
    PlainReg
    PlainPcf
    <FileTypeInfo("text/plain", ".txt", True)>
    PlainTxt
    PlainLog
    PlainIni

    #End Region

    #Region "Web Page Types"

    WebHtm
    <FileTypeInfo("text/html", ".html", True)>
    WebHtml
    WebHtmls
    WebPhp
    WebWsdl

    WebMht
    WebMhtml

    ''' <summary>
    ''' Of the two Xml members, only this one carries FileTypeInfo, and WordXml has none.
    ''' </summary>
    <FileTypeInfo("text/xml", ".xml", True)>
    WebXml
    WebXsl
    WebXslt

    #End Region

    #Region "Modi - International Document Format Types"

    ModiModi
    ModiMdi

    #End Region

    #Region "Image Types"

    ImagingBmp
    ImagingEmf
    ImagingExif
    ImagingGif
    ImagingIcon

    ImagingJpg
    ImagingJpeg

    ImagingPng

    ImagingTif
    ImagingTiff
    ImagingWmf

    ImagingOdg
    ImagingOtg

    ImagingCdr
    ImagingSvg

    #End Region

    #Region "Archive Types"

    ArchiveZip
    ArchiveRar

    #End Region

    #Region "Url Types"

    UrlUrl

    #End Region

    #Region "Uri Types"

    Uri
    UriHttp
    UriFtp
    UriFile
    UriChrome

    #End Region

    #Region "Audio Types"

    AudioMp3
    AudioWav

    #End Region

    #Region "Video Types"

    VideoWmv
    VideoMp4
    VideoAvi

    #End Region

    #Region "PostScript Types"

    PostScriptPs
    PostScriptEps
    PostScriptAi

    #End Region

    #Region "Cad Types"

    CadDwg
    CadDxf

    #End Region

    #Region "Further Types"

    ' Appended here so that the values above stay as they are.
    CellsXlw
    CellsXla
    ''' <summary>
    ''' Macro-enabled binary workbook as a load format of its own; it has no extension and no group.
    ''' </summary>
    XlsbMacro

    #End Region

    #Region "Short Names"

    ' Other names for the members above, as the callers name them. Types files each value under its
    ' first declared name; an alias repeats its member's FileTypeInfo, so either name finds it.
    <FileTypeInfo("application/pdf", ".pdf", True)>
    Pdf = PdfPdf
    ''' <summary>
    ''' An alias whose target has no FileTypeInfo, such as Doc here, carries none either.
    ''' </summary>
    Doc = WordDoc
    DocX = WordDocx
    <FileTypeInfo("text/rtf", ".rtf", True)>
    Rtf = WordRtf
    <FileTypeInfo("text/html", ".html", True)>
    Html = WebHtml
    Mht = WebMht
    MHtml = WebMhtml
    Msg = EmailMsg
    ''' <summary>
    ''' Msg and OfficeMsg both equal EmailMsg, so three names share one value, and Enum.ToString may
    ''' return any of them for it.
    ''' </summary>
    OfficeMsg = EmailMsg
    Outlook = EmailOft
    Eml = EmailEml
    Emlx = EmailEmlx
    Xls = CellsXls
    Xlt = CellsXlt
    Xlsx = CellsXlsx
    Xlm = CellsXlm
    Xlsm = CellsXlsm
    Xlsb = CellsXlsb
    Xlw = CellsXlw
    Xla = CellsXla
    Csv = CellsCsv
    Ppt = SlidesPpt
    Pps = SlidesPps
    Pot = SlidesPot
    Pptx = SlidesPptx
    Ppsx = SlidesPpsx
    Potx = SlidesPotx
    Odp = SlidesOdp
    Otp = SlidesOtp
    Bmp = ImagingBmp
    Emf = ImagingEmf
    Exif = ImagingExif
    Gif = ImagingGif
    Icon = ImagingIcon
    Jpeg = ImagingJpeg
    Png = ImagingPng
    Tiff = ImagingTiff
    Wmf = ImagingWmf
    Zip = ArchiveZip

    #End Region

End Enum
