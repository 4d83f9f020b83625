''' <summary>The sheets that frmMain writes, read back as a scanner would.</summary>
Public Class SheetTests
    Inherits Desktop

    ''' <summary>Configures three fields and types their values, as a user does on the tabs.</summary>
    Private Shared Function StartWithValues(ByVal ParamArray values As String()) As frmMain
        ' The values array needs at least three entries, because indexes 0 to 2 fill BarcodeText1
        ' to BarcodeText3 and a shorter array throws. The labels are fixed so that the separator
        ' label "Scan Batch" can be checked in the sheet text.
        Dim main As frmMain = StartMain()
        main.LabelText1.Text = "Client"
        main.LabelText2.Text = "Invoice"
        main.LabelText3.Text = "Job"
        main.txtSepLabel.Text = "Scan Batch"
        main.BarcodeText1.Text = values(0)
        main.BarcodeText2.Text = values(1)
        main.BarcodeText3.Text = values(2)
        Return main
    End Function

    ''' <summary>
    ''' Sorting with the default string order lets a test compare the set of decoded barcodes,
    ''' whatever order ReadBarcodes returns them in.
    ''' </summary>
    Private Shared Function Sorted(ByVal values As String()) As String()
        Return values.OrderBy(Function(v) v).ToArray()
    End Function

    <Fact>
    Public Sub CreateCode128WritesOneReadableBarcodePerValue()
        ' Each test runs its form work inside OnUiThread. Answering wraps each click and returns
        ' the messages raised during it, which later tests check.
        OnUiThread(Sub()
                       Dim main As frmMain = StartWithValues("ACME", "INV 01", "42")
                       Answering(Sub() main.cmdCreate.PerformClick())
                       ' The sheet is named by joining the three values with hyphens under
                       ' Folder\coversheets, so "ACME", "INV 01" and "42" give "ACME-INV
                       ' 01-42.pdf" with the space kept.
                       Dim sheet As String = Path.Combine(Folder, "coversheets", "ACME-INV 01-42.pdf")
                       Assert.Equal(Sorted({"ACME", "INV 01", "42"}), Sorted(ReadBarcodes(sheet)))
                       Assert.Contains("Scan Batch", PdfText(sheet))

                       ' Long values get narrower bars, so their barcodes stay within the page.
                       main.BarcodeText2.Text = "INVOICE NUMBER ABCDEFGHIJKLMNO"
                       main.BarcodeText3.Text = "JOB REFERENCE ABCDEFGHIJKLMNOPQRSTUVWXY"
                       Answering(Sub() main.cmdCreate.PerformClick())
                       ' The expected set and file name are built from the textboxes themselves,
                       ' so both the decoded barcodes and the file name must carry the long
                       ' strings unchanged.
                       Assert.Equal(Sorted({"ACME", main.BarcodeText2.Text, main.BarcodeText3.Text}),
                                    Sorted(ReadBarcodes(Path.Combine(Folder, "coversheets", "ACME-" & main.BarcodeText2.Text & "-" & main.BarcodeText3.Text & ".pdf"))))
                   End Sub)
    End Sub

    <Fact>
    Public Sub PreviewBubbleButtonMakesTheSameSheet()
        OnUiThread(Sub()
                       Dim main As frmMain = StartWithValues("ACME", "INV 01", "42")
                       ' The bubble button on the default tab must produce the same file name and
                       ' barcode set as cmdCreate.
                       Answering(Sub() ClickBubble(main.bubbleBar1, main.bubbleButton1))
                       Assert.Equal(Sorted({"ACME", "INV 01", "42"}), Sorted(ReadBarcodes(Path.Combine(Folder, "coversheets", "ACME-INV 01-42.pdf"))))
                   End Sub)
    End Sub

    <Fact>
    Public Sub LowerCaseIsPrintedUpperCaseAndCode128AMisfitsWarnWithoutASheet()
        OnUiThread(Sub()
                       ' With the second and third values blank, the file name is just "acme.pdf"
                       ' with no hyphens, and it keeps the lower case that the barcode itself does
                       ' not.
                       Dim main As frmMain = StartWithValues("acme", "", "")
                       Answering(Sub() main.cmdCreate.PerformClick())
                       Assert.Equal({"ACME"}, ReadBarcodes(Path.Combine(Folder, "coversheets", "acme.pdf")))
                       ' A value with accented letters must raise exactly one warning and leave no
                       ' sheet behind.
                       main.BarcodeText1.Text = "ÉTÉ"
                       Dim messages = Answering(Sub() main.cmdCreate.PerformClick())
                       Assert.StartsWith("Warning, barcode creation error", messages.Single())
                       Assert.False(File.Exists(Path.Combine(Folder, "coversheets", "ÉTÉ.pdf")))
                   End Sub)
    End Sub

    <Fact>
    Public Sub FileNamesLoseTheCharactersWindowsRefuses()
        OnUiThread(Sub()
                       Dim main As frmMain = StartMain()
                       ' Tracing the input, every refused character becomes "_" except "*", which
                       ' becomes a space.
                       Assert.Equal("A_B_C D_E_F_G_H_I_", main.ReplaceSpecialCharacters("A/B:C*D?E<F>G|H""I\"))
                       ' With True as the second argument, the backslash is kept and the tab is
                       ' turned into a space.
                       Assert.Equal("A\B C", main.ReplaceSpecialCharacters("A\B" & vbTab & "C", True))
                   End Sub)
    End Sub

    <Fact>
    Public Sub CreateQRCodeWritesValuesOneToFourJoinedByColons()
        OnUiThread(Sub()
                       Dim main As frmMain = StartWithValues("ACME", "INV 01", "42")
                       ' The QR sheet's file name is the hyphen-joined name prefixed with "QR",
                       ' while the code and the printed text join the values with colons.
                       Answering(Sub() main.ButtonX1.PerformClick())
                       Dim sheet As String = Path.Combine(Folder, "coversheets", "QRACME-INV 01-42.pdf")
                       Assert.Equal({"ACME:INV 01:42"}, ReadBarcodes(sheet))
                       Assert.Contains("ACME:INV 01:42", PdfText(sheet))
                   End Sub)
    End Sub

    <Fact>
    Public Sub QRSheetWithoutTheFirstValueHoldsNoCode()
        OnUiThread(Sub()
                       ' A blank first value still gives a file, named "QR-INV 01-42.pdf" with a
                       ' leading hyphen, but it holds no decodable code.
                       Dim main As frmMain = StartWithValues("", "INV 01", "42")
                       Answering(Sub() main.ButtonX1.PerformClick())
                       Assert.Empty(ReadBarcodes(Path.Combine(Folder, "coversheets", "QR-INV 01-42.pdf")))
                   End Sub)
    End Sub

    ''' <summary>BubbleButton4 is hidden in the designer, so its handler is run as the bar would.</summary>
    Private Shared Sub ClickHidden(ByVal main As frmMain, ByVal handler As String)
        ' The private instance handler is looked up by name, so renaming it makes GetMethod return
        ' Nothing and the call fail at run time.
        GetType(frmMain).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {main.BubbleButton4, New DevComponents.DotNetBar.ClickEventArgs})
    End Sub

    <Fact>
    Public Sub Pdf417ButtonWritesAllValuesJoinedByBars()
        OnUiThread(Sub()
                       Dim main As frmMain = StartWithValues("ACME", "INV 01", "42")
                       Answering(Sub() ClickHidden(main, "BubbleButton4_Click"))
                       ' The PDF417 output goes to barcodes.pdf in WorkFolder rather than to
                       ' coversheets, with the values joined by "|".
                       Assert.Equal("ACME|INV 01|42", ReadPdf417(Path.Combine(WorkFolder, "barcodes.pdf")))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Pdf417WithEveryValueBlankWarnsWithoutASheet()
        OnUiThread(Sub()
                       ' When all three values are blank, one warning is raised and no
                       ' barcodes.pdf is written.
                       Dim main As frmMain = StartWithValues("", "", "")
                       Dim messages = Answering(Sub() ClickHidden(main, "BubbleButton4_Click"))
                       Assert.StartsWith("Warning, a barcode value is not a valid character", messages.Single())
                       Assert.False(File.Exists(Path.Combine(WorkFolder, "barcodes.pdf")))
                   End Sub)
    End Sub

    <Fact>
    Public Sub EmailCoverSheetCarriesTheMarkerAndTheAddress()
        OnUiThread(Sub()
                       Dim main As frmMain = StartMain()
                       ' The cover sheet tab is added and selected at run time, so the same bubble
                       ' button now writes the cover sheet, with the typed address decoded in
                       ' upper case next to a fixed marker barcode.
                       main.TabControl1.Tabs.Add(main.TabICoverSheet)
                       main.TabControl1.SelectedTabIndex = main.TabControl1.Tabs.IndexOf(main.TabICoverSheet)
                       main.txtemailaddress.Text = "scan@acme.example"
                       Answering(Sub() ClickBubble(main.bubbleBar1, main.bubbleButton1))
                       Dim sheet As String = Path.Combine(WorkFolder, "barcodes.pdf")
                       Assert.Equal(Sorted({"LANMERIX-ECS", "SCAN@ACME.EXAMPLE"}), Sorted(ReadBarcodes(sheet)))
                       Assert.Contains("LanmeRix Email Cover Page", PdfText(sheet))
                   End Sub)
    End Sub
End Class
