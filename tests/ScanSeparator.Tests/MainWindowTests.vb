Imports System.Xml

''' <summary>frmMain as a user starts it and works its tabs and bubble buttons.</summary>
Public Class MainWindowTests
    Inherits Desktop

    <Fact>
    Public Sub StartOpensOnTheSelectedProfile()
        ' The settings mix case and spacing: "Office" is selected while the section is "[office]",
        ' and "sepsheetlabel2 = Invoice" has spaces around the equals sign, so loading must match
        ' names without regard to case and trim them.
        File.WriteAllText(Path.Combine(Folder, "LanmeRixSeparator.ini"), "[General]" & vbCrLf & "Selected Profile=Office" & vbCrLf &
                          "[office]" & vbCrLf & "SepSheetLabel1=Client" & vbCrLf & "sepsheetlabel2 = Invoice" & vbCrLf & "Label=Scan Batch" & vbCrLf & "Field2IsCombo=True" & vbCrLf)
        ' The values file is written before the start because, with Field2IsCombo set, the Field2
        ' drop-down is expected to load its items from it.
        File.WriteAllText(Path.Combine(Folder, "field2values.xml"), "<Root><Field2><Value>A-100</Value><Value>B-200</Value></Field2></Root>")
        OnUiThread(Sub()
                       Dim main As frmMain = StartMain()
                       Assert.Equal("Office", strSelectedProfile)
                       Assert.Equal("Client", main.BarcodeLabel1.Text)
                       Assert.Equal("Invoice", main.BarcodeLabel2.Text)
                       Assert.Equal("Scan Batch", main.txtSepLabel.Text)
                       Assert.True(main.chkField2.Checked)
                       Assert.True(main.ComboBox2.Visible)
                       Assert.Equal({"A-100", "B-200"}, main.ComboBox2.Items.Cast(Of String))
                       ' tabPath is not among these; FilePathIsKeptAndSavedWithTheProfile has to
                       ' add it to the tab control itself.
                       Assert.Equal({"Barcode Values", "Configure Fields", "Drop Downs"}, main.TabControl1.Tabs.Where(Function(t) t.Visible).Select(Function(t) t.Text))
                   End Sub)
    End Sub

    <Fact>
    Public Sub StartWithoutSettingsOpensOnTheDefaultProfile()
        ' The Desktop constructor deleted the settings file, so this start reads no profile.
        OnUiThread(Sub()
                       Dim main As frmMain = StartMain()
                       Assert.Equal("<Default>", strSelectedProfile)
                       Assert.Equal("", main.LabelText1.Text)
                       Assert.False(main.BarcodeText2.Visible)
                       ' 500 pixels is the height the window returns to when the soft keyboard is
                       ' hidden again.
                       Assert.Equal(500, main.Height)
                   End Sub)
    End Sub

    <Fact>
    Public Sub IndexValuesComeFromTheBoxesOrTheDropDowns()
        OnUiThread(Sub()
                       Dim main As frmMain = StartMain()
                       main.BarcodeText1.Text = "ACME"
                       ' The length label follows the typed text: "ACME" has four characters.
                       Assert.Equal("4", main.lblText1Length.Text)
                       main.ComboBox2.Text = "typed while not a drop-down"
                       ' While chkField2 is unchecked, ComboBox2 is not yet a drop-down, so typing
                       ' into it must leave BarcodeText2 unset.
                       Assert.Null(LanmerixSeparator.BarcodeText2)
                       main.chkField2.Checked = True
                       main.ComboBox2.Items.Add("A-100")
                       ' Once the box is checked, choosing an item is what feeds BarcodeText2.
                       main.ComboBox2.SelectedIndex = 0
                       Assert.Equal("ACME", LanmerixSeparator.BarcodeText1)
                       Assert.Equal("A-100", LanmerixSeparator.BarcodeText2)
                   End Sub)
    End Sub

    <Fact>
    Public Sub SavedFieldsComeBackAtTheNextStart()
        OnUiThread(Sub()
                       Dim main As frmMain = StartMain()
                       ' Index 1 is the Configure Fields tab, where btnSaveChanges sits.
                       main.TabControl1.SelectedTabIndex = 1
                       main.LabelText1.Text = "Client"
                       main.LabelText2.Text = "Invoice"
                       main.LabelText3.Text = "Job"
                       main.txtSepLabel.Text = "Scan Batch"
                       main.chkField2.Checked = True
                       main.btnSaveChanges.PerformClick()
                       ' Saving also refills the Drop Downs field list with the labels, in field
                       ' order.
                       Assert.Equal({"Client", "Invoice", "Job"}, main.cmbFields.Items.Cast(Of String))
                       main.Close()
                   End Sub)
        ' The shared LanmerixSeparator is cleared between the two UI threads so that the second
        ' start builds it afresh from the saved file.
        LanmerixSeparator = Nothing
        OnUiThread(Sub()
                       Dim main As frmMain = StartMain()
                       Assert.Equal({"Client", "Invoice", "Job"}, {main.BarcodeLabel1.Text, main.BarcodeLabel2.Text, main.BarcodeLabel3.Text})
                       Assert.Equal("Scan Batch", main.txtSepLabel.Text)
                       Assert.True(main.chkField2.Checked)
                       ' chkField3 was never checked, so the reloaded profile must bring it back
                       ' unchecked.
                       Assert.False(main.chkField3.Checked)
                   End Sub)
    End Sub

    <Fact>
    Public Sub DropDownEditorSavesTheChosenFieldsValues()
        OnUiThread(Sub()
                       Dim main As frmMain = StartMain()
                       main.LabelText1.Text = "Client"
                       main.LabelText2.Text = "Invoice"
                       main.chkField2.Checked = True
                       main.TabControl1.SelectedTabIndex = 1
                       ' Saving first puts "Invoice" into cmbFields, so it can be chosen on the
                       ' Drop Downs tab at index 2.
                       main.btnSaveChanges.PerformClick()
                       main.TabControl1.SelectedTabIndex = 2
                       main.cmbFields.SelectedItem = "Invoice"
                       For Each value As String In {"A-100", "B-200"}
                           main.tbItem.Text = value
                           main.btnAdd.PerformClick()
                       Next
                       ' The list draws its items in its own text colour, not the Transparent of GroupButtons.
                       Assert.Equal(SystemColors.ControlText, main.lbValues.ForeColor)
                       main.lbValues.SelectedItem = "B-200"
                       main.btnDelete.PerformClick()
                       ' Button1 writes the chosen field's values to a file named by the field's
                       ' position: Invoice is field 2, so the file is field2values.xml. It also
                       ' refills the drop-down on the first tab.
                       main.Button1.PerformClick()
                       Dim saved As New XmlDocument
                       saved.Load(Path.Combine(Folder, "field2values.xml"))
                       Assert.Equal({"A-100"}, saved.SelectNodes("Root/Field2/Value").Cast(Of XmlNode).Select(Function(n) n.InnerText))
                       Assert.Equal({"A-100"}, main.ComboBox2.Items.Cast(Of String))
                       main.cmbFields.SelectedItem = "Client"
                       ' Client has no values file, so its list is empty, and switching back
                       ' reloads A-100 from disk.
                       Assert.Empty(main.lbValues.Items)
                       main.cmbFields.SelectedItem = "Invoice"
                       Assert.Equal({"A-100"}, main.lbValues.Items.Cast(Of String))

                       main.TabControl1.SelectedTabIndex = 0
                       main.BarcodeText1.Text = "ACME"
                       main.ComboBox2.SelectedItem = "A-100"
                       ' Answering closes any message box the create step raises, so the click
                       ' returns. The two index values are joined with a hyphen to name the sheet:
                       ' "ACME" and "A-100" give "ACME-A-100.pdf".
                       Answering(Sub() main.cmdCreate.PerformClick())
                       Assert.Contains("A-100", ReadBarcodes(Path.Combine(Folder, "coversheets", "ACME-A-100.pdf")))
                   End Sub)
    End Sub

    <Fact>
    Public Sub FilePathIsKeptAndSavedWithTheProfile()
        OnUiThread(Sub()
                       Dim main As frmMain = StartMain()
                       main.LabelText1.Text = "Client"
                       main.BarcodeText1.Text = "ACME"
                       ' tabPath is not in the tab control at start, so it is added and then
                       ' selected by the index it gets.
                       main.TabControl1.Tabs.Add(main.tabPath)
                       main.TabControl1.SelectedTabIndex = main.TabControl1.Tabs.IndexOf(main.tabPath)
                       main.txtFileName.Text = "batch"
                       main.txtFolder.Text = "/scans"
                       main.txtSubFolder.Text = "in"
                       ' The sheet is still expected as ACME.pdf in coversheets, named from the
                       ' index value and not from txtFileName.
                       Answering(Sub() main.ButtonX2.PerformClick())
                       Assert.Equal({"ACME"}, ReadBarcodes(Path.Combine(Folder, "coversheets", "ACME.pdf")))
                       main.TabControl1.SelectedTabIndex = 1
                       ' Saving on the Configure Fields tab writes the three path settings into
                       ' the <Default> section, which is read below after the UI thread has ended.
                       main.btnSaveChanges.PerformClick()
                   End Sub)
        Dim ini As String = Path.Combine(Folder, "LanmeRixSeparator.ini")
        Assert.Equal({"batch", "/scans", "in"}, {GetINISetting(ini, "<Default>", "SepSheetFileName"), GetINISetting(ini, "<Default>", "SepSheetFilePath"), GetINISetting(ini, "<Default>", "SepSheetSubFolder")})
    End Sub

    <Fact>
    Public Sub SoftKeyboardShowsAndTypesIntoTheFocusedBox()
        OnUiThread(Sub()
                       Dim main As frmMain = StartMain()
                       ClickBubble(main.bubbleBar1, main.BblKeyboard)
                       Assert.True(main.KeyboardControl1.Visible)
                       ' Showing the keyboard grows the window from 500 to 780 pixels.
                       Assert.Equal(780, main.Height)
                       ' The keys type into whichever box has focus, so BarcodeText1 is selected
                       ' first.
                       main.BarcodeText1.Select()
                       For Each key As String In {"A", "4", "Back", "2"}
                           ' Keys are found by their caption and clicked through OnClick. "A" and
                           ' "4" are typed, "Back" removes the "4", and "2" follows, giving "A2".
                           Mouse(main.KeyboardControl1.Controls.Cast(Of Control).Single(Function(k) k.Text = key), "OnClick")
                       Next
                       Assert.Equal("A2", main.BarcodeText1.Text)
                       ClickBubble(main.bubbleBar1, main.BblKeyboard)
                       Assert.False(main.KeyboardControl1.Visible)
                       Assert.Equal(500, main.Height)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndCancelCloses()
        OnUiThread(Sub()
                       Dim main As frmMain = StartMain()
                       ' The About window is found among the open forms right after the click, so
                       ' it must be shown without blocking.
                       ClickBubble(main.bubbleBar1, main.bubbleButton9)
                       Dim about As frmHelpAbout = Application.OpenForms.OfType(Of frmHelpAbout).Single()
                       Assert.Equal(GetType(frmMain).Assembly.GetName().Version.ToString(), about.lblVersion.Text)
                       Assert.Contains("separation sheets", about.lblDesc.Text)
                       about.bCancel.PerformClick()
                       ' Cancel must both close and dispose the window.
                       Assert.True(about.IsDisposed)
                   End Sub)
    End Sub

    <Fact>
    Public Sub HoverHelpShowsTheBoxesTipAndClosesItselfAfterEightSeconds()
        OnUiThread(Sub()
                       Dim main As frmMain = StartMain()
                       Mouse(main.LabelText1, "OnMouseEnter")
                       ' m_AlertOnLoad holds the current help alert, so it is captured before the
                       ' next hover replaces it.
                       Dim first = m_AlertOnLoad
                       Assert.True(first.Visible)
                       ' The alert sits at the main window's lower left corner, with its bottom
                       ' edge on the window's bottom.
                       Assert.Equal(New Point(main.Left, main.Bottom - first.Height), first.Location)
                       Assert.Contains("Field Labels", first.Controls.Cast(Of Control).Select(Function(c) c.Text))
                       Mouse(main.BarcodeText1, "OnMouseEnter")
                       ' Hovering another box disposes the previous alert before showing the new
                       ' box's tip.
                       Assert.True(first.IsDisposed)
                       Assert.Contains("Please enter your index values here, in desired order", m_AlertOnLoad.Controls.Cast(Of Control).Select(Function(c) c.Text))
                       ' A message box still up at the time-out holds the close back until the next time-out.
                       Answering(Sub() main.cmdCreate.PerformClick(), milliseconds:=8500)
                       ' The first 8.5 seconds pass the first eight-second time-out while the box
                       ' is still up; pumping another 8.5 seconds reaches the next time-out, which
                       ' closes the alert.
                       Pump(8500)
                       Assert.True(m_AlertOnLoad.IsDisposed)
                   End Sub)
    End Sub

    <Fact>
    Public Sub RequestAnEnhancementHandsAMailLinkToTheDesktop()
        ' The script is named after the link and records each link it is given to the returned log
        ' file.
        Dim log As String = DesktopHandlerFor("mailto:info@lanmerix.example?subject=ScanSeparator User Request&body=Enter your interests here")
        OnUiThread(Sub()
                       Dim main As frmMain = StartMain()
                       ' No message box is expected, so the link reaches the desktop handler
                       ' without an error dialog.
                       Assert.Empty(Answering(Sub() ClickBubble(main.bubbleBar1, main.bubbleButton3)))
                   End Sub)
        ' Trim drops the line end that echo appends.
        Assert.Equal("mailto:info@lanmerix.example?subject=ScanSeparator User Request&body=Enter your interests here", File.ReadAllText(log).Trim())
    End Sub

    <Fact>
    Public Sub LinksHandTheirPagesToTheDesktop()
        Dim log As String = DesktopHandlerFor("http://www.lanmerix.example/how-to-guides")
        OnUiThread(Sub()
                       Dim main As frmMain = StartMain()
                       ' Label13's click hands its page to the desktop the same way, through the
                       ' script named after the link.
                       Mouse(main.Label13, "OnClick")
                   End Sub)
        Assert.Equal("http://www.lanmerix.example/how-to-guides", File.ReadAllText(log).Trim())
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        OnUiThread(Sub()
                       Dim main As frmMain = StartMain()
                       ' These asserts must run inside the thread, because OnUiThread disposes any
                       ' forms left open once the body ends.
                       ClickBubble(main.bubbleBar1, main.bubbleButton8)
                       Assert.True(main.IsDisposed)
                       Assert.Empty(Application.OpenForms)
                   End Sub)
    End Sub
End Class
