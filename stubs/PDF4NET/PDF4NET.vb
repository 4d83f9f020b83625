' Stand-in for O2S PDF4NET, which no registry serves: the types and members that this project
' calls, handing on to PdfSharpCore for the PDF and to ZXing.Net for the bar patterns; Helvetica is
' drawn with DejaVu Sans (fonts-dejavu-core). Pages are Letter size; the canvas works in points
' with the origin at the top left.
Imports System.IO
Imports O2S.Components.PDF4NET.Graphics
Imports O2S.Components.PDF4NET.PDFFile
Imports PdfSharpCore.Drawing
Imports PdfSharpCore.Pdf.IO
Imports Pdf = PdfSharpCore.Pdf
Imports ZXing
Imports ZXing.Common

Namespace O2S.Components.PDF4NET

    Public Class PDFDocument
        Implements IDisposable

        Private ReadOnly document As Pdf.PdfDocument
        Public ReadOnly Property Pages As New List(Of PDFPage)

        Public Sub New()
            document = New Pdf.PdfDocument
        End Sub

        ''' <summary>Opens an existing PDF; its pages are PDFImportedPage.</summary>
        Public Sub New(ByVal fileName As String)
            document = PdfReader.Open(New MemoryStream(File.ReadAllBytes(fileName)), PdfDocumentOpenMode.Modify)
            For Each page As Pdf.PdfPage In document.Pages
                Pages.Add(New PDFImportedPage(page))
            Next
        End Sub

        Public Function AddPage() As PDFPage
            Dim page As Pdf.PdfPage = document.AddPage()
            page.Size = PdfSharpCore.PageSize.Letter
            Dim result As New PDFPage(page)
            Pages.Add(result)
            Return result
        End Function

        Public Sub SaveToFile(ByVal fileName As String)
            For Each page As PDFPage In Pages
                page.CloseCanvas()
            Next
            document.Save(fileName)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            document.Dispose()
        End Sub
    End Class

    Public Class PDFPage
        Friend ReadOnly page As Pdf.PdfPage
        Private graphics As PDFGraphics

        Friend Sub New(ByVal page As Pdf.PdfPage)
            Me.page = page
        End Sub

        Public ReadOnly Property Canvas As PDFGraphics
            Get
                If graphics Is Nothing Then graphics = New PDFGraphics(XGraphics.FromPdfPage(page, XGraphicsPdfPageOptions.Append))
                Return graphics
            End Get
        End Property

        Friend Sub CloseCanvas()
            If graphics IsNot Nothing Then graphics.gfx.Dispose()
            graphics = Nothing
        End Sub
    End Class

End Namespace

Namespace O2S.Components.PDF4NET.PDFFile

    Public Class PDFImportedPage
        Inherits PDFPage

        Friend Sub New(ByVal page As Pdf.PdfPage)
            MyBase.New(page)
        End Sub

        Public ReadOnly Property Width As Double
            Get
                Return page.Width.Point
            End Get
        End Property

        Public ReadOnly Property Height As Double
            Get
                Return page.Height.Point
            End Get
        End Property
    End Class

End Namespace

Namespace O2S.Components.PDF4NET.Graphics

    Public Enum FontFace
        Helvetica = 0
    End Enum

    Public Enum TextAlign
        Center
    End Enum

    Public Class PDFColor
        Friend ReadOnly color As XColor

        Public Sub New()
            Me.New(System.Drawing.Color.Black)
        End Sub

        Public Sub New(ByVal color As Color)
            Me.color = XColor.FromArgb(color.A, color.R, color.G, color.B)
        End Sub
    End Class

    Public Class PDFPen
        Public Property Width As Double = 1
        Public Property Color As New PDFColor
    End Class

    Public Class PDFBrush
        Public Property Color As PDFColor

        Public Sub New(ByVal color As PDFColor)
            Me.Color = color
        End Sub
    End Class

    Public Class PDFPoint
        Public Property X As Double
        Public Property Y As Double
    End Class

    Public Class PDFFont
        Public Property Bold As Boolean
        Private ReadOnly size As Double

        Public Sub New(ByVal face As FontFace, ByVal size As Double)
            Me.size = size
        End Sub

        Friend Function ToXFont() As XFont
            Return New XFont("DejaVu Sans", size, If(Bold, XFontStyle.Bold, XFontStyle.Regular))
        End Function
    End Class

    Public Class PDFGraphics
        Friend ReadOnly gfx As XGraphics

        Friend Sub New(ByVal gfx As XGraphics)
            Me.gfx = gfx
        End Sub

        Public Sub DrawLine(ByVal pen As PDFPen, ByVal p1 As PDFPoint, ByVal p2 As PDFPoint)
            gfx.DrawLine(New XPen(pen.Color.color, pen.Width), p1.X, p1.Y, p2.X, p2.Y)
        End Sub

        ''' <summary>Text with its top left at (x, y); the pen, for outlines, is not used.</summary>
        Public Sub DrawText(ByVal text As String, ByVal font As PDFFont, ByVal pen As PDFPen, ByVal brush As PDFBrush, ByVal x As Double, ByVal y As Double)
            gfx.DrawString(text, font.ToXFont(), New XSolidBrush(brush.Color.color), x, y, XStringFormats.TopLeft)
        End Sub

        ''' <summary>Text centred on (x, y), turned counter-clockwise by angle degrees.</summary>
        Public Sub DrawText(ByVal text As String, ByVal font As PDFFont, ByVal pen As PDFPen, ByVal brush As PDFBrush, ByVal x As Double, ByVal y As Double, ByVal angle As Double, ByVal align As TextAlign)
            Dim state As XGraphicsState = gfx.Save()
            gfx.RotateAtTransform(-angle, New XPoint(x, y))
            gfx.DrawString(text, font.ToXFont(), New XSolidBrush(brush.Color.color), x, y, XStringFormats.Center)
            gfx.Restore(state)
        End Sub

        Public Sub DrawImage(ByVal fileName As String, ByVal x As Double, ByVal y As Double, ByVal width As Double, ByVal height As Double)
            gfx.DrawImage(XImage.FromFile(fileName), x, y, width, height)
        End Sub

        ''' <summary>The barcode's modules with its top left at (x, y).</summary>
        Public Sub DrawBarcode(ByVal barcode As Barcodes.PDFBarcode, ByVal x As Double, ByVal y As Double)
            Dim matrix As BitMatrix = barcode.Encode()
            Dim cellHeight As Double = barcode.SymbolHeight / matrix.Height
            For row As Integer = 0 To matrix.Height - 1
                For column As Integer = 0 To matrix.Width - 1
                    If matrix(column, row) Then gfx.DrawRectangle(XBrushes.Black, x + column * barcode.XDimension, y + row * cellHeight, barcode.XDimension, cellHeight)
                Next
            Next
        End Sub
    End Class

