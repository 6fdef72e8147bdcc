' STUB: sostituto della classe esterna clsPDFCreator, che non è nel progetto e che nessun
' registro distribuisce. Ha solo i membri che mdStampa chiama e passa il disegno a PDFsharp
' 6.2.4 (NuGet), con i font Liberation di Debian (pacchetto fonts-liberation) al posto di Times
' New Roman, Arial e Courier New. Coordinate in cm, y misurata dal bordo inferiore della pagina.
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

''' <summary>
''' Draws onto a PDFsharp document. InitPDFFile must run first, because it creates the document and
''' installs the Liberation font resolver once. Each page is drawn between BeginPage and EndPage,
''' and ClosePDFFile saves the file. Fonts and images are looked up by the names the Load methods
''' gave them, so they must be loaded before any drawing call uses them. Px and Py turn centimetres
''' into points, add Margin and flip y against the page height, so x 1 with Margin 1 gives (1 + 1) ×
''' 72 / 2.54 ≈ 56.69 points.
''' </summary>
Public Class clsPDFCreator

    Public Enum pdfScaleMode
        pdfCentimeter
    End Enum
    Public Enum pdfPaperSize
        pdfA4
    End Enum
    Public Enum pdfPageOrientation
        pdfPortrait
    End Enum
    Public Enum pdfFontStyle
        pdfNormal
        pdfBold
    End Enum
    Public Enum pdfPathOptions
        Stroked
    End Enum
    Public Enum pdfTextAlign
        pdfAlignLeft
        pdfAlignRight
    End Enum

    Public Title As String
    Public ScaleMode As pdfScaleMode
    Public PaperSize As pdfPaperSize
    Public Margin As Single
    Public Orientation As pdfPageOrientation

    Private Const PuntiCm As Double = 72 / 2.54
    Private documento As PdfDocument
    Private nomeFile As String
    Private gfx As XGraphics
    Private altezzaPagina As Double
    Private font As New Dictionary(Of String, KeyValuePair(Of String, pdfFontStyle))
    Private immagini As New Dictionary(Of String, XImage)
    Private spessore As Double = 1
    Private scalaOrizz As Double = 1
    Private xCorr, yCorr As Double

    Public Sub InitPDFFile(ByVal percorso As String)
        If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New FontLiberation
        nomeFile = percorso
        documento = New PdfDocument
        documento.Info.Title = Title
    End Sub

    Public Sub ClosePDFFile()
        documento.Save(nomeFile)
    End Sub

    Public Sub BeginPage()
        Dim pagina As PdfPage = documento.AddPage()
        pagina.Size = PdfSharp.PageSize.A4
        pagina.Orientation = PdfSharp.PageOrientation.Portrait
        altezzaPagina = pagina.Height.Point
        gfx = XGraphics.FromPdfPage(pagina)
    End Sub

    Public Sub EndPage()
        gfx.Dispose()
    End Sub

    Public Sub LoadFontStandard(ByVal nome As String, ByVal famiglia As String, ByVal stile As pdfFontStyle)
        font(nome) = New KeyValuePair(Of String, pdfFontStyle)(famiglia, stile)
    End Sub

    Public Sub LoadFont(ByVal nome As String, ByVal famiglia As String, ByVal stile As pdfFontStyle)
        LoadFontStandard(nome, famiglia, stile)
    End Sub

    ''' <summary>
    ''' La prima immagine caricata è "Img1", la seconda "Img2" e così via.
    ''' </summary>
    Public Sub LoadImgDaStream(ByVal base64 As String)
        immagini("Img" & (immagini.Count + 1)) = XImage.FromStream(New System.IO.MemoryStream(Convert.FromBase64String(base64)))
    End Sub

    Public Sub DrawImg(ByVal nome As String, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single)
        gfx.DrawImage(immagini(nome), Px(x), Py(y + h), w * PuntiCm, h * PuntiCm)
    End Sub

    ''' <summary>
    ''' y è la linea di base; con pdfAlignRight il testo finisce in x; angolo in gradi, 90 sale
    ''' lungo la pagina.
    ''' </summary>
    Public Sub DrawText(ByVal x As Single, ByVal y As Single, ByVal testo As String, ByVal nomeFont As String, ByVal dimensione As Single, Optional ByVal allinea As pdfTextAlign = pdfTextAlign.pdfAlignLeft, Optional ByVal angolo As Single = 0)
        Dim stile As XFontStyleEx = If(font(nomeFont).Value = pdfFontStyle.pdfBold, XFontStyleEx.Bold, XFontStyleEx.Regular)
        Dim f As New XFont(font(nomeFont).Key, dimensione, stile, New XPdfFontOptions(PdfFontEncoding.Unicode))
        Dim punto As New XPoint(Px(x), Py(y))
        Dim stato As XGraphicsState = gfx.Save()
        If angolo <> 0 Then gfx.RotateAtTransform(-angolo, punto)
        If scalaOrizz <> 1 Then gfx.ScaleAtTransform(scalaOrizz, 1, punto)
        gfx.DrawString(testo, f, XBrushes.Black, punto, If(allinea = pdfTextAlign.pdfAlignRight, XStringFormats.BaseLineRight, XStringFormats.BaseLineLeft))
        gfx.Restore(stato)
    End Sub

    Public Sub SetTextHorizontalScaling(ByVal percento As Single)
        scalaOrizz = percento / 100
    End Sub

    Public Sub SetLineWidth(ByVal larghezza As Single)
        spessore = larghezza * PuntiCm
    End Sub

    ''' <summary>
    ''' Rettangolo dal suo angolo in basso a sinistra.
    ''' </summary>
    Public Sub Rectangle(ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single, Optional ByVal opzione As pdfPathOptions = pdfPathOptions.Stroked)
        gfx.DrawRectangle(New XPen(XColors.Black, spessore), Px(x), Py(y + h), w * PuntiCm, h * PuntiCm)
    End Sub

    Public Sub MoveTo(ByVal x As Single, ByVal y As Single)
        xCorr = Px(x)
        yCorr = Py(y)
    End Sub

    Public Sub LineTo(ByVal x As Single, ByVal y As Single, Optional ByVal opzione As pdfPathOptions = pdfPathOptions.Stroked)
        gfx.DrawLine(New XPen(XColors.Black, spessore), xCorr, yCorr, Px(x), Py(y))
        MoveTo(x, y)
    End Sub

    Private Function Px(ByVal x As Double) As Double
        Return (x + Margin) * PuntiCm
    End Function

    Private Function Py(ByVal y As Double) As Double
        Return altezzaPagina - (y + Margin) * PuntiCm
    End Function

    ''' <summary>
    ''' Cerca i font nei file Liberation installati da fonts-liberation.
    ''' </summary>
    Private Class FontLiberation
        Implements IFontResolver

        Public Function ResolveTypeface(ByVal famiglia As String, ByVal grassetto As Boolean, ByVal corsivo As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Dim nome As String
            Select Case famiglia.Replace(" ", "").ToLower
                Case "timesnewroman"
                    nome = "LiberationSerif"
                Case "couriernew"
                    nome = "LiberationMono"
                Case Else
                    nome = "LiberationSans"
            End Select
            Return New FontResolverInfo(nome & If(grassetto, "-Bold", "-Regular"))
        End Function

        Public Function GetFont(ByVal nomeFaccia As String) As Byte() Implements IFontResolver.GetFont
            Return System.IO.File.ReadAllBytes("/usr/share/fonts/truetype/liberation/" & nomeFaccia & ".ttf")
        End Function
    End Class

End Class
