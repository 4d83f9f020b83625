' Sets up the main form at startup and handles its form-level key, mouse and button events.
' Loading registers the GdPicture license, picks a profile name from the INI file and loads that
' profile's settings, then copies the six LanmerixSeparator field flags onto the check boxes.
' Those check boxes must be set before the final loop, where each checked field has its barcode
' text cleared and its combo box shown, filled from per-field XML files. ShowLoadAlert shows one
' self-closing alert at a time, anchored to a given form.
Imports GdPicture14
Imports O2S.Components.PDF4NET
Imports System.IO
Imports System.Xml
Imports DevComponents.DotNetBar

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape ends the whole application, not just this form.
        If e.KeyCode = Keys.Escape Then
            Application.Exit()
        End If

        If e.KeyCode = Keys.F4 And e.Alt Then
            Application.Exit()
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim LicenseManager1 As New LicenseManager
        ' The license is registered first, before any later step of the load runs.
        LicenseManager1.RegisterKEY("YOUR-GDPICTURE-LICENSE-KEY")

        ' This default stays in place whenever the INI lookup returns an empty string.
        strSelectedProfile = "<Default>"

        'LOad settings from ini
        Dim strTemp As String
        ' The INI file is read from the application folder, with a backslash added after
        ' App_Path().
        strTemp = GetINISetting(App_Path() & "\LanmeRixSeparator.ini", "General", "Selected Profile")

        If strTemp <> "" Then
            strSelectedProfile = strTemp
        End If

        Me.lblVersion.Text = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()

        ' The chosen profile's settings are loaded before the barcode list is refreshed and before
        ' the field flags are read below.
        OALoadSettings(strSelectedProfile)

        RefreshBarcodes()

        ' Both tabs are taken out of the tab control at runtime, so they never appear.
        TabControl1.Tabs.Remove(Me.TabICoverSheet)
        Me.TabControl1.Tabs.Remove(Me.tabPath)

        'check fields
        If LanmerixSeparator.Field1IsChecked Then
            ' A flag can only set a box to checked; a false flag leaves the box as the designer
            ' left it.
            chkField1.Checked = True
        End If

        If LanmerixSeparator.Field2IsChecked Then
            chkField2.Checked = True
        End If

        If LanmerixSeparator.Field3IsChecked Then
            chkField3.Checked = True
        End If

        If LanmerixSeparator.Field4IsChecked Then
            chkField4.Checked = True
        End If

        If LanmerixSeparator.Field5IsChecked Then
            chkField5.Checked = True
        End If

        If LanmerixSeparator.Field6IsChecked Then
            chkField6.Checked = True
        End If

        'load values
        LoadCombobox(Me.ComboBox2, "FieldValues.xml")

        ' The check boxes are already set at this point. For each checked field, the free-text box
        ' is emptied and its combo box is made visible.
        If chkField1.Checked Then
            Me.BarcodeText1.Text = ""
            Me.ComboBox1.Visible = True
        End If
        If chkField2.Checked Then
            Me.BarcodeText2.Text = ""
            Me.ComboBox2.Visible = True
        End If
        If chkField3.Checked Then
            Me.BarcodeText3.Text = ""
            Me.ComboBox3.Visible = True
        End If
        If chkField4.Checked Then
            Me.BarcodeText4.Text = ""
            Me.ComboBox4.Visible = True
        End If
        If chkField5.Checked Then
            Me.BarcodeText5.Text = ""
            Me.ComboBox5.Visible = True
        End If
        If chkField6.Checked Then
            Me.BarcodeText6.Text = ""
            Me.ComboBox6.Visible = True
        End If

        ' The form starts at a fixed height of 500, with the on-screen keyboard hidden.
        Me.Height = 500
        Me.KeyboardControl1.Visible = False

    End Sub

    ''' <summary>
    ''' Fills ComboBox1 through ComboBox6 from field1values.xml through field6values.xml, appended
    ''' to App_Path(). Each file is optional, and a missing file leaves its combo box as it was.
    ''' </summary>
    Private Sub LoadCombobox(ByVal combbox As ComboBox, ByVal filename As String)
        Try


            Dim xmlDoc As New XmlDocument
            Dim mynodesList As XmlNodeList


            If File.Exists(App_Path() & "field1values.xml") Then

                xmlDoc.Load(App_Path() & "field1values.xml")

                ' Only Value elements under Root/Field1 are read. For example,
                ' <Root><Field1><Value>A</Value></Field1></Root> adds the item "A".
                mynodesList = xmlDoc.SelectNodes("Root/Field1/Value")

                ' The list is cleared first, so reloading the file does not duplicate items.
                Me.ComboBox1.Items.Clear()

                For Each node As XmlNode In mynodesList
                    ComboBox1.Items.Add(node.InnerText)
                Next

            End If

            If File.Exists(App_Path() & "field2values.xml") Then

                xmlDoc.Load(App_Path() & "field2values.xml")

                mynodesList = xmlDoc.SelectNodes("Root/Field2/Value")

                Me.ComboBox2.Items.Clear()

                For Each node As XmlNode In mynodesList
                    ComboBox2.Items.Add(node.InnerText)
                Next

            End If

            If File.Exists(App_Path() & "field3values.xml") Then

                xmlDoc.Load(App_Path() & "field3values.xml")

                mynodesList = xmlDoc.SelectNodes("Root/Field3/Value")

                Me.ComboBox3.Items.Clear()

                For Each node As XmlNode In mynodesList
                    ComboBox3.Items.Add(node.InnerText)
                Next

            End If

            If File.Exists(App_Path() & "field4values.xml") Then

                xmlDoc.Load(App_Path() & "field4values.xml")

                mynodesList = xmlDoc.SelectNodes("Root/Field4/Value")

                Me.ComboBox4.Items.Clear()

                For Each node As XmlNode In mynodesList
                    ComboBox4.Items.Add(node.InnerText)
                Next

            End If

            If File.Exists(App_Path() & "field5values.xml") Then

                xmlDoc.Load(App_Path() & "field5values.xml")

                mynodesList = xmlDoc.SelectNodes("Root/Field5/Value")

                Me.ComboBox5.Items.Clear()

                For Each node As XmlNode In mynodesList
                    ComboBox5.Items.Add(node.InnerText)
                Next

            End If

            If File.Exists(App_Path() & "field6values.xml") Then

                xmlDoc.Load(App_Path() & "field6values.xml")

                mynodesList = xmlDoc.SelectNodes("Root/Field6/Value")

                Me.ComboBox6.Items.Clear()

                For Each node As XmlNode In mynodesList
                    ComboBox6.Items.Add(node.InnerText)
                Next

            End If

        Catch ex As Exception
            ' Any failure, such as malformed XML, skips the remaining files. Combo boxes filled
            ' before the failure keep their items.
            MsgBox("Error loading field values " & ex.Message)
        End Try
    End Sub

    Public Sub ShowLoadAlert(ByVal inform As Form, ByVal InTitle As String, ByVal inText As String)
        ' When tooltips are turned off, no alert is shown at all.
        If ShowToolTips = False Then
            Exit Sub
        End If

        ' Any earlier alert is closed, so only one is ever open.
        If m_AlertOnLoad IsNot Nothing Then m_AlertOnLoad.Close()


        ' Any error while creating or showing the alert is swallowed silently.
        Try
            ' The title and text are stored in shared fields rather than set on the alert object.
            BalloonTitle = InTitle
            BalloonText = inText
            m_AlertOnLoad = New AlertCustom
            ' The alert's left edge lines up with the form's left edge, and its bottom with the
            ' form's bottom. For example, with a form bottom of 700 and an alert height of 100,
            ' the alert's top is at 600.
            m_AlertOnLoad.Location = New Point(inform.Left, inform.Bottom - m_AlertOnLoad.Height)
            m_AlertOnLoad.AutoClose = True
            m_AlertOnLoad.AutoCloseTimeOut = 8
            m_AlertOnLoad.AlertAnimation = DevComponents.DotNetBar.eAlertAnimation.BottomToTop
            m_AlertOnLoad.AlertAnimationDuration = 300
            m_AlertOnLoad.Show(False)

        Catch
        End Try


    End Sub

    Private Sub frmMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' The press point is stored in the shared DownX and DownY fields.
        DownX = e.X
        DownY = e.Y
    End Sub

    Private Sub bubbleButton1_Click(sender As Object, e As DevComponents.DotNetBar.ClickEventArgs) Handles bubbleButton1.Click
        CreateBarcode()
    End Sub

End Class
