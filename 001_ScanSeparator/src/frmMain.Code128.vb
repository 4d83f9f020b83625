' Builds PDF cover pages for scanning. CreateBarcode draws a title block, an optional logo and up
' to eight Code 128 barcodes on one page, saves it in a coversheets folder under a name made from
' the first three values, and opens it. CreateEmail makes a simpler page with a fixed marker
' barcode and an email address barcode. Fields 1 to 6 come from the LanmerixSeparator settings and
' fields 7 and 8 from text boxes on the form. RefreshBarcodes copies those settings into the
' form's controls and shows only the fields that have a label, and ReplaceSpecialCharacters turns
' text into a usable file name.
Imports System.IO
Imports O2S.Components.PDF4NET
Imports O2S.Components.PDF4NET.Graphics
Imports O2S.Components.PDF4NET.Graphics.Barcodes

Partial Public Class frmMain

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the separator page in one top-to-bottom pass with fixed coordinates on a single
    ''' PDFDocument. It then names, saves and opens the file, and all of that happens inside one
    ''' Try.
    ''' </summary>
    Private Sub CreateBarcode()

        ' When the third tab is selected, the email cover page is made instead and nothing below
        ' is built.
        If TabControl1.SelectedPanel Is TabControlPanel3 Then
            CreateEmail()
            Exit Sub
        End If

        'setup barcode
        Dim myBarcode As O2S.Components.PDF4NET.Graphics.Barcodes.PDFCode128ABarcode

        Dim doc As PDFDocument = New PDFDocument
        Dim page As PDFPage = doc.AddPage
        Dim myFont As PDFFont = New PDFFont(FontFace.Helvetica, 24)
        myFont.Bold = True

        Dim p1, p2, p3, p4 As PDFPoint
        Dim penX As PDFPen             'For barcode lines
        Dim brush As PDFBrush

        Dim YTopbar As Integer

        penX = New PDFPen
        ' The pen takes the brush's blue, so the rules and the title and label text all share one
        ' color.
        brush = New PDFBrush(New PDFColor(Color.Blue))
        penX.Width = 4
        penX.Color = brush.Color

        ' The upper rule sits at y 42 and the lower rule at y 72, with the title drawn between
        ' them at y 50.
        YTopbar = 42

        p1 = New PDFPoint
        p1.X = 20
        p1.Y = YTopbar
        p2 = New PDFPoint
        p2.Y = p1.Y
        p2.X = 350

        ' The upper rule and the fixed title are drawn only when the logo file exists in the
        ' application folder. Without the file, the page starts with the lower rule and the label.
        If File.Exists(App_Path() & "EldaDorLogo.jpg") Then
            page.Canvas.DrawLine(penX, p1, p2)
            page.Canvas.DrawText("LanmeRix Separation Page", myFont, Nothing, brush, 20, 50)
        End If

        p3 = New PDFPoint
        p3.X = 20
        p3.Y = 72
        p4 = New PDFPoint
        p4.Y = p3.Y
        p4.X = 350
        page.Canvas.DrawLine(penX, p3, p4)                    'line 

        ' The separator label goes under the lower rule at (30, 90), in the same bold 24-point
        ' Helvetica.
        page.Canvas.DrawText(Me.txtSepLabel.Text, myFont, Nothing, brush, 30, 90)
        If File.Exists(App_Path() & "EldaDorLogo.jpg") Then
            ' The logo needs both the file and the checkbox. It is placed at x 400 and y 32 (the
            ' rule's 72 minus 40), 200 wide and 120 high, to the right of the rules, which end at
            ' x 350.
            If chkIncludeLogo.Checked Then page.Canvas.DrawImage(App_Path() & "EldaDorLogo.jpg", 400, p4.Y - 40, 200, 120) 'Add the logo
        End If

        ' One barcode object serves every field, and each DrawBarcode uses its Data and XDimension
        ' as they stand at that moment.
        myBarcode = New PDFCode128ABarcode
        If LanmerixSeparator.ShowFooter Then
        End If

        Dim z As Integer
        ' Field 1 is drawn at y 150, and each later printed field goes 80 lower. A skipped field
        ' does not move the position, so field 2 lands at 230 even when field 1 is skipped.
        Dim PDFYTopbar As Integer = 150

        Try
            ' The Nothing test sits in its own If because And evaluates both sides, so ToLower
            ' would otherwise run on Nothing. "none" is matched in any letter case.
            If Not IsNothing(LanmerixSeparator.BarcodeText1) Then
                If LanmerixSeparator.BarcodeText1 <> "" And LanmerixSeparator.BarcodeText1.ToLower <> "none" Then
                    ' Values are upper-cased because the Code 128 A character set has no
                    ' lower-case letters.
                    myBarcode.Data = LanmerixSeparator.BarcodeText1.ToUpper
                    z = Len(LanmerixSeparator.BarcodeText1)


                    ' Every field uses these length bands, so that a long value still fits the
                    ' page width. The bar width goes from z / 52 up to z / 10, all in floating
                    ' point. For example, 45 characters give 0.87, 35 give 1.17, 25 give 1.25, 15
                    ' give 1.0 and 10 give 1.0.
                    If z > 38 Then
                        ' A value of 7 characters or fewer falls through every band and leaves
                        ' XDimension as the new barcode object had it.
                        myBarcode.XDimension = z / 52
                    Else
                        If z > 30 Then
                            myBarcode.XDimension = z / 30
                        Else
                            If z > 22 Then
                                myBarcode.XDimension = z / 20
                            Else
                                If z > 12 Then
                                    myBarcode.XDimension = z / 15
                                Else
                                    If z > 7 Then
                                        myBarcode.XDimension = z / 10
                                    End If
                                End If
                            End If
                        End If
                    End If
                    page.Canvas.DrawBarcode(myBarcode, 20, PDFYTopbar)
                End If
            End If

            ' Fields 2 to 8 use the same length bands as field 1.
            If Not IsNothing(LanmerixSeparator.BarcodeText2) Then
                If LanmerixSeparator.BarcodeText2 <> "" And LanmerixSeparator.BarcodeText2.ToLower <> "none" Then
                    PDFYTopbar = PDFYTopbar + 80
                    z = Len(LanmerixSeparator.BarcodeText2)

                    ' Since XDimension is set only for lengths above 7, a short value keeps the
                    ' width left by the previous printed field. For example, a 40-character field
                    ' 1 sets 40 / 52 ≈ 0.77, and a 5-character field 2 is then drawn at 0.77 too.
                    If z > 38 Then
                        myBarcode.XDimension = z / 52
                    ElseIf z > 30 Then
                        myBarcode.XDimension = z / 30
                    ElseIf z > 22 Then
                        myBarcode.XDimension = z / 20
                    ElseIf z > 12 Then
                        myBarcode.XDimension = z / 15
                    Else
                        If z > 7 Then
                            myBarcode.XDimension = z / 10
                        End If
                    End If

                    myBarcode.Data = LanmerixSeparator.BarcodeText2.ToUpper
                    page.Canvas.DrawBarcode(myBarcode, 20, PDFYTopbar)
                End If
            End If

            ' Fields 2 and 3 also feed the saved file name below when non-empty, even if they hold
            ' "none" and so are not printed.
            If Not IsNothing(LanmerixSeparator.BarcodeText3) Then
                If LanmerixSeparator.BarcodeText3 <> "" And LanmerixSeparator.BarcodeText3.ToLower <> "none" Then
                    PDFYTopbar = PDFYTopbar + 80
                    z = Len(LanmerixSeparator.BarcodeText3)

                    If z > 38 Then
                        myBarcode.XDimension = z / 52
                    ElseIf z > 30 Then
                        myBarcode.XDimension = z / 30
                    ElseIf z > 22 Then
                        myBarcode.XDimension = z / 20
                    ElseIf z > 12 Then
                        myBarcode.XDimension = z / 15
                    Else
                        If z > 7 Then
                            myBarcode.XDimension = z / 10
                        End If
                    End If

                    myBarcode.Data = LanmerixSeparator.BarcodeText3.ToUpper
                    page.Canvas.DrawBarcode(myBarcode, 20, PDFYTopbar)
                End If
            End If

            If Not IsNothing(LanmerixSeparator.BarcodeText4) Then
                If LanmerixSeparator.BarcodeText4 <> "" And LanmerixSeparator.BarcodeText4.ToLower <> "none" Then
                    PDFYTopbar = PDFYTopbar + 80
                    z = Len(LanmerixSeparator.BarcodeText4)

                    If z > 38 Then
                        myBarcode.XDimension = z / 52
                    ElseIf z > 30 Then
                        myBarcode.XDimension = z / 30
                    ElseIf z > 22 Then
                        myBarcode.XDimension = z / 20
                    ElseIf z > 12 Then
                        myBarcode.XDimension = z / 15
                    Else
                        If z > 7 Then
                            myBarcode.XDimension = z / 10
                        End If
                    End If

                    myBarcode.Data = LanmerixSeparator.BarcodeText4.ToUpper
                    page.Canvas.DrawBarcode(myBarcode, 20, PDFYTopbar)
                End If
            End If

            If Not IsNothing(LanmerixSeparator.BarcodeText5) Then
                If LanmerixSeparator.BarcodeText5 <> "" And LanmerixSeparator.BarcodeText5.ToLower <> "none" Then
                    PDFYTopbar = PDFYTopbar + 80
                    z = Len(LanmerixSeparator.BarcodeText5)

                    If z > 38 Then
                        myBarcode.XDimension = z / 52
                    ElseIf z > 30 Then
                        myBarcode.XDimension = z / 30
                    ElseIf z > 22 Then
                        myBarcode.XDimension = z / 20
                    ElseIf z > 12 Then
                        myBarcode.XDimension = z / 15
                    Else
                        If z > 7 Then
                            myBarcode.XDimension = z / 10
                        End If
                    End If

                    myBarcode.Data = LanmerixSeparator.BarcodeText5.ToUpper
                    page.Canvas.DrawBarcode(myBarcode, 20, PDFYTopbar)
                End If
            End If

            ' Field 6 is the last one read from the settings. With fields 1 to 6 all printed, it
            ' sits at 150 + 5 × 80 = 550.
            If Not IsNothing(LanmerixSeparator.BarcodeText6) Then
                If LanmerixSeparator.BarcodeText6 <> "" And LanmerixSeparator.BarcodeText6.ToLower <> "none" Then
                    PDFYTopbar = PDFYTopbar + 80
                    z = Len(LanmerixSeparator.BarcodeText6)

                    If z > 38 Then
                        myBarcode.XDimension = z / 52
                    ElseIf z > 30 Then
                        myBarcode.XDimension = z / 30
                    ElseIf z > 22 Then
                        myBarcode.XDimension = z / 20
                    ElseIf z > 12 Then
                        myBarcode.XDimension = z / 15
                    Else
                        If z > 7 Then
                            myBarcode.XDimension = z / 10
                        End If
                    End If

                    myBarcode.Data = LanmerixSeparator.BarcodeText6.ToUpper
                    page.Canvas.DrawBarcode(myBarcode, 20, PDFYTopbar)
                End If
            End If

            ' Fields 7 and 8 are read from the text boxes, not from the LanmerixSeparator
            ' settings, and have no "none" check. RefreshBarcodes clears and hides both, so they
            ' only print if filled in after the last refresh.
            If Not IsNothing(Me.BarcodeText7.Text) Then
                ' Only emptiness is checked here, so a typed value of "none" is encoded as the
                ' barcode NONE.
                If Me.BarcodeText7.Text <> "" Then
                    PDFYTopbar = PDFYTopbar + 80
                    z = Len(Me.BarcodeText7.Text)

                    If z > 38 Then
                        myBarcode.XDimension = z / 52
                    ElseIf z > 30 Then
                        myBarcode.XDimension = z / 30
                    ElseIf z > 22 Then
                        myBarcode.XDimension = z / 20
                    ElseIf z > 12 Then
                        myBarcode.XDimension = z / 15
                    Else
                        If z > 7 Then
                            myBarcode.XDimension = z / 10
                        End If
                    End If

                    myBarcode.Data = Me.BarcodeText7.Text.ToUpper

                    page.Canvas.DrawBarcode(myBarcode, 20, PDFYTopbar)
                End If
            End If


            ' With all eight fields printed, field 8 lands at 150 + 7 × 80 = 710.
            If Not IsNothing(Me.BarcodeText8.Text) Then
                If Me.BarcodeText8.Text <> "" Then
                    PDFYTopbar = PDFYTopbar + 80
                    z = Len(Me.BarcodeText8.Text)

                    If z > 38 Then
                        myBarcode.XDimension = z / 52
                    ElseIf z > 30 Then
                        myBarcode.XDimension = z / 30
                    ElseIf z > 22 Then
                        myBarcode.XDimension = z / 20
                    ElseIf z > 12 Then
                        myBarcode.XDimension = z / 15
                    Else
                        If z > 7 Then
                            myBarcode.XDimension = z / 10
                        End If
                    End If

                    myBarcode.Data = Me.BarcodeText8.Text.ToUpper
                    page.Canvas.DrawBarcode(myBarcode, 20, PDFYTopbar)
                End If
            End If


            Dim myPath As String


            ' The folder is created on first use. CreateDirectory also builds any missing parent
            ' folders.
            myPath = App_Path() & "coversheets"
            If Not Directory.Exists(myPath) Then Directory.CreateDirectory(myPath)
            ' The name is field 1, then fields 2 and 3 each joined with a dash when non-empty. For
            ' example, "AB/12", "X:Y" and "" give AB_12-X_Y.pdf.
            Dim myFileLabel As String = LanmerixSeparator.BarcodeText1

            myFileLabel = ReplaceSpecialCharacters(myFileLabel)

            If LanmerixSeparator.BarcodeText2 <> "" Then myFileLabel = myFileLabel & "-" & LanmerixSeparator.BarcodeText2
            If LanmerixSeparator.BarcodeText3 <> "" Then myFileLabel = myFileLabel & "-" & LanmerixSeparator.BarcodeText3
            ' This second pass cleans the parts added from fields 2 and 3. It changes nothing in
            ' field 1's part, because cleaned text has no replaceable characters left.
            myFileLabel = ReplaceSpecialCharacters(myFileLabel)
            Try
                ' Pages whose first three values match get the same path, so a later save targets
                ' the earlier page's file.
                doc.SaveToFile(myPath & "\" & myFileLabel & ".pdf")
            Finally
                ' The document is disposed after saving, and the saved file is then opened with
                ' the default PDF handler. If the file is still open in a viewer, the save throws,
                ' the document is still disposed, and the error lands in the Catch below.
                doc.Dispose()
            End Try
            ' This runs only after a successful save, since a throwing save jumps to the Catch. A
            ' document path passed to Process.Start is handed to the shell.
            System.Diagnostics.Process.Start(myPath & "\" & myFileLabel & ".pdf")
        Catch ex As Exception
            ' A failure while drawing any field also ends here, so the remaining fields are not
            ' drawn and no file is saved or opened.
            MsgBox("Warning, barcode creation error " & vbCrLf & "The file may already be open" & Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Makes text usable as a Windows file or folder name in two passes. First the characters
    ''' Windows forbids are swapped: asterisk to a space, the others to an underscore. Then each
    ''' control character below code 32 becomes a space. With isFolder True, backslashes are kept so
    ''' a whole path keeps its separators. For example, "A*B:C" gives "A B_C".
    ''' </summary>
    Function ReplaceSpecialCharacters(InputText As String, Optional isFolder As Boolean = False) As String

        Dim x As Integer = 0
        Dim myText As String = ""
        Dim myInt As Integer = 0
        Dim outString As String = InputText
        Dim charString As String = ""
        Try

            outString = Replace(outString, "*", " ") 'asterisk not allowed in filename
            If Not isFolder Then
                outString = Replace(outString, "\", "_")
            End If
            outString = Replace(outString, "/", "_")
            outString = Replace(outString, ":", "_")
            outString = Replace(outString, "?", "_")
            outString = Replace(outString, "<", "_")
            outString = Replace(outString, ">", "_")
            outString = Replace(outString, "|", "_")
            outString = Replace(outString, """", "_")
            x = Len(outString)

            ' Walks the text one character at a time (Mid is 1-based) into a new string. Empty
            ' text skips the loop and returns an empty string.
            For i = 1 To x
                myText = Mid(outString, i, 1)
                ' Tab, line feed and carriage return (9, 10, 13) all fall below 32, so they become
                ' spaces.
                myInt = Asc(myText)
                If myInt < 32 Then
                    charString = charString & " "
                Else
                    charString = charString & myText
                End If
            Next

            Return charString

        Catch ex As Exception
            ' On any error the untouched input is returned rather than a partly cleaned string.
            Return InputText
        End Try

    End Function
    ''' <summary>
    ''' Builds the email cover page with the same pen, brush and font as the separator page. Its
    ''' rules are wider, ending at x 450, its title is always drawn, and it has no logo or label.
    ''' With an address entered, a fixed marker barcode goes at y 120 and the address barcode 80
    ''' below at y 200. With no address, the saved page holds only the header.
    ''' </summary>
    Private Sub CreateEmail()
        Dim myBarcode As O2S.Components.PDF4NET.Graphics.Barcodes.PDFCode128ABarcode
        Dim doc As PDFDocument = New PDFDocument
        Dim page As PDFPage = doc.AddPage
        Dim myFont As PDFFont = New PDFFont(FontFace.Helvetica, 24)
        myFont.Bold = True
        Dim p1, p2, p3, p4 As PDFPoint
        Dim penX As PDFPen             'For barcode lines
        Dim brush As PDFBrush

        Dim YTopbar As Integer

        penX = New PDFPen
        brush = New PDFBrush(New PDFColor(Color.Blue))
        penX.Width = 4
        penX.Color = brush.Color
        YTopbar = 42

        p1 = New PDFPoint
        p1.X = 20
        p1.Y = YTopbar
        p2 = New PDFPoint
        p2.Y = p1.Y
        p2.X = 450

        page.Canvas.DrawLine(penX, p1, p2)
        page.Canvas.DrawText("LanmeRix Email Cover Page", myFont, Nothing, brush, 20, 50)

        p3 = New PDFPoint
        p3.X = 20
        p3.Y = 72
        p4 = New PDFPoint
        p4.Y = p3.Y
        p4.X = 450
        page.Canvas.DrawLine(penX, p3, p4)                    'line 
        ' XDimension is never set here, so both barcodes keep the barcode object's starting width
        ' whatever their length.
        myBarcode = New PDFCode128ABarcode
        If LanmerixSeparator.ShowFooter Then
        End If

        Dim PDFYTopbar As Integer = 120

        Try
            If txtemailaddress.Text <> "" Then
                myBarcode.Data = "LANMERIX-ECS".ToUpper
                page.Canvas.DrawBarcode(myBarcode, 20, PDFYTopbar)

                PDFYTopbar = PDFYTopbar + 80
                ' The address is upper-cased like the separator values, so lower-case letters are
                ' encoded as capitals.
                myBarcode.Data = txtemailaddress.Text.ToUpper
                page.Canvas.DrawBarcode(myBarcode, 20, PDFYTopbar)

            End If

            ' This relative name resolves against the process's current directory, not the
            ' coversheets folder, and each email page goes to the same file name.
            doc.SaveToFile("barcodes.pdf")
            System.Diagnostics.Process.Start("barcodes.pdf")

        Catch ex As Exception
            ' Any failure in drawing or saving ends here, and the page is not opened.
            MsgBox("Warning, a barcode value is not a valid character" & Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Syncs the form with the LanmerixSeparator settings. Fields 2 to 6 are first made visible.
    ''' Each field with a non-empty label then gets its label and value copied and shows either its
    ''' text box or its combo box, chosen by its chkField checkbox, while each field with an empty
    ''' label is cleared and hidden. CreateBarcode reads fields 1 to 6 from the settings, not from
    ''' these boxes.
    ''' </summary>
    Private Sub RefreshBarcodes()
        'Identify which text boxes should be visible
        BarcodeLabel2.Visible = True
        BarcodeText2.Visible = True
        BarcodeLabel3.Visible = True
        BarcodeText3.Visible = True
        BarcodeLabel4.Visible = True
        BarcodeText4.Visible = True
        BarcodeLabel5.Visible = True
        BarcodeText5.Visible = True
        BarcodeLabel6.Visible = True
        BarcodeText6.Visible = True
        ' LabelText1 to 6 always get the setting labels, empty or not. Only the BarcodeLabel
        ' controls below depend on a label being present.
        LabelText1.Text = LanmerixSeparator.BarcodeLabel1
        LabelText2.Text = LanmerixSeparator.BarcodeLabel2
        LabelText3.Text = LanmerixSeparator.BarcodeLabel3
        LabelText4.Text = LanmerixSeparator.BarcodeLabel4
        LabelText5.Text = LanmerixSeparator.BarcodeLabel5
        LabelText6.Text = LanmerixSeparator.BarcodeLabel6

        txtFileName.Text = LanmerixSeparator.FileName
        txtFolder.Text = LanmerixSeparator.FilePath
        ComboBoxType.Text = LanmerixSeparator.FileExtension
        txtSepLabel.Text = LanmerixSeparator.Label
        ' Cleared before refilling, so repeated refreshes add no duplicate entries. It ends up
        ' listing the non-empty labels in field order.
        cmbFields.Items.Clear()

        If LanmerixSeparator.BarcodeLabel1 <> "" Then
            Me.BarcodeLabel1.Text = LanmerixSeparator.BarcodeLabel1
            Me.BarcodeText1.Text = LanmerixSeparator.BarcodeText1
            Me.BarcodeLabel1.Visible = True
            ' The text box and combo box are always set opposite, so exactly one of them shows for
            ' a field with a label.
            Me.BarcodeText1.Visible = Not chkField1.Checked
            Me.ComboBox1.Visible = chkField1.Checked
            cmbFields.Items.Add(LanmerixSeparator.BarcodeLabel1)

        Else
            ' Unlike fields 2 to 6, an empty label 1 clears the value and hides the combo box but
            ' leaves the visibility of BarcodeLabel1 and BarcodeText1 as it was.
            Me.BarcodeText1.Text = ""
            Me.ComboBox1.Visible = False
        End If

        If LanmerixSeparator.BarcodeLabel2 <> "" Then
            Me.BarcodeLabel2.Text = LanmerixSeparator.BarcodeLabel2
            Me.BarcodeText2.Text = LanmerixSeparator.BarcodeText2

            Me.BarcodeLabel2.Visible = True
            Me.BarcodeText2.Visible = Not chkField2.Checked
            Me.ComboBox2.Visible = chkField2.Checked
            cmbFields.Items.Add(LanmerixSeparator.BarcodeLabel2)
        Else
            ' Hiding and clearing the box leaves the LanmerixSeparator value alone, and
            ' CreateBarcode still prints that value if it is set.
            Me.BarcodeLabel2.Visible = False
            Me.ComboBox2.Visible = False
            Me.BarcodeText2.Text = ""
            Me.BarcodeText2.Visible = False
        End If

        If LanmerixSeparator.BarcodeLabel3 <> "" Then
            Me.BarcodeLabel3.Text = LanmerixSeparator.BarcodeLabel3
            Me.BarcodeText3.Text = LanmerixSeparator.BarcodeText3
            Me.BarcodeLabel3.Visible = True
            Me.BarcodeText3.Visible = Not chkField3.Checked
            Me.ComboBox3.Visible = chkField3.Checked
            cmbFields.Items.Add(LanmerixSeparator.BarcodeLabel3)
        Else
            Me.ComboBox3.Visible = False
            Me.BarcodeLabel3.Visible = False
            Me.BarcodeText3.Text = ""
            Me.BarcodeText3.Visible = False
        End If

        If LanmerixSeparator.BarcodeLabel4 <> "" Then
            Me.BarcodeLabel4.Text = LanmerixSeparator.BarcodeLabel4
            Me.BarcodeText4.Text = LanmerixSeparator.BarcodeText4
            Me.BarcodeLabel4.Visible = True
            Me.BarcodeText4.Visible = Not chkField4.Checked
            Me.ComboBox4.Visible = chkField4.Checked

            cmbFields.Items.Add(LanmerixSeparator.BarcodeLabel4)
        Else
            Me.ComboBox4.Visible = False
            Me.BarcodeLabel4.Visible = False
            Me.BarcodeText4.Text = ""
            Me.BarcodeText4.Visible = False
        End If

        If LanmerixSeparator.BarcodeLabel5 <> "" Then
            Me.BarcodeLabel5.Text = LanmerixSeparator.BarcodeLabel5
            Me.BarcodeText5.Text = LanmerixSeparator.BarcodeText5
            Me.BarcodeLabel5.Visible = True
            Me.BarcodeText5.Visible = Not chkField5.Checked
            cmbFields.Items.Add(LanmerixSeparator.BarcodeLabel5)
            Me.ComboBox5.Visible = chkField5.Checked
        Else
            Me.BarcodeText5.Text = ""
            Me.ComboBox5.Visible = False
            Me.BarcodeLabel5.Visible = False
            Me.BarcodeText5.Visible = False
        End If

        If LanmerixSeparator.BarcodeLabel6 <> "" Then
            Me.BarcodeLabel6.Text = LanmerixSeparator.BarcodeLabel6
            Me.BarcodeText6.Text = LanmerixSeparator.BarcodeText6
            Me.BarcodeLabel6.Visible = True
            Me.BarcodeText6.Visible = Not chkField6.Checked
            cmbFields.Items.Add(LanmerixSeparator.BarcodeLabel6)
            Me.ComboBox6.Visible = chkField6.Checked
        Else
            Me.ComboBox6.Visible = False
            Me.BarcodeLabel6.Visible = False
            Me.BarcodeText6.Text = ""
            Me.BarcodeText6.Visible = False
        End If

        ' Fields 7 and 8 have no settings behind them and are never added to cmbFields, so each
        ' refresh discards anything typed into them.
        BarcodeLabel7.Visible = False
        BarcodeLabel8.Visible = False
        BarcodeText8.Text = ""
        BarcodeText8.Visible = False
        BarcodeText7.Text = ""
        BarcodeText7.Visible = False
    End Sub

End Class
