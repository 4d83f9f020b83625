Imports PdfSharpCore.Pdf

''' <summary>frmButtons, the older main window kept in the build, run through the same code.</summary>
Public Class OlderWindowTests
    Inherits Desktop

    ''' <summary>
    ''' Each test here starts from the same two labels and two index values, typed in after Load has
    ''' run.
    ''' </summary>
    Private Shared Function StartOlder() As frmButtons
        Dim older As New frmButtons
        older.Show()
        Application.DoEvents()
        older.LabelText1.Text = "Client"
        older.LabelText2.Text = "Invoice"
        older.BarcodeText1.Text = "ACME"
        older.BarcodeText2.Text = "INV 01"
        Return older
    End Function

    <Fact>
    Public Sub CreateWritesTheSheetInTheWorkingFolder()
        OnUiThread(Sub()
                       Dim older As frmButtons = StartOlder()
                       ' The older window writes barcodes.pdf into the current directory, which
                       ' Desktop set to WorkFolder.
                       Answering(Sub() older.cmdCreate.PerformClick())
                       ' Sorting keeps the check independent of the order in which zbarimg reports
                       ' the two codes.
                       Assert.Equal({"ACME", "INV 01"}, ReadBarcodes(Path.Combine(WorkFolder, "barcodes.pdf")).OrderBy(Function(v) v))
                   End Sub)
    End Sub

    Private Shared Function Letters(ByVal text As String) As String
        ' Whitespace is dropped and the characters are sorted, so "Y P\nO C" gives "COPY".
        Return String.Concat(text.Where(Function(c) Not Char.IsWhiteSpace(c)).OrderBy(Function(c) c))
    End Function

    <Fact>
    Public Sub WatermarkIsStampedOnEveryPage()
        Dim pdf As String = Path.Combine(WorkFolder, "letter.pdf")
        ' A two-page PDF made with PdfSharpCore lets the stamp be checked on each page.
        Using document As New PdfDocument
            document.AddPage()
            document.AddPage()
            document.Save(pdf)
        End Using
        OnUiThread(Sub()
                       Dim older As frmButtons = StartOlder()
                       older.TabControl1.Tabs.Add(older.tabWaterMark)
                       older.TabControl1.SelectedTabIndex = older.TabControl1.Tabs.IndexOf(older.tabWaterMark)
                       older.txtPDFFile.Text = pdf
                       older.txtWaterMark.Text = "COPY"
                       ' No message box is expected; the stamped text goes into the same file that
                       ' is read below.
                       Assert.Empty(Answering(Sub() older.ButtonX1.PerformClick()))
                   End Sub)
        ' Turned text comes out of pdftotext a letter at a time, so the letters are compared.
        For page As Integer = 1 To 2
            Assert.Equal(Letters("COPY"), Letters(PdfText(pdf, page)))
        Next
    End Sub

    <Fact>
    Public Sub KeyboardDialogHandsTheTypedTextBack()
        OnUiThread(Sub()
                       Dim older As frmButtons = StartOlder()
                       older.BarcodeText2.Text = ""
                       ' The keyboard dialog is modal, so Answering hands it to the callback
                       ' instead of the click returning.
                       Answering(Sub() ClickBubble(older.bubbleBar1, older.BblKeyboard),
                                 Sub(dialog)
                                     Dim keyboard As frmKeyBoard = CType(dialog, frmKeyBoard)
                                     ' The keys give "q", nothing, "Q", "q", then a backspace that
                                     ' drops the last "q", so "qQ" is handed back on OK.
                                     For Each key As String In {"ButtonX1", "ButtonShift1", "ButtonX1", "ButtonX1", "btnBackSpace"}
                                         CType(keyboard.AlphaKbdCtrll11.Controls.Find(key, True).Single(), Button).PerformClick()
                                         ' Pumping after each click lets the dialog take each key
                                         ' event before the next click.
                                         Pump()
                                     Next
                                     keyboard.cmdOK.PerformClick()
                                 End Sub)
                       Assert.Equal("qQ", older.BarcodeText2.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ExitSavesTheDefaultProfile()
        OnUiThread(Sub()
                       Dim older As frmButtons = StartOlder()
                       ' Exit disposes the window and saves the profile, and the settings are read
                       ' after the thread ends.
                       ClickBubble(older.bubbleBar1, older.bubbleButton8)
                       Assert.True(older.IsDisposed)
                   End Sub)
        Dim ini As String = Path.Combine(Folder, "LanmeRixSeparator.ini")
        Assert.Equal({"Client", "Invoice", "ACME"}, {GetINISetting(ini, "<Default>", "SepSheetLabel1"), GetINISetting(ini, "<Default>", "SepSheetLabel2"), GetINISetting(ini, "<Default>", "SepSheetBarcodeText1")})
    End Sub
End Class