End Namespace

Namespace O2S.Components.PDF4NET.Graphics.Barcodes

    Public MustInherit Class PDFBarcode
        Public Property Data As String
        ''' <summary>Width of the narrowest bar, in points.</summary>
        Public Property XDimension As Double = 1
        Friend MustOverride ReadOnly Property SymbolHeight As Double
        Friend MustOverride Function Encode() As BitMatrix
    End Class

    ''' <summary>Code 128 set A: ASCII 0 to 95, that is control characters, digits, upper case and punctuation.</summary>
    Public Class PDFCode128ABarcode
        Inherits PDFBarcode

        Friend Overrides ReadOnly Property SymbolHeight As Double
            Get
                Return 40
            End Get
        End Property

        Friend Overrides Function Encode() As BitMatrix
            If Data.Any(Function(c) AscW(c) > 95) Then Throw New ArgumentException("Code 128 A cannot encode " & Data)
            ' ZXing chooses the code sets itself and can switch to set B or C within the symbol,
            ' so the bars may differ from PDF4NET's class, which keeps to set A, though both read
            ' back as the same text.
            Return New MultiFormatWriter().encode(Data, BarcodeFormat.CODE_128, 0, 1, New Dictionary(Of EncodeHintType, Object) From {{EncodeHintType.MARGIN, 0}})
        End Function
    End Class

    Public Enum PDF417DataCompactionMode
        Auto = 2
    End Enum

    Public Enum PDF417ErrorCorrectionLevel
        L2 = 2
    End Enum

    ''' <summary>A PDF417 symbol of exactly Rows by Columns data codewords; Data that does not fit throws.</summary>
    Public Class PDF417Barcode
        Inherits PDFBarcode
        Public Property CompactionMode As PDF417DataCompactionMode
        Public Property Rows As Integer
        Public Property Columns As Integer
        ''' <summary>Height of one row, in points.</summary>
        Public Property YDimension As Double
        Public Property ErrorCorrectionLevel As PDF417ErrorCorrectionLevel

        Friend Overrides ReadOnly Property SymbolHeight As Double
            Get
                Return Rows * YDimension
            End Get
        End Property

        Friend Overrides Function Encode() As BitMatrix
            Dim hints As New Dictionary(Of EncodeHintType, Object) From {
                {EncodeHintType.MARGIN, 0},
                {EncodeHintType.ERROR_CORRECTION, CInt(ErrorCorrectionLevel)},
                {EncodeHintType.PDF417_COMPACTION, ZXing.PDF417.Internal.Compaction.AUTO},
                {EncodeHintType.PDF417_DIMENSIONS, New ZXing.PDF417.Internal.Dimensions(Columns, Columns, Rows, Rows)}}
            Return New MultiFormatWriter().encode(Data, BarcodeFormat.PDF_417, 0, 0, hints)
        End Function
    End Class

End Namespace
