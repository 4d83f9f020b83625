Option Strict Off
Option Explicit On
Imports System.Security.Permissions
Imports DevComponents.DotNetBar
Module ModuleStartUp

    Private Const sCompanyName As String = "LanmeRix"
    Private Const sProductName As String = "ImageRamp Station"
    Public Const BuildAsAdmin As Boolean = False
    Public Const DeskTopIndex As Boolean = True
    ''' <summary>
    ''' Per-user local application data folder, resolved once when the module is first used.
    ''' </summary>
    Public DataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
    Public strTempPath As String = ""
    Public tempTifResultPath As String = ""

    Public nStatus As String = ""
    Public TemplateINIFile As String = ""
    Public m_CurrentImage As Integer
    Public mvarTwainSource As String
    Public SettingINIFile As String
    Public SettingDatabaseFile As String
    Public SettingEXEFile As String
    Public Const UseOmnipage As Boolean = True
    Public mvarNewExe As Boolean = False
    Public m_AlertOnLoad As DevComponents.DotNetBar.Balloon
    Public isPreview As Boolean = False


    ''' <summary>
    ''' STAThread gives the UI thread the single-threaded apartment that Windows Forms and its
    ''' COM-based controls require.
    ''' </summary>
    <STAThread()>
    Public Sub main()
        Try


            ' Either result of the authorization check starts the same main form, and
            ' Application.Run blocks until that form closes. A startup exception is shown in a
            ' message box, and the program then ends.
            If (IRSession.Authorized) Then
                System.Windows.Forms.Application.Run(frmMain)
            Else
                System.Windows.Forms.Application.Run(frmMain)
            End If

        Catch ex As Exception
            MsgBox("Error: " & Err.Description, MsgBoxStyle.Exclamation)
        End Try

    End Sub

End Module
