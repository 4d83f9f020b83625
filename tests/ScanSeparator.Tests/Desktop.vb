Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What a user's desktop does around the program: runs each test on a UI thread of its own,
''' starts from an empty folder beside the program, answers message boxes and reads sheets back.
''' </summary>
Public MustInherit Class Desktop
    Protected Shared ReadOnly Folder As String = App_Path()
    Protected Shared ReadOnly WorkFolder As String = Path.Combine(Path.GetTempPath(), "scanseparator-work")

    Protected Sub New()
        For Each name As String In {"LanmeRixSeparator.ini", "field1values.xml", "field2values.xml", "field3values.xml", "field4values.xml", "field5values.xml", "field6values.xml"}
            File.Delete(Path.Combine(Folder, name))
        Next
        If Directory.Exists(Path.Combine(Folder, "coversheets")) Then Directory.Delete(Path.Combine(Folder, "coversheets"), True)
        If Directory.Exists(WorkFolder) Then Directory.Delete(WorkFolder, True)
        Directory.CreateDirectory(WorkFolder)
        Environment.CurrentDirectory = WorkFolder
        LanmerixSeparator = Nothing
    End Sub

    ''' <summary>Runs body on a new UI thread and closes every window it left open.</summary>
    Protected Shared Sub OnUiThread(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                     For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
                                         form.Dispose()
                                     Next
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Opens the main window as the start does, with its Load run.</summary>
    Protected Shared Function StartMain() As frmMain
        Dim main As New frmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    Protected Shared Sub Pump(Optional ByVal milliseconds As Integer = 200)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    ''' <summary>
    ''' Runs action while a timer answers the windows it opens after milliseconds: each modal form
    ''' is handed to answer, and every message box is closed. Returns the message boxes' texts.
    ''' </summary>
    Protected Shared Function Answering(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing, Optional ByVal milliseconds As Integer = 100) As List(Of String)
        Dim texts As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = milliseconds}
        AddHandler timer.Tick, Sub()
                                   For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If form.GetType().Name = "MessageBoxForm" Then
                                           texts.Add(CStr(form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)))
                                           form.Close()
                                       ElseIf form.Modal AndAlso answer IsNot Nothing AndAlso answered.Add(form) Then
                                           answer(form)
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>
    ''' Plays the desktop for a link: Mono 6.8 hands a link it cannot run to xdg-open only after
    ''' trying to run it from the working folder, so a program put there under the link's name
    ''' receives it. Returns the file where that program notes each link it is given.
    ''' </summary>
    Protected Shared Function DesktopHandlerFor(ByVal link As String) As String
        Dim handler As String = Path.Combine(WorkFolder, link)
        Dim log As String = Path.Combine(WorkFolder, "opened.txt")
        Directory.CreateDirectory(Path.GetDirectoryName(handler))
        File.WriteAllText(handler, "#!/bin/sh" & vbLf & "echo """ & link & """ >> " & log & vbLf)
        Run("chmod", "+x " & Quote(handler))
        Return log
    End Function

    ''' <summary>Clicks the bubble bar's button for bubble, as a user does.</summary>
    Protected Shared Sub ClickBubble(ByVal bar As DevComponents.DotNetBar.BubbleBar, ByVal bubble As DevComponents.DotNetBar.BubbleButton)
        bar.Controls.OfType(Of Button).Single(Function(b) b.Tag Is bubble).PerformClick()
    End Sub

    ''' <summary>Raises what the mouse raises on control: OnClick or OnMouseEnter.</summary>
    Protected Shared Sub Mouse(ByVal control As Control, ByVal what As String)
        GetType(Control).GetMethod(what, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>The barcodes that zbarimg reads from the sheet's first page, top to bottom.</summary>
    Protected Shared Function ReadBarcodes(ByVal pdf As String) As String()
        Return Run("zbarimg", "-q --raw " & Quote(PageImage(pdf))).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Protected Shared Function ReadPdf417(ByVal pdf As String) As String
        Dim reader As New ZXing.BarcodeReader With {.Options = New ZXing.Common.DecodingOptions With {.TryHarder = True, .PossibleFormats = {ZXing.BarcodeFormat.PDF_417}}}
        Using page As New Bitmap(PageImage(pdf))
            Dim result As ZXing.Result = reader.Decode(page)
            Return If(result Is Nothing, Nothing, result.Text)
        End Using
    End Function

    Protected Shared Function PdfText(ByVal pdf As String, Optional ByVal page As Integer = 1) As String
        Return Run("pdftotext", "-f " & page & " -l " & page & " " & Quote(pdf) & " -")
    End Function

    Private Shared Function PageImage(ByVal pdf As String) As String
        Dim prefix As String = Path.Combine(WorkFolder, "page")
        Run("pdftoppm", "-r 200 -png -singlefile " & Quote(pdf) & " " & Quote(prefix))
        Return prefix & ".png"
    End Function

    Private Shared Function Quote(ByVal text As String) As String
        Return """" & text & """"
    End Function

    Private Shared Function Run(ByVal program As String, ByVal arguments As String) As String
        Dim info As New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using process As Process = Process.Start(info)
            Dim output As String = process.StandardOutput.ReadToEnd()
            process.WaitForExit()
            Return output
        End Using
    End Function
End Class
