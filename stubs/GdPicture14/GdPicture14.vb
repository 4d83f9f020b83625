' Stand-in for GdPicture14, which no registry serves: the members that this project calls,
' handing on to PdfSharpCore for the PDF and to ZXing.Net for the QR code. The values that the
' callers cast mean:
'   PdfOrigin                      0 bottom left, 1 top left
'   PdfMeasurementUnit             0 point, 1 millimetre
'   PdfStandardFont                3 Helvetica Bold, drawn with DejaVu Sans Bold (fonts-dejavu-core)
'   BarcodeQREncodingMode          0 Numeric, 1 AlphaNumeric, 2 Binary (Latin-1), 3 Kanji (not supported)
'   BarcodeQRErrorCorrectionLevel  0 L, 1 M, 2 Q, 3 H
' DrawText(font, x, y, text) puts the text's baseline start at (x, y). DrawBarcodeQrCode(data,
' mode, level, version, moduleSize, x, y, colour) draws the smallest symbol that holds the data
' (version 0) or the version given, in modules of moduleSize, with its four-module quiet zone's
' top left at (x, y). Sizes and places are in the current unit.
' LicenseManager.RegisterKEY accepts no key.
Imports PdfSharpCore.Drawing
Imports Pdf = PdfSharpCore.Pdf
Imports ZXing.QrCode.Internal

Namespace GdPicture14

    Public Enum GdPictureStatus
        OK = 0
        InvalidParameter = 2
    End Enum

    Public Enum PdfStandardFont
        PdfStandardFontHelveticaBold = 3
    End Enum

    Public Enum PdfOrigin
        PdfOriginBottomLeft = 0
        PdfOriginTopLeft = 1
    End Enum

    Public Enum PdfMeasurementUnit
        PdfMeasurementUnitPoint = 0
        PdfMeasurementUnitMillimeter = 1
    End Enum

    Public Enum BarcodeQREncodingMode
        BarcodeQREncodingModeNumeric = 0
        BarcodeQREncodingModeAlphaNumeric = 1
        BarcodeQREncodingModeBinary = 2
        BarcodeQREncodingModeKanji = 3
    End Enum

    Public Enum BarcodeQRErrorCorrectionLevel
        BarcodeQRErrorCorrectionLevelL = 0
        BarcodeQRErrorCorrectionLevelM = 1
        BarcodeQRErrorCorrectionLevelQ = 2
        BarcodeQRErrorCorrectionLevelH = 3
    End Enum

    Public Class LicenseManager
        Public Function RegisterKEY(ByVal key As String) As Boolean
            Return False
        End Function
    End Class

    Public Class GdPicturePDF
        Implements IDisposable

        Private document As Pdf.PdfDocument
        Private page As Pdf.PdfPage
        Private gfx As XGraphics
        Private ReadOnly fonts As New List(Of XFontStyle)
        Private origin As PdfOrigin
        Private unit As PdfMeasurementUnit
        Private textSize As Single

        Public Function NewPDF() As GdPictureStatus
            document = New Pdf.PdfDocument
            Return GdPictureStatus.OK
        End Function

        Public Function AddStandardFont(ByVal font As PdfStandardFont) As String
            fonts.Add(XFontStyle.Bold)
            Return CStr(fonts.Count - 1)
        End Function

        Public Sub SetOrigin(ByVal origin As PdfOrigin)
            Me.origin = origin
        End Sub

        Public Sub SetMeasurementUnit(ByVal unit As PdfMeasurementUnit)
            Me.unit = unit
        End Sub

        Public Sub SetTextSize(ByVal size As Single)
            textSize = size
        End Sub

        Public Function NewPage(ByVal width As Single, ByVal height As Single) As GdPictureStatus
            If width <= 0 OrElse height <= 0 Then Return GdPictureStatus.InvalidParameter
            If gfx IsNot Nothing Then gfx.Dispose()
            page = document.AddPage()
            page.Width = XUnit.FromPoint(ToPoints(width))
            page.Height = XUnit.FromPoint(ToPoints(height))
            gfx = XGraphics.FromPdfPage(page)
            Return GdPictureStatus.OK
        End Function

        Public Sub DrawLine(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
            gfx.DrawLine(XPens.Black, ToPoints(x1), PageY(y1), ToPoints(x2), PageY(y2))
        End Sub

        Public Function DrawText(ByVal fontID As String, ByVal x As Single, ByVal y As Single, ByVal text As String) As GdPictureStatus
            If textSize <= 0 Then Return GdPictureStatus.InvalidParameter
            Dim font As New XFont("DejaVu Sans", textSize, fonts(CInt(fontID)))
            gfx.DrawString(text, font, XBrushes.Black, ToPoints(x), PageY(y), XStringFormats.BaseLineLeft)
            Return GdPictureStatus.OK
        End Function

        Public Function DrawBarcodeQrCode(ByVal data As String, ByVal mode As BarcodeQREncodingMode, ByVal level As BarcodeQRErrorCorrectionLevel,
                                          ByVal version As Integer, ByVal moduleSize As Single, ByVal x As Single, ByVal y As Single, ByVal color As Color) As GdPictureStatus
            ' The mode given only checks the characters: Encoder.encode picks its own encoding
            ' mode from the data. So digits passed in Binary mode are still encoded as Numeric,
            ' unlike GdPicture, which encodes in the mode it is given.
            If Not Fits(data, mode) Then Return GdPictureStatus.InvalidParameter
            Dim hints As New Dictionary(Of ZXing.EncodeHintType, Object)
            If version > 0 Then hints.Add(ZXing.EncodeHintType.QR_VERSION, version)
            Dim matrix As ByteMatrix = Encoder.encode(data, ErrorCorrectionLevel.forBits(New Integer() {1, 0, 3, 2}(level)), hints).Matrix
            Dim size As Double = ToPoints(moduleSize)
            Dim brush As New XSolidBrush(XColor.FromArgb(color.A, color.R, color.G, color.B))
            For row As Integer = 0 To matrix.Height - 1
                For column As Integer = 0 To matrix.Width - 1
                    If matrix(column, row) = 1 Then gfx.DrawRectangle(brush, ToPoints(x) + (column + 4) * size, PageY(y) + (row + 4) * size, size, size)
                Next
            Next
            Return GdPictureStatus.OK
        End Function

        Public Function SaveToFile(ByVal fileName As String) As GdPictureStatus
            gfx.Dispose()
            gfx = Nothing
            document.Save(fileName)
            Return GdPictureStatus.OK
        End Function

        Public Sub CloseDocument()
            document.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            document.Dispose()
        End Sub

        Private Shared Function Fits(ByVal data As String, ByVal mode As BarcodeQREncodingMode) As Boolean
            Select Case mode
                Case BarcodeQREncodingMode.BarcodeQREncodingModeNumeric
                    Return data.All(AddressOf Char.IsDigit)
                Case BarcodeQREncodingMode.BarcodeQREncodingModeAlphaNumeric
                    Return data.All(Function(c) "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ $%*+-./:".Contains(c))
                Case BarcodeQREncodingMode.BarcodeQREncodingModeBinary
                    Return data.All(Function(c) AscW(c) < 256)
            End Select
            Return False
        End Function

        Private Function ToPoints(ByVal value As Single) As Double
            If unit = PdfMeasurementUnit.PdfMeasurementUnitMillimeter Then Return value * 72 / 25.4
            Return value
        End Function

        Private Function PageY(ByVal y As Single) As Double
            If origin = PdfOrigin.PdfOriginTopLeft Then Return ToPoints(y)
            Return page.Height.Point - ToPoints(y)
        End Function
    End Class

End Namespace
