' Runs the main window of a scan separator tool. It loads a named profile from an INI file, copies
' six label/value pairs and a title between text boxes and a shared settings object, and renders
' them onto a one-page PDF. The PDF holds stacked Code 128 barcodes, a single PDF417 barcode, or
' an email cover barcode pair, and is then opened. Each edit writes straight into the shared
' settings, so the PDF builders and SaveProfile mostly read those fields rather than the boxes.
' Clicks, edits and tab changes keep myTextControl pointed at the last active box, so the
' on-screen keyboard dialog knows which text to replace.
Imports DevComponents.DotNetBar
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Threading
Imports System.Drawing.Imaging
Imports O2S.Components.PDF4NET
Imports O2S.Components.PDF4NET.Graphics
Imports O2S.Components.PDF4NET.Graphics.Barcodes
Imports O2S.Components.PDF4NET.Graphics.Shapes
Imports O2S.Components.PDF4NET.PDFFile
Imports System.Reflection

Public Class frmButtons
    ''' <summary>
    ''' The box the on-screen keyboard edits. It is set by the TextChanged, MouseClick and
    ''' tab-change handlers and is Nothing until one of them runs; while it is Nothing,
    ''' BblKeyboard_Click returns without opening the dialog.
    ''' </summary>
    Private myTextControl As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Escape, or F4 with Alt held, ends the whole application rather than closing only this form.
    ''' Unlike bubbleButton8, no profile is saved first.
    ''' </summary>
    Private Sub frmButtons_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            Application.Exit()
        End If

        If e.KeyCode = Keys.F4 And e.Alt = True Then
            Application.Exit()
        End If

    End Sub

    Private TotalItem As Integer = 10   ' Max number of buttons
    Private ItemAllowed As Integer = 10 ' buttons visible in the property page
    Dim Profile(20) As String           ' String collection for holding profiles
    Dim Buttons(20) As Button           ' Button collection
    Dim Labels(20) As Label             ' Label collection

    ''' <summary>
    ''' Pointer position recorded on MouseDown. The fields are Short, so the Integer coordinates
    ''' from MouseEventArgs are narrowed on assignment.
    ''' </summary>
    Dim DownX As Short
    Dim DownY As Short
    Dim UpX As Short
    Dim UpY As Short

    ''' <summary>
    ''' Takes the profile name from the INI file, falling back to "&lt;Default&gt;" when the key is
    ''' missing or blank, loads that profile, then copies it into the controls.
    ''' </summary>
    Private Sub frmButtons_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim inSelectedProfile As String
        strSelectedProfile = "<Default>"
        inSelectedProfile = GetINISetting(App_Path() & "\LanmeRixSeparator.ini", "General", "Selected Profile")
        If inSelectedProfile <> "" Then strSelectedProfile = inSelectedProfile

        ' ver 2.4.0
        lblVersion.Text = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString

        ' Must run before RefreshBarcodes, which copies the settings object's fields into the
        ' boxes; in the other order the boxes would show the values from before loading.
        OALoadSettings(strSelectedProfile)

        RefreshBarcodes()

        ' After these removals the remaining tabs are renumbered, so the indexes 0 to 2 tested in
        ' TabControl1_SelectedTabChanged count only the tabs left here.
        TabControl1.Tabs.Remove(TabICoverSheet)
        TabControl1.Tabs.Remove(tabWaterMark)

    End Sub

    ''' <summary>
    ''' Shows a sliding hint at the form's lower-left corner that closes itself, or does nothing
    ''' when tool tips are turned off. Only one alert is kept: any earlier one is closed first.
    ''' Title and text reach the alert through the shared BalloonTitle and BalloonText fields rather
    ''' than arguments, and they are set before the alert is constructed. Failures are swallowed, so
    ''' a hint can silently fail to appear.
    ''' </summary>
    Sub ShowLoadAlert(ByVal inform As System.Windows.Forms.Form, ByVal InTitle As String, ByVal inText As String)
        If ShowToolTips = False Then Exit Sub

        If Not m_AlertOnLoad Is Nothing Then m_AlertOnLoad.Close()
        Try
            BalloonTitle = InTitle
            BalloonText = inText
            m_AlertOnLoad = New AlertCustom

            ' The top is the form's bottom minus the alert height, so the two lower edges line up;
            ' a form bottom of 600 and an alert height of 100 give a top of 500.
            m_AlertOnLoad.Location = New Point(inform.Left, inform.Bottom - m_AlertOnLoad.Height)

            m_AlertOnLoad.AutoClose = True
            m_AlertOnLoad.AutoCloseTimeOut = 8
            m_AlertOnLoad.AlertAnimation = eAlertAnimation.BottomToTop
            m_AlertOnLoad.AlertAnimationDuration = 300
            m_AlertOnLoad.Show(False)
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Fills langMainDic with each dbLanguage row ID mapped to its text in the configured language
    ''' column, using the English column for blank cells. A blank setting means English. For English
    ''' the method returns at once and leaves langMainDic as it was.
    ''' </summary>
    Sub loadLanguage()

        LanmeRixDefaults.Language = GetINISetting(SettingINIFile, "General", "Language")
        If Trim(LanmeRixDefaults.Language) = "" Then LanmeRixDefaults.Language = "English"

        ' The comparison is case-insensitive, so "ENGLISH" also skips loading.
        If LCase(LanmeRixDefaults.Language) = "english" Then Exit Sub

        langMainDic = New Hashtable

        Try
            Dim inLanguage As String = LanmeRixDefaults.Language
            Dim ds As New DataSet
            Dim ConnectionString As String
            Dim inID As String
            Dim SQL As String
            Dim strPath As String = SettingDatabaseFile
            ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & strPath & "; User Id=; Password="

            If inLanguage = "" Then
                SQL = "SELECT ID, FormObj, English  FROM dbLanguage "
            Else
                ' Any ] is removed from the language name so it cannot end the bracketed column
                ' name early inside the SQL text.
                SQL = "SELECT ID, FormObj, English, [" & Replace(inLanguage, "]", "") & "] FROM dbLanguage "
            End If
            Dim da As New System.Data.OleDb.OleDbDataAdapter(SQL, ConnectionString)
            da.Fill(ds)

            For I As Integer = 0 To ds.Tables(0).Rows.Count - 1 Step 1
                Dim row As System.Data.DataRow = ds.Tables(0).Rows(I)
                inID = row.Item("ID").ToString
                If inLanguage = "" Then inLanguage = "English"
                Dim inValue As String = row.Item(inLanguage).ToString

                ' A blank or whitespace-only translation falls back to the English text for that
                ' ID, so every ID gets some text.
                If Trim(inValue) = "" Then inValue = row.Item("English").ToString

                ' Hashtable.Add throws on a repeated ID. That jumps to the Catch, which replaces
                ' everything loaded so far with an empty dictionary.
                langMainDic.Add(inID, inValue)
            Next

            ds = Nothing
            'Everything is good. carry on
        Catch ex As Exception
            ' Any failure, such as a missing database, a missing language column or a duplicate
            ' ID, leaves an empty dictionary rather than a partial one.
            langMainDic = New Hashtable
            MsgBox("Failed to load language text." & vbCrLf & Err.Description, MsgBoxStyle.Critical)

        End Try
    End Sub

    Private Sub frmButtons_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        DownX = e.X
        DownY = e.Y
    End Sub

    ''' <summary>
    ''' Same action as cmdCreate_Click; both go through CreateBarcode.
    ''' </summary>
    Private Sub bubbleButton1_Click(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.ClickEventArgs) Handles bubbleButton1.Click
        CreateBarcode()
    End Sub

    ''' <summary>
    ''' When the email tab's panel is selected this builds the email cover page instead. Otherwise
    ''' it draws a header between two blue rules, then the title box text. It then draws one Code
    ''' 128 barcode, upper-cased, for each non-empty value among the six stored values, and writes
    ''' barcodes.pdf to the current working directory. The file is opened with the shell's default
    ''' handler for PDF files.
    ''' </summary>
    Private Sub CreateBarcode()
        If TabControl1.SelectedPanel Is TabControlPanel3 Then
            CreateEmail()
        Else

            Dim document As PDFDocument = New PDFDocument
            Dim page As PDFPage = document.AddPage
            Dim font As New PDFFont(FontFace.Helvetica, 24)
            font.Bold = True

            ' Header layout: first rule at y 42, heading text at y 50, second rule at y 72, title
            ' text at y 90; both rules run from x 20 to x 450.
            Dim start1 As New PDFPoint
            Dim end1 As New PDFPoint

            Dim start2 As New PDFPoint
            Dim end2 As New PDFPoint

            Dim myPen As New PDFPen
            Dim Brush As PDFBrush = New PDFBrush(New PDFColor(System.Drawing.Color.Blue))

            myPen.Width = 4
            myPen.Color = Brush.Color

            start1.X = 20
            start1.Y = 42

            end1.Y = start1.Y
            end1.X = 450

            page.Canvas.DrawLine(myPen, start1, end1)


            page.Canvas.DrawText("LanmeRix Separation Page", font, _
                                   Nothing, Brush, 20, 50)

            start2.X = 20
            start2.Y = 72

            end2.Y = start2.Y
            end2.X = 450

            page.Canvas.DrawLine(myPen, start2, end2)

            ' Reads the title box directly rather than the stored Label field, which TextChanged
            ' keeps equal to it.
            page.Canvas.DrawText(txtSepLabel.Text, font, Nothing, Brush, 30, 90)

            ' One Code 128 set A object is reused, with its Data overwritten before each draw. Set
            ' A has upper-case letters, digits and punctuation but no lower case, which is why
            ' every value is upper-cased.
            Dim code128 As PDFCode128ABarcode = New PDFCode128ABarcode

            If LanmerixSeparator.ShowFooter Then
            End If

            ' Slot 1 draws at 120 without advancing, and each later filled slot adds 80 before
            ' drawing. With values 1 and 3 filled they land at 120 and 200; with only value 2
            ' filled it lands at 200 and y 120 stays empty.
            Dim yLevel As Integer = 120

            Try
                If LanmerixSeparator.BarcodeText1 <> "" Then
                    code128.Data = LanmerixSeparator.BarcodeText1.ToUpper
                    page.Canvas.DrawBarcode(code128, 20, yLevel)

                End If

                If LanmerixSeparator.BarcodeText2 <> "" Then
                    yLevel = yLevel + 80
                    code128.Data = LanmerixSeparator.BarcodeText2.ToUpper
                    page.Canvas.DrawBarcode(code128, 20, yLevel)
                End If

                If LanmerixSeparator.BarcodeText3 <> "" Then
                    yLevel = yLevel + 80
                    code128.Data = LanmerixSeparator.BarcodeText3.ToUpper
                    page.Canvas.DrawBarcode(code128, 20, yLevel)
                End If

                If LanmerixSeparator.BarcodeText4 <> "" Then
                    yLevel = yLevel + 80
                    code128.Data = LanmerixSeparator.BarcodeText4.ToUpper
                    page.Canvas.DrawBarcode(code128, 20, yLevel)
                End If

                If LanmerixSeparator.BarcodeText5 <> "" Then
                    yLevel = yLevel + 80
                    code128.Data = LanmerixSeparator.BarcodeText5.ToUpper
                    page.Canvas.DrawBarcode(code128, 20, yLevel)
                End If

                If LanmerixSeparator.BarcodeText6 <> "" Then
                    yLevel = yLevel + 80
                    code128.Data = LanmerixSeparator.BarcodeText6.ToUpper
                    page.Canvas.DrawBarcode(code128, 20, yLevel)
                End If

                ' Save the document
                document.SaveToFile("barcodes.pdf")

                ' Open the resulting document in Adobe Acrobat Reader.

                Process.Start("barcodes.pdf")
            Catch ex As Exception
                ' Invalid barcode data, a file that cannot be written and a failed Process.Start
                ' all end here. A failure before SaveToFile means no file is written or opened.
                MsgBox("Warning, a barcode value is not a valid character " & vbCrLf & _
                       "Or please run as Administrator on Win7 environments" & Err.Description)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds the same header as CreateBarcode without the title text. If an address is entered, it
    ''' draws a fixed marker barcode at y 120 and the upper-cased address at y 200. With the address
    ''' box empty the page still saves and opens, carrying only the header.
    ''' </summary>
    Private Sub CreateEmail()
        Dim document As PDFDocument = New PDFDocument
        Dim page As PDFPage = document.AddPage
        Dim font As New PDFFont(FontFace.Helvetica, 24)
        font.Bold = True

        Dim start1 As New PDFPoint
        Dim end1 As New PDFPoint

        Dim start2 As New PDFPoint
        Dim end2 As New PDFPoint

        Dim myPen As New PDFPen
        Dim Brush As PDFBrush = New PDFBrush(New PDFColor(System.Drawing.Color.Blue))

        myPen.Width = 4
        myPen.Color = Brush.Color

        start1.X = 20
        start1.Y = 42

        end1.Y = start1.Y
        end1.X = 450

        page.Canvas.DrawLine(myPen, start1, end1)


        page.Canvas.DrawText("LanmeRix Email Cover Page", font, _
                               Nothing, Brush, 20, 50)

        start2.X = 20
        start2.Y = 72

        end2.Y = start2.Y
        end2.X = 450

        page.Canvas.DrawLine(myPen, start2, end2)

        Dim code128 As PDFCode128ABarcode = New PDFCode128ABarcode

        If LanmerixSeparator.ShowFooter Then
        End If

        Dim yLevel As Integer = 120

        Try
            If txtemailaddress.Text <> "" Then
                code128.Data = "LANMERIX-ECS".ToUpper

                page.Canvas.DrawBarcode(code128, 20, yLevel)

                yLevel = yLevel + 80
                ' The address is read from the box itself, because txtemailaddress_TextChanged
                ' stores nothing in the settings object.
                code128.Data = txtemailaddress.Text.ToUpper
                page.Canvas.DrawBarcode(code128, 20, yLevel)
            End If

            ' Save the document
            document.SaveToFile("barcodes.pdf")

            ' Open the resulting document in Adobe Acrobat Reader.

            Process.Start("barcodes.pdf")
        Catch ex As Exception
            MsgBox("Warning, a barcode value is not a valid character" & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Copies stored settings into both tabs. The label boxes get all six names. On the index tab,
    ''' slots 2 to 6 are first hidden, and a slot's caption and value box are shown only when its
    ''' stored label name is non-empty.
    ''' </summary>
    Private Sub RefreshBarcodes()
        BarcodeLabel2.Visible = False
        BarcodeText2.Visible = False
        BarcodeLabel3.Visible = False
        BarcodeText3.Visible = False
        BarcodeLabel4.Visible = False
        BarcodeText4.Visible = False
        BarcodeLabel5.Visible = False
        BarcodeText5.Visible = False
        BarcodeLabel6.Visible = False
        BarcodeText6.Visible = False

        ' Each assignment that changes a box's text fires that box's TextChanged handler. The
        ' handler writes the same value back and moves myTextControl, so afterwards the keyboard
        ' target is the last box whose text changed.
        LabelText1.Text = LanmerixSeparator.BarcodeLabel1
        LabelText2.Text = LanmerixSeparator.BarcodeLabel2
        LabelText3.Text = LanmerixSeparator.BarcodeLabel3
        LabelText4.Text = LanmerixSeparator.BarcodeLabel4
        LabelText5.Text = LanmerixSeparator.BarcodeLabel5
        LabelText6.Text = LanmerixSeparator.BarcodeLabel6


        txtSepLabel.Text = LanmerixSeparator.Label


        If LanmerixSeparator.BarcodeLabel1 <> "" Then
            BarcodeLabel1.Text = LanmerixSeparator.BarcodeLabel1
            BarcodeText1.Text = LanmerixSeparator.BarcodeText1
            BarcodeLabel1.Visible = True
            BarcodeText1.Visible = True
        Else
            ' Emptying the value box fires BarcodeText1_TextChanged, which also empties the stored
            ' value. A value whose label is blank is therefore dropped from the next PDF and the
            ' next save.
            BarcodeText1.Text = ""
        End If

        If LanmerixSeparator.BarcodeLabel2 <> "" Then
            BarcodeLabel2.Text = LanmerixSeparator.BarcodeLabel2
            BarcodeText2.Text = LanmerixSeparator.BarcodeText2
            BarcodeLabel2.Visible = True
            BarcodeText2.Visible = True
        Else
            BarcodeText2.Text = ""
        End If

        If LanmerixSeparator.BarcodeLabel3 <> "" Then
            BarcodeLabel3.Text = LanmerixSeparator.BarcodeLabel3
            BarcodeText3.Text = LanmerixSeparator.BarcodeText3
            BarcodeLabel3.Visible = True
            BarcodeText3.Visible = True
        Else
            BarcodeText3.Text = ""
        End If


        If LanmerixSeparator.BarcodeLabel4 <> "" Then
            BarcodeLabel4.Text = LanmerixSeparator.BarcodeLabel4
            BarcodeText4.Text = LanmerixSeparator.BarcodeText4
            BarcodeLabel4.Visible = True
            BarcodeText4.Visible = True

        Else
            BarcodeText4.Text = ""
        End If


        If LanmerixSeparator.BarcodeLabel5 <> "" Then
            BarcodeLabel5.Text = LanmerixSeparator.BarcodeLabel5
            BarcodeText5.Text = LanmerixSeparator.BarcodeText5
            BarcodeLabel5.Visible = True
            BarcodeText5.Visible = True

        Else
            BarcodeText5.Text = ""

        End If


        If LanmerixSeparator.BarcodeLabel6 <> "" Then
            BarcodeLabel6.Text = LanmerixSeparator.BarcodeLabel6
            BarcodeText6.Text = LanmerixSeparator.BarcodeText6
            BarcodeLabel6.Visible = True
            BarcodeText6.Visible = True

        Else
            BarcodeText6.Text = ""

        End If


    End Sub

    Private Sub bubbleButton9_Click(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.ClickEventArgs) Handles bubbleButton9.Click
        frmHelpAbout.Show()
    End Sub

    ''' <summary>
    ''' Resolves the local host name and loops over every address it returns, so the result is the
    ''' last address in the list, or Nothing when the list is empty.
    ''' </summary>
    Private Function GetIPAddress() As String
        Dim obj_Dns As System.Net.IPHostEntry
        Dim Ipaddresses() As System.Net.IPAddress
        Dim ComputerName As String
        Dim I As Integer
        ComputerName = System.Net.Dns.GetHostName
        obj_Dns = System.Net.Dns.GetHostByName(ComputerName)

        Ipaddresses = obj_Dns.AddressList
        For I = 0 To Ipaddresses.GetUpperBound(0)
            GetIPAddress = Ipaddresses(I).ToString
        Next
    End Function

    ''' <summary>
    ''' Saves under the "&lt;Default&gt;" section whatever profile was loaded at start, then closes
    ''' and ends the application. SaveProfile's False result and any exception are ignored, so the
    ''' application exits even when the save failed.
    ''' </summary>
    Private Sub bubbleButton8_Click(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.ClickEventArgs) Handles bubbleButton8.Click
        Try
            SaveProfile("<Default>")

            Me.Close()
            Application.Exit()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' inProfile names the INI section. On Error sends any failing write to ErrorHandler, which
    ''' returns False; keys written before the failure stay in the file, so a failed save can leave a
    ''' partial profile. The key names below define the stored format.
    ''' </summary>
    Function SaveProfile(ByRef inProfile As String) As Boolean
        Dim inFile As String = My.Application.Info.DirectoryPath & "\LanmeRixSeparator.ini"

        On Error GoTo ErrorHandler

        SaveINISetting(inFile, inProfile, "RouteLabel", OARoute.Label)
        SaveINISetting(inFile, inProfile, "RoutePath", OARoute.Path)
        ' chkFolder is stored as 1 or 0: CInt(True) is -1 in VB, so Abs turns it into 1, and False
        ' stays 0.
        SaveINISetting(inFile, inProfile, "RouteCheck", Math.Abs(CInt(OARoute.chkFolder)))

        SaveINISetting(inFile, inProfile, "RouteBarcodeType", OARoute.BarcodeType)

        SaveINISetting(inFile, inProfile, "ShowFooter", LanmerixSeparator.ShowFooter)
        SaveINISetting(inFile, inProfile, "SepSheetLabel1", LanmerixSeparator.BarcodeLabel1)
        SaveINISetting(inFile, inProfile, "SepSheetLabel2", LanmerixSeparator.BarcodeLabel2)
        SaveINISetting(inFile, inProfile, "SepSheetLabel3", LanmerixSeparator.BarcodeLabel3)
        SaveINISetting(inFile, inProfile, "SepSheetLabel4", LanmerixSeparator.BarcodeLabel4)
        SaveINISetting(inFile, inProfile, "SepSheetLabel5", LanmerixSeparator.BarcodeLabel5)
        SaveINISetting(inFile, inProfile, "SepSheetLabel6", LanmerixSeparator.BarcodeLabel6)

        SaveINISetting(inFile, inProfile, "Label", LanmerixSeparator.Label)
        SaveINISetting(inFile, inProfile, "SepSheetBarcodeText1", LanmerixSeparator.BarcodeText1)
        SaveINISetting(inFile, inProfile, "SepSheetBarcodeText2", LanmerixSeparator.BarcodeText2)
        SaveINISetting(inFile, inProfile, "SepSheetBarcodeText3", LanmerixSeparator.BarcodeText3)
        SaveINISetting(inFile, inProfile, "SepSheetBarcodeText4", LanmerixSeparator.BarcodeText4)
        SaveINISetting(inFile, inProfile, "SepSheetBarcodeText5", LanmerixSeparator.BarcodeText5)
        SaveINISetting(inFile, inProfile, "SepSheetBarcodeText6", LanmerixSeparator.BarcodeText6)
        Return True
ErrorHandler:
        Return False
    End Function

    ''' <summary>
    ''' Starts a pre-filled mail message through the shell's mailto handler. On a machine with no
    ''' handler registered, Start throws and the error text is shown instead.
    ''' </summary>
    Private Sub bubbleButton3_Click(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.ClickEventArgs) Handles bubbleButton3.Click

        Try
            'Error capture added to handle user with no default email client assigned to the outlook client.
            Dim inString As String = "Enter your interests here"
            Dim myproc As Process = New Process
            myproc.StartInfo.FileName = "mailto:info@lanmerix.com?subject=ScanSeparator User Request&body=" & inString
            myproc.Start()

        Catch ex As Exception
            Me.Cursor = Cursors.Hand
            MsgBox(Err.Description)
        End Try

    End Sub


    ''' <summary>
    ''' Re-syncs both tabs from the stored settings. Label names typed on the labels tab therefore
    ''' show their value boxes on the index tab only after this or a reload.
    ''' </summary>
    Private Sub BarcodeLabels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarcodeLabels.Click
        RefreshBarcodes()
    End Sub


    ''' <summary>
    ''' One handler serves all six label boxes, so they all show the same hint.
    ''' </summary>
    Private Sub LabelText1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelText1.MouseEnter, LabelText2.MouseEnter, LabelText3.MouseEnter, LabelText4.MouseEnter, LabelText5.MouseEnter, LabelText6.MouseEnter
        ShowLoadAlert(Me, "Field Labels", "Please enter your desired field names.  Those left blank are ommitted. ")
    End Sub
    ''' <summary>
    ''' Every edit writes through to LanmerixSeparator at once, so printing and saving read the
    ''' stored field, not the box. The box also becomes the soft keyboard target.
    ''' </summary>
    Private Sub LabelText1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelText1.TextChanged
        LanmerixSeparator.BarcodeLabel1 = LabelText1.Text
        myTextControl = LabelText1
        strKeyboardTemp = myTextControl.Text

    End Sub

    Private Sub LabelText2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelText2.TextChanged
        LanmerixSeparator.BarcodeLabel2 = LabelText2.Text
        myTextControl = LabelText2
        strKeyboardTemp = myTextControl.Text

    End Sub

    Private Sub LabelText3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelText3.TextChanged
        LanmerixSeparator.BarcodeLabel3 = LabelText3.Text
        myTextControl = LabelText3
        strKeyboardTemp = myTextControl.Text

    End Sub

    Private Sub LabelText4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelText4.TextChanged
        LanmerixSeparator.BarcodeLabel4 = LabelText4.Text
        myTextControl = LabelText4
        strKeyboardTemp = myTextControl.Text

    End Sub

    Private Sub LabelText5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelText5.TextChanged
        LanmerixSeparator.BarcodeLabel5 = LabelText5.Text
        myTextControl = LabelText5
        strKeyboardTemp = myTextControl.Text

    End Sub

    Private Sub LabelText6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelText6.TextChanged
        LanmerixSeparator.BarcodeLabel6 = LabelText6.Text
        myTextControl = LabelText6
        strKeyboardTemp = myTextControl.Text

    End Sub
    Private Sub txtSepLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSepLabel.MouseEnter
        ShowLoadAlert(Me, "Separation Sheet Label", "Please enter a title for your separation sheet. ")
    End Sub
    ''' <summary>
    ''' Keeps the stored Label in step for SaveProfile; the PDF builders read txtSepLabel.Text
    ''' directly.
    ''' </summary>
    Private Sub txtSepLabel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSepLabel.TextChanged
        LanmerixSeparator.Label = txtSepLabel.Text
        myTextControl = txtSepLabel
        strKeyboardTemp = myTextControl.Text

    End Sub

    Private Sub BarcodeText1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BarcodeText1.MouseEnter, BarcodeText2.MouseEnter, BarcodeText3.MouseEnter, BarcodeText4.MouseEnter, BarcodeText5.MouseEnter, BarcodeText6.MouseEnter
        ShowLoadAlert(Me, "Index Values", "Please enter your index values here, in desired order")

    End Sub
    ''' <summary>
    ''' CreateBarcode and BubbleButton4_Click read BarcodeText1 from the settings, so what is typed
    ''' here reaches the next PDF without any other sync step. The same holds for slots 2 to 6
    ''' below.
    ''' </summary>
    Private Sub BarcodeText1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarcodeText1.TextChanged
        LanmerixSeparator.BarcodeText1 = BarcodeText1.Text
        myTextControl = BarcodeText1
        strKeyboardTemp = myTextControl.Text

    End Sub

    Private Sub BarcodeText2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarcodeText2.TextChanged
        LanmerixSeparator.BarcodeText2 = BarcodeText2.Text
        myTextControl = BarcodeText2
        strKeyboardTemp = myTextControl.Text

    End Sub
    Private Sub BarcodeText3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarcodeText3.TextChanged
        LanmerixSeparator.BarcodeText3 = BarcodeText3.Text
        myTextControl = BarcodeText3
        strKeyboardTemp = myTextControl.Text

    End Sub

    Private Sub BarcodeText4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarcodeText4.TextChanged
        LanmerixSeparator.BarcodeText4 = BarcodeText4.Text
        myTextControl = BarcodeText4
        strKeyboardTemp = myTextControl.Text

    End Sub

    Private Sub BarcodeText5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarcodeText5.TextChanged
        LanmerixSeparator.BarcodeText5 = BarcodeText5.Text
        myTextControl = BarcodeText5
        strKeyboardTemp = myTextControl.Text

    End Sub

    Private Sub BarcodeText6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarcodeText6.TextChanged
        LanmerixSeparator.BarcodeText6 = BarcodeText6.Text
        myTextControl = BarcodeText6
        strKeyboardTemp = myTextControl.Text

    End Sub


    ''' <summary>
    ''' Builds a page like CreateBarcode, but encodes every non-empty stored value in one PDF417
    ''' barcode joined with "|". The joined text is printed as a caption above the barcode, which is
    ''' drawn at (20, 160).
    ''' </summary>
    Private Sub BubbleButton4_Click(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.ClickEventArgs) Handles BubbleButton4.Click

        Dim document As PDFDocument = New PDFDocument
        'Add Page
        Dim page As PDFPage = document.AddPage
        'Add Font
        Dim font As New PDFFont(FontFace.Helvetica, 24)
        font.Bold = True
        Dim font1 As New PDFFont(FontFace.Helvetica, 16)

        Dim start1 As New PDFPoint ' Scan Here for Start PDF417 Barcode...
        Dim end1 As New PDFPoint

        Dim start2 As New PDFPoint
        Dim end2 As New PDFPoint

        Dim myPen As New PDFPen
        Dim Brush As PDFBrush = New PDFBrush(New PDFColor(System.Drawing.Color.Blue))

        myPen.Width = 4
        myPen.Color = Brush.Color

        start1.X = 20
        start1.Y = 42

        end1.Y = start1.Y
        end1.X = 450

        page.Canvas.DrawLine(myPen, start1, end1)
        page.Canvas.DrawText("LanmeRix Separation Page", font, Nothing, Brush, 20, 50)

        start2.X = 20
        ' This second rule sits at y 76, four units lower than in CreateBarcode and CreateEmail.
        start2.Y = 76
        end2.Y = start2.Y
        end2.X = 450

        page.Canvas.DrawLine(myPen, start2, end2)

        page.Canvas.DrawText(txtSepLabel.Text, font, Nothing, Brush, 30, 90)

        Try
            Dim txt As String

            ' The separator goes before slots 2 to 6 even when txt is still empty: values 1 = "X"
            ' and 3 = "Y" give "X|Y", but only 2 = "A" and 3 = "B" give "|A|B". With all six
            ' empty, txt stays Nothing, ToUpper throws, and the Catch shows its message without
            ' saving a file.
            If LanmerixSeparator.BarcodeText1 <> "" Then txt = LanmerixSeparator.BarcodeText1
            If LanmerixSeparator.BarcodeText2 <> "" Then txt = txt & "|" & LanmerixSeparator.BarcodeText2
            If LanmerixSeparator.BarcodeText3 <> "" Then txt = txt & "|" & LanmerixSeparator.BarcodeText3
            If LanmerixSeparator.BarcodeText4 <> "" Then txt = txt & "|" & LanmerixSeparator.BarcodeText4
            If LanmerixSeparator.BarcodeText5 <> "" Then txt = txt & "|" & LanmerixSeparator.BarcodeText5
            If LanmerixSeparator.BarcodeText6 <> "" Then txt = txt & "|" & LanmerixSeparator.BarcodeText6

            ' The "(2D PDF417)" suffix is appended to the caption with no space; the caption uses
            ' the 16-point font at y 135.
            page.Canvas.DrawText(txt.ToUpper & "(2D PDF417)", font1, Nothing, Brush, 20, 135)

            ' The barcode uses a fixed grid of 5 rows by 5 data columns. Under the PDF417
            ' standard, level L2 adds 2^(2+1) = 8 error-correction codewords.
            Dim BarCode As PDF417Barcode = New PDF417Barcode
            'Codeword mode;
            BarCode.CompactionMode = PDF417DataCompactionMode.Auto
            'Input Data you want to be printed on PDF417 barcode
            BarCode.Data = txt.ToUpper
            'Number of Rows
            BarCode.Rows = 5
            'Number of data columns
            BarCode.Columns = 5
            'Narrow bar width of the smallest element
            BarCode.XDimension = 1.0
            'Height of smallest element of barcode.
            BarCode.YDimension = 10.0
            'Error correction levels from L0 to L8.

            BarCode.ErrorCorrectionLevel = PDF417ErrorCorrectionLevel.L2
            page.Canvas.DrawBarcode(BarCode, 20, 160)

            ' Save the document
            document.SaveToFile("barcodes.pdf")

            ' Open the resulting document in Adobe Acrobat Reader.
            Process.Start("barcodes.pdf")
        Catch ex As Exception
            MsgBox("Warning, a barcode value is not a valid character" & Err.Description)
        End Try

    End Sub

    Private Sub txtemailaddress_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtemailaddress.MouseEnter
        ShowLoadAlert(Me, "email Address", "Please enter the email address for distributing your document to.  This requires registration with the LanmeRix Services")

    End Sub
    ''' <summary>
    ''' Only moves the keyboard target. The address is not written to the settings object, so
    ''' SaveProfile does not store it and CreateEmail reads the box itself.
    ''' </summary>
    Private Sub txtemailaddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtemailaddress.TextChanged
        myTextControl = txtemailaddress
        strKeyboardTemp = myTextControl.Text

    End Sub

    ''' <summary>
    ''' One handler for every editable box: a click makes that box the keyboard target. sender is
    ''' converted to TextBox on assignment, so every control listed here must be a TextBox.
    ''' </summary>
    Private Sub txtSepLabel_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
    BarcodeText1.MouseClick, BarcodeText6.MouseClick, BarcodeText5.MouseClick, BarcodeText4.MouseClick, _
    BarcodeText3.MouseClick, BarcodeText2.MouseClick, txtSepLabel.MouseClick, _
    LabelText6.MouseClick, LabelText5.MouseClick, LabelText4.MouseClick, LabelText3.MouseClick, LabelText2.MouseClick, LabelText1.MouseClick, _
    txtemailaddress.MouseClick

        myTextControl = sender
        strKeyboardTemp = myTextControl.Text

    End Sub

    ''' <summary>
    ''' Opens the keyboard dialog modally for the last active box. Text goes in and out through the
    ''' shared strKeyboardTemp: it is loaded before the dialog opens and copied back only on OK, so
    ''' Cancel leaves the box unchanged. Writing the box fires its TextChanged handler, which stores
    ''' the new value in the settings.
    ''' </summary>
    Private Sub BblKeyboard_Click(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.ClickEventArgs) Handles BblKeyboard.Click
        Try
            If IsNothing(myTextControl) Then Exit Sub
            Dim dlgFrm As Form = New frmKeyBoard
            strKeyboardTemp = myTextControl.Text

            If dlgFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                myTextControl.Text = strKeyboardTemp
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is released here
            ' explicitly.
            dlgFrm.Dispose()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the site in the default browser; PictureBox3_Click does the same, and the next two
    ''' labels open specific pages.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.eldador.com")
    End Sub

    Private Sub lbl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl1.Click
        Process.Start("http://www.eldador.com/indexanddatabases.html")
    End Sub


    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Process.Start("http://www.eldador.com/support.html")

    End Sub

    ''' <summary>
    ''' Moves focus and the keyboard target to the first box of the newly selected tab: BarcodeText1
    ''' for index 0, LabelText1 for 1 and txtemailaddress for 2.
    ''' </summary>
    Private Sub TabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles TabControl1.SelectedTabChanged
        ' 2.4.0
        If TabControl1.SelectedTabIndex = 0 Then
            BarcodeText1.Focus()
            myTextControl = BarcodeText1
            strKeyboardTemp = myTextControl.Text

        ElseIf TabControl1.SelectedTabIndex = 1 Then
            LabelText1.Focus()
            myTextControl = LabelText1
            strKeyboardTemp = myTextControl.Text

        ElseIf TabControl1.SelectedTabIndex = 2 Then
            txtemailaddress.Focus()
            myTextControl = txtemailaddress
            strKeyboardTemp = myTextControl.Text

        End If
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Process.Start("http://www.eldador.com")
    End Sub

    Private Sub txtJobID_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJobID.MouseEnter
        ShowLoadAlert(Me, "Job Processing ID", "The Job Processing ID is a registered list of tasks stored in the LanmeRix cloud based document services." & vbCrLf & "Please enter a valid number")

    End Sub

    ''' <summary>
    ''' Preselects BatchProps.DemoFile when that file exists. The chosen path only fills txtPDFFile;
    ''' nothing is stamped until ButtonX1 is clicked.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        OpenFileDialog1.Filter = "PDF Files|*.pdf"
        If File.Exists(BatchProps.DemoFile) Then
            OpenFileDialog1.FileName = BatchProps.DemoFile
        Else
            OpenFileDialog1.FileName = ""
        End If

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName <> "" Then
                txtPDFFile.Text = OpenFileDialog1.FileName
            End If
        End If
    End Sub


    ''' <summary>
    ''' Opens inFile and draws txtWaterMark's text on each page in large bold green type, rotated 20
    ''' degrees. The text is anchored at a third of the page width and half its height; on a 612 by
    ''' 792 page that is (204, 396). The result is saved over inFile itself, replacing its contents.
    ''' </summary>
    Private Sub ConvertPDF(ByVal inFile As String)
        Try

            Dim document As New PDFDocument(inFile)
            'create watermark font
            Dim font As New PDFFont(FontFace.Helvetica, 76)
            font.Bold = True


            'create watermark brush
            Dim brush As New PDFBrush(New PDFColor(System.Drawing.Color.Green))
            'stamp a watermark on each page of the document

            Dim i As Integer
            For i = 0 To document.Pages.Count - 1
                Dim page As PDFImportedPage = CType(document.Pages(i), PDFImportedPage)

                'draw watermark text on the page, rotated by 20 degrees
                page.Canvas.DrawText(txtWaterMark.Text, font, Nothing, brush, page.Width / 3, page.Height / 2, 20, TextAlign.Center)
            Next

            'save the document
            document.SaveToFile(inFile)

        Catch ex As Exception
            ' Covers an empty or bad path, an unreadable PDF and a failed save; when opening
            ' fails, inFile is left untouched.
            MsgBox("Problem watermarking this PDF" & vbCrLf & Err.Description)
        End Try
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Passes the path exactly as typed; an empty box ends in ConvertPDF's error message.
        ConvertPDF(txtPDFFile.Text)
    End Sub

    Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreate.Click
        CreateBarcode()
    End Sub
End Class
