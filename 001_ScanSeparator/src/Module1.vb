' Shared program state and INI-file persistence, kept in one module so that every form reads and
' writes the same globals. The INI helpers wrap the ANSI kernel32 profile functions.
' SaveINISetting and GetINISetting go through PutPPString and GetPPString, GetINISectionNames
' parses the raw list of section names, and DeleteINISection removes a whole section.
' OASaveProfile copies the current BatchProps and dfBarCode values into one profile section, so
' those globals must be filled before it is called; OALoadSettings fills LanmerixSeparator from a
' separate INI file. SetOCRLanguage turns the stored OCR language name into the Language flags,
' and SizeForm sizes a form from LanmeRixDefaults.FormFactor, which must already be set.
Imports System.IO
Imports System.Drawing.Imaging
Imports GdPicture14
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Collections.Specialized
Imports System.Collections
Imports DevComponents.Editors
Imports System.Text
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Data.OleDb

''' <summary>
''' Members of a VB Module are implicitly Shared and visible without qualification across the
''' project, so each public field below is a single process-wide value that any form can read or
''' overwrite.
''' </summary>
Module Module1
    Public strError As String
    Public Const TemplateProfile = "<Template>"
    ''' <summary>
    ''' SetOCRLanguage reads its OCRLanguage key from the section with this name.
    ''' </summary>
    Public Const GeneralProfile = "General"

    Public InputFile As String = ""
    Public OutputFile As String = ""
    Public ProcessFile As String = ""
    Public strMsgboxTemp As String = ""
    Public strKeyboardTemp As String = ""
    Public ShowToolTips As Boolean = True
    Public nWatchStarted As Boolean = False
    Public nProcessInProgress As Boolean = False
    Public nIndexLoop As Integer = 0
    Public PVProjectCache As New Hashtable
    Public BalloonTitle As String
    Public BalloonText As String
    Public g_LaunchAppPath As String

    ''' <summary>
    ''' These are ANSI declarations. For a ByVal String in a Declare, VB copies the buffer back
    ''' after the call, which is how GetPPString receives the value. The key and value written go
    ''' as plain strings, so that Nothing reaches the API as a null pointer under Mono too.
    ''' </summary>
    Public Declare Function GetPrivateProfileString Lib "kernel32" _
              Alias "GetPrivateProfileStringA" _
              (ByVal lpApplicationName As String, _
               ByVal lpKeyName As String, _
               ByVal lpDefault As String, _
               ByVal lpReturnedString As String, _
               ByVal lSize As Integer, _
               ByVal lpfilename As String) As Integer

    ''' <summary>
    ''' In the profile API, Nothing as lpKeyName deletes the whole section and Nothing as lpString
    ''' deletes just that key; DeleteINISection relies on the first case. A non-zero return means
    ''' the write succeeded.
    ''' </summary>
    Public Declare Function WritePrivateProfileString Lib "kernel32" _
        Alias "WritePrivateProfileStringA" _
        (ByVal lpApplicationName As String, _
         <MarshalAs(UnmanagedType.LPStr)> ByVal lpKeyName As String, _
         <MarshalAs(UnmanagedType.LPStr)> ByVal lpString As String, _
         ByVal lplFileName As String) As Integer

    Public LanmeRixUserInfo As UserInfo
    Public LanmeRixDefaults As GeneralInfo
    Public Language As DBLanguages
    Public LanmerixSeparator As SepSheetDef
    ''' <summary>
    ''' SetOCRLanguage resets all of these flags before each lookup; after it runs, ENG is set and
    ''' at most one other flag is set too.
    ''' </summary>
    Structure DBLanguages
        Dim ENG As Boolean
        Dim BEL As Boolean
        Dim CAT As Boolean
        Dim CZH As Boolean
        Dim DUT As Boolean
        Dim GER As Boolean
        Dim FRE As Boolean
        Dim ESP As Boolean
        Dim RUS As Boolean
        Dim NOR As Boolean
    End Structure

    ''' <summary>
    ''' FormFactor holds one of the text codes that SizeForm compares against: "520", "120", "1024",
    ''' "800" or "resize".
    ''' </summary>
    Structure GeneralInfo
        Dim CompanyName As String
        Dim ScannerSerial As String
        Dim Language As String
        Dim FormFactor As String
        Dim ZoomSteps As Integer
        Dim AllowDuplicateBarcodes As Boolean
        Dim ShowSimulator As Boolean
        Dim ButtonChanges As Boolean
    End Structure

    Structure UserInfo
        Dim LoginName As String
        Dim FirstName As String
        Dim LastName As String
        Dim UserEmailID As String
        Dim LastActiveTime As DateTime
        Dim AutoLogout As Boolean
    End Structure

    ''' <summary>
    ''' OCRLanguage is assigned by SetOCRLanguage from the General section of the settings file,
    ''' each time that method runs.
    ''' </summary>
    Structure IRSessionDef
        Dim Authorized As Boolean
        Dim LicenseDB As String
        Dim LicenseKey As String
        Dim Enhance As Boolean
        Dim Barcode As Boolean
        Dim Admin As Boolean
        Dim ProcessFolder As Boolean
        Dim TwoDBarcode As Boolean
        Dim PDFConvert As Boolean
        Dim OCRAbbyy As Boolean
        Dim Settings As Boolean
        Dim Indexing As Boolean
        Dim Title As String
        Dim MultiFileConvert As Boolean
        Dim SimulateScanner As Boolean
        Dim ScannerID As String
        Dim Company As String
        Dim User As String
        Dim Language As String
        Dim OCRLanguage As String
        Dim TwainSource As Integer
        Dim USBUpdate As Boolean
        Dim UNCUpdate As Boolean
        Dim UNCPath As String
        Dim FTPUpdate As Boolean
        Dim FTPServer As String
        Dim FTPLogin As String
        Dim FTPPassword As String
        Dim FTPWatchInterval As String
        Dim SiteIdentityFileName As String
        Dim SiteIdentityColor As Color
        Dim SiteIdentityLabel As String
    End Structure

    Structure emailID
        Dim SMTPServer As String
        Dim Login As String
        Dim Password As String
        Dim From As String
        Dim SupportEmail As String
    End Structure
    Public IREmail As emailID


    ''' <summary>
    ''' SplitFiles holds one entry of this type per file; startPage and pageCount give the page
    ''' range that the entry covers.
    ''' </summary>
    Public Structure FileList
        Dim Path As String
        Dim Type As String
        Dim pageCount As Integer
        Dim startPage As Integer
        Dim BarcodeString As String
        Dim PageBmpFolder As String
    End Structure

    Public Structure OARouteDef
        Dim chkFolder As Boolean
        Dim Path As String
        Dim Label As String
        Dim BarcodeType As Integer
    End Structure

    Public Structure OAWatch
        Dim SourceFolder As String
        Dim DestFolder As String
        Dim Profile As String
        Dim BackupFolder As String
    End Structure

    ''' <summary>
    ''' Four independent watch slots; being structures, copying one into another variable copies its
    ''' values, so edits to the copy do not reach the global.
    ''' </summary>
    Public oaWatch1 As New OAWatch
    Public oaWatch2 As New OAWatch
    Public oaWatch3 As New OAWatch
    Public oaWatch4 As New OAWatch

    Structure LanmerixSeparatorDef
        Dim Label As String
        Dim BarcodeType As Integer
        Dim BarcodeText As String
    End Structure

    ''' <summary>
    ''' The six numbered slots run in parallel: BarcodeTextN, BarcodeLabelN and FieldNIsChecked
    ''' share the index N. OALoadSettings fills the labels, the file-naming fields and the check
    ''' flags, but not BarcodeType or BarcodeText1 to 6.
    ''' </summary>
    Structure SepSheetDef
        Dim Label As String
        Dim ShowFooter As Boolean
        Dim BarcodeType As Integer
        Dim BarcodeText1 As String
        Dim BarcodeText2 As String
        Dim BarcodeText3 As String
        Dim BarcodeText4 As String
        Dim BarcodeText5 As String
        Dim BarcodeText6 As String
        Dim BarcodeLabel1 As String
        Dim BarcodeLabel2 As String
        Dim BarcodeLabel3 As String
        Dim BarcodeLabel4 As String
        Dim BarcodeLabel5 As String
        Dim BarcodeLabel6 As String
        Dim Field1IsChecked As Boolean
        Dim Field2IsChecked As Boolean
        Dim Field3IsChecked As Boolean
        Dim Field4IsChecked As Boolean
        Dim Field5IsChecked As Boolean
        Dim Field6IsChecked As Boolean
        Dim FileName As String
        Dim FilePath As String
        Dim FileExtension As String
        Dim SubFolder As String
    End Structure

    ''' <summary>
    ''' Declared with upper bound 5000, so it holds 5001 entries at indexes 0 to 5000, and any index
    ''' above 5000 raises IndexOutOfRangeException.
    ''' </summary>
    Public SplitFiles(5000) As FileList

    Public IRSession As IRSessionDef
    ''' <summary>
    ''' dfBarCode and BatchProps are the values OASaveProfile writes out, so they must hold the
    ''' current profile before a save.
    ''' </summary>
    Public dfBarCode As myBarcode
    Public BatchProps As myBatch
    Public OARoute As OARouteDef
    Public ProfileList As New Collection

    Public USBDriver As String = ""
    Public tempUserMode As String = ""
    Public tempUserLogin As String = ""
    Public tempUserReturn As String = ""
    Public tempIndexMode As String = ""
    Public tempIndexName As String = ""
    Public tempIndexNameReturn As String = ""
    Public tempFieldMode As String = ""
    Public tempFieldName As String = ""
    ''' <summary>
    ''' Nothing assigned to an Integer is 0, so this starts at 0.
    ''' </summary>
    Public tempFieldMaxOrder As Integer = Nothing
    Public tempFieldNameReturn As String = ""
    Public objUserDS As DataSet
    Public objIndexAdminDS As DataSet
    Public langMainDic As Hashtable
    Public SelectedScanner As String
    Public mvarPDFFile As String

    Public mvarActiveImage As String
    Public ImageProcessed As Boolean
    Public ZoomMode As Boolean
    Public strEmailName As String
    Public SelectedProfile As String
    Public strSourcePDF As String
    Public SelectedImage As Image
    Public strSelectedProfile As String
    Public strHttpUploadServerReply As String
    ''' <summary>
    ''' Declared with a Byte() buffer so that the API writes raw ANSI bytes, which
    ''' GetINISectionNames splits itself; a byte array is blittable, so the call writes straight
    ''' into it.
    ''' </summary>
    Private Declare Function GetPrivateProfileSectionNames Lib "KERNEL32.DLL" Alias "GetPrivateProfileSectionNamesA" (ByVal lpReturnedString As Byte(), ByVal nSize As Integer, _
    ByVal lpFileName As String) As Integer


    ''' <summary>
    ''' The public wrappers take (file, section, key, value), while PutPPString takes (section, key,
    ''' value, file). The Boolean from PutPPString widens to Integer here, so success returns -1 and
    ''' failure returns 0. Non-String arguments are turned into text by VB's implicit conversion, so
    ''' a Boolean is stored as "True" or "False" and a number as its digits.
    ''' </summary>
    Public Function SaveINISetting(ByRef sIniFile As String, ByRef sSection As String, ByRef sKey As String, ByRef sValue As String) As Integer
        Return PutPPString(sSection, sKey, sValue, sIniFile)
    End Function
    ''' <summary>
    ''' result is untyped (Object), and any non-zero API return counts as success. When the write
    ''' fails, the function is never assigned and so returns its default, False.
    ''' </summary>
    Private Function PutPPString(ByRef AppName$, ByRef KeyName$, ByRef KeyVal$, ByRef PPFILE$) As Boolean
        Dim result
        result = WritePrivateProfileString(AppName$, KeyName$, KeyVal$, PPFILE$)
        If result Then PutPPString = True
    End Function
    Public Function GetINISetting(ByRef sIniFile As String, ByRef sSection As String, ByRef sKey As String) As String
        Return GetPPString(sSection, sKey, sIniFile)
    End Function
    ''' <summary>
    ''' The 255-character buffer starts as nulls. The API returns the number of characters copied,
    ''' excluding the terminator, and Left$ keeps only those. A missing file, section or key yields
    ''' the "" default and a count of 0, so the result is an empty string. A longer value comes back
    ''' cut short, because the API always keeps room for the terminator inside the 255 characters.
    ''' </summary>
    Private Function GetPPString(ByRef AppName As String, ByRef KeyName As String, ByRef PPFILE As String) As String
        Dim sBuffer As String, ln As Integer
        sBuffer = New String(Chr(0), 255)
        ln = GetPrivateProfileString(AppName, KeyName, "", sBuffer, 255, PPFILE)
        GetPPString = Left$(sBuffer, ln)
    End Function
    ''' <summary>
    ''' The API packs the section names into the buffer, each ended by a zero byte. The loop builds
    ''' each name byte by byte and adds it when a zero arrives: bytes "A","B",0,"C",0 give "AB" and
    ''' then "C". A zero met while the builder is empty adds nothing, so no empty names appear. A
    ''' result of 0, meaning no sections or no file, returns an empty collection. The size passed is
    ''' GetUpperBound(0), 32768, one less than the 32769 bytes allocated.
    ''' </summary>
    Public Function GetINISectionNames(ByVal filename As String) As StringCollection
        Dim pReturnedString As New StringCollection()
        Dim bBuffer(32768) As [Byte]
        Dim dwResult As Integer
        dwResult = GetPrivateProfileSectionNames(bBuffer, bBuffer.GetUpperBound(0), filename)
        If dwResult > 0 Then
            Dim sb As New System.Text.StringBuilder()
            Dim i As Integer
            For i = 0 To dwResult - 1
                If bBuffer(i) <> 0 Then
                    ' ChrW maps each byte to the character with the same code, so bytes above 127
                    ' are not decoded through the ANSI code page.
                    sb.Append(ChrW(bBuffer(i)))
                Else
                    If sb.Length > 0 Then
                        pReturnedString.Add(sb.ToString())
                        sb = New System.Text.StringBuilder()
                    End If
                End If
            Next
        End If
        Return pReturnedString
    End Function

    '===============Deleting Section From INI file
    Public Function DeleteINISection(ByVal sIniFile As String, ByVal sSection As String) As Boolean
        ' Passing Nothing as both key and value reaches the API as null pointers, which deletes
        ' the section and all its keys. Returns True on success and False otherwise.
        Return PutPPString(sSection, Nothing, Nothing, sIniFile)
    End Function
    ''' <summary>
    ''' Writes a fixed list of keys under the inProfile section, one API call per key. The return of
    ''' each SaveINISetting is not checked, so the function returns False only when an exception
    ''' occurs during the sequence. In that case the keys written before the failure stay in the
    ''' file and the later ones are untouched.
    ''' </summary>
    Public Function OASaveProfile(ByRef inProfile As String) As Boolean
        Dim SettingINIFile As String = ModuleStartUp.SettingINIFile

        On Error GoTo ErrorHandler

        SaveINISetting(SettingINIFile, inProfile, "NameMask", BatchProps.NameMask)
        SaveINISetting(SettingINIFile, inProfile, "DestFolder", BatchProps.DestFolder)
        SaveINISetting(SettingINIFile, inProfile, "SaveToUSB", BatchProps.SaveToUSB)
        SaveINISetting(SettingINIFile, inProfile, "SubFolder", BatchProps.SubFolder)
        SaveINISetting(SettingINIFile, inProfile, "SourceFolder", BatchProps.SourceFolder)
        SaveINISetting(SettingINIFile, inProfile, "BackupFolder", BatchProps.BackupFolder)
        SaveINISetting(SettingINIFile, inProfile, "EmailFlow", BatchProps.EmailFlow)
        SaveINISetting(SettingINIFile, inProfile, "DisplayPageFlowBeforeProcess", BatchProps.DisplayPageFlowBeforeProcess)
        SaveINISetting(SettingINIFile, inProfile, "DisplayPageFlowAfterProcess", BatchProps.DisplayPageFlowAfterProcess)
        SaveINISetting(SettingINIFile, inProfile, "DisplayPreviewBeforeProcess", BatchProps.DisplayPreviewBeforeProcess)
        SaveINISetting(SettingINIFile, inProfile, "DisplayPreviewAfterProcess", BatchProps.DisplayPreviewAfterProcess)
        SaveINISetting(SettingINIFile, inProfile, "DesktopIndex", BatchProps.enableDesktopIndex)
        SaveINISetting(SettingINIFile, inProfile, "DesktopSearch", BatchProps.enableDesktopSearch)
        SaveINISetting(SettingINIFile, inProfile, "UploadToHttp", BatchProps.UploadToHttp)
        SaveINISetting(SettingINIFile, inProfile, "HttpSiteName", BatchProps.HttpSiteName)
        SaveINISetting(SettingINIFile, inProfile, "HttpServer", BatchProps.HttpServer)
        SaveINISetting(SettingINIFile, inProfile, "HttpServerUserName", BatchProps.HttpServerUserName)
        ' The three password fields, here, at indexSQLPassword and at FTPPassword, pass through
        ' EncryptPassword before writing. Every other value is stored as its converted text.
        SaveINISetting(SettingINIFile, inProfile, "HttpServerPassword", EncryptPassword(BatchProps.HttpServerPassword))
        SaveINISetting(SettingINIFile, inProfile, "HttpIndexTableName", BatchProps.HttpIndexTableName)
        SaveINISetting(SettingINIFile, inProfile, "SavetoDB", BatchProps.SavetoDB)
        SaveINISetting(SettingINIFile, inProfile, "SavetoCSV", BatchProps.SavetoCSV)
        SaveINISetting(SettingINIFile, inProfile, "SavetoXML", BatchProps.SavetoXML)
        SaveINISetting(SettingINIFile, inProfile, "IndexProfileName", BatchProps.IndexProfileName)
        SaveINISetting(SettingINIFile, inProfile, "IndexDBType", BatchProps.IndexDBType)
        SaveINISetting(SettingINIFile, inProfile, "indexSQLServer", BatchProps.indexSQLServer)
        SaveINISetting(SettingINIFile, inProfile, "indexSQLDBName", BatchProps.indexSQLDBName)
        SaveINISetting(SettingINIFile, inProfile, "indexTableName", BatchProps.indexTableName)
        SaveINISetting(SettingINIFile, inProfile, "indexSQLLoginName", BatchProps.indexSQLLoginName)
        SaveINISetting(SettingINIFile, inProfile, "indexSQLPassword", EncryptPassword(BatchProps.indexSQLPassword))
        SaveINISetting(SettingINIFile, inProfile, "IndexDBName", BatchProps.IndexDBName)
        SaveINISetting(SettingINIFile, inProfile, "FTPPassword", EncryptPassword(BatchProps.ftpPassword))
        SaveINISetting(SettingINIFile, inProfile, "FTPUser", BatchProps.ftpUser)
        SaveINISetting(SettingINIFile, inProfile, "Domain", BatchProps.Domain)
        SaveINISetting(SettingINIFile, inProfile, "ToFTP", BatchProps.RoutetoFTP)
        ' SplitMode is stored as its absolute value, so -1 is written as "1".
        SaveINISetting(SettingINIFile, inProfile, "SplitMode", Math.Abs(BatchProps.SplitMode))
        SaveINISetting(SettingINIFile, inProfile, "PagesPerDoc", BatchProps.PagesPer)
        SaveINISetting(SettingINIFile, inProfile, "BlankPageSize", BatchProps.BlankPageSize)
        SaveINISetting(SettingINIFile, inProfile, "ScanMode", BatchProps.Mode)
        SaveINISetting(SettingINIFile, inProfile, "ScanFormat", BatchProps.Format)
        SaveINISetting(SettingINIFile, inProfile, "ScanResolution", BatchProps.ScanResolution)
        SaveINISetting(SettingINIFile, inProfile, "ScanLayout", BatchProps.Layout)
        SaveINISetting(SettingINIFile, inProfile, "ScanDuplex", BatchProps.Duplex)
        SaveINISetting(SettingINIFile, inProfile, "DemoFile", BatchProps.DemoFile)
        SaveINISetting(SettingINIFile, inProfile, "SavetoPDF", BatchProps.SavetoPDF)
        SaveINISetting(SettingINIFile, inProfile, "OCRtoPDF", BatchProps.OCRtoPDF)
        SaveINISetting(SettingINIFile, inProfile, "PDFResolution", BatchProps.PDFResolution)
        SaveINISetting(SettingINIFile, inProfile, "RejectFolder", dfBarCode.RejectFolder)
        SaveINISetting(SettingINIFile, inProfile, "Barcode.Type", dfBarCode.Type)
        ' CShort raises OverflowException for a value outside -32768 to 32767, which jumps to
        ' ErrorHandler and leaves the remaining keys unwritten.
        SaveINISetting(SettingINIFile, inProfile, "Barcode.2DType", CShort(dfBarCode.TwoDType))
        SaveINISetting(SettingINIFile, inProfile, "Barcode.SearchOrder", dfBarCode.SearchOrder)
        SaveINISetting(SettingINIFile, inProfile, "Barcode.LineJump", dfBarCode.LineJump)
        SaveINISetting(SettingINIFile, inProfile, "Barcode.MedianFilter", dfBarCode.MedianFilter)
        SaveINISetting(SettingINIFile, inProfile, "Barcode.UseOversampling", dfBarCode.UseOverSampling)
        SaveINISetting(SettingINIFile, inProfile, "Barcode.NoiseReduction", dfBarCode.NoiseReduction)
        SaveINISetting(SettingINIFile, inProfile, "Barcode.SkewTolerance", dfBarCode.SkewTolerance)
        SaveINISetting(SettingINIFile, inProfile, "Barcode.RemoveSeparationSheets", BatchProps.RemoveSeparationSheet)
        SaveINISetting(SettingINIFile, inProfile, "Barcode.SplitIfContains", BatchProps.SplitIfContains)
        SaveINISetting(SettingINIFile, inProfile, "Barcode.RemoveIfContains", BatchProps.RemoveIfContains)
        SaveINISetting(SettingINIFile, inProfile, "Barcode.Contains", BatchProps.BCContains)
        SaveINISetting(SettingINIFile, inProfile, "Barcode.Delimiter", dfBarCode.CSVDelimiter)
        ' SpeckleSize is narrowed to Short and then made positive, so -5 is written as "5". A
        ' value outside the Short range overflows and ends the save through ErrorHandler.
        SaveINISetting(SettingINIFile, inProfile, "SpeckleSize", Math.Abs(CShort(BatchProps.SpeckleSize)))
        SaveINISetting(SettingINIFile, inProfile, "GapSize", BatchProps.GapSize)
        ' Deskew is a Short, so Abs turns -1 into 1 before writing.
        SaveINISetting(SettingINIFile, inProfile, "AutoDeskew", Math.Abs(BatchProps.Deskew))
        ' CShort of a Boolean gives -1 for True and 0 for False, and Math.Abs turns that into 1 or
        ' 0. These flags are therefore stored as "1" or "0", unlike the other Booleans in this
        ' method, which are stored as "True" or "False".
        SaveINISetting(SettingINIFile, inProfile, "RemoveNoise", Math.Abs(CShort(BatchProps.RemoveNoise)))
        SaveINISetting(SettingINIFile, inProfile, "RemoveBorder", Math.Abs(CShort(BatchProps.RemoveBorder)))
        SaveINISetting(SettingINIFile, inProfile, "AutoCrop", Math.Abs(CShort(BatchProps.AutoCrop)))
        SaveINISetting(SettingINIFile, inProfile, "SmoothChars", Math.Abs(CShort(BatchProps.SmoothChars)))
        SaveINISetting(SettingINIFile, inProfile, "StraightenPage", Math.Abs(CShort(BatchProps.StraightenPage)))
        SaveINISetting(SettingINIFile, inProfile, "RequireLogin", BatchProps.RequireLogin)
        SaveINISetting(SettingINIFile, inProfile, "Permissions", BatchProps.Permissions)
        SaveINISetting(SettingINIFile, inProfile, "SelectedUsers", BatchProps.SelectedUsers)
        SaveINISetting(SettingINIFile, inProfile, "ButtonIconFile", BatchProps.IconFile)
        ' A fresh GUID is written on every save that reaches this line, so the stamp changes with
        ' each completed save. The profile API compares section names case-insensitively, so
        ' "general" is the same section as GeneralProfile.
        SaveINISetting(SettingINIFile, "general", "GUIDStamp", Guid.NewGuid.ToString())
        Return True
ErrorHandler:
        ' Return Nothing in a Boolean function yields False.
        Return Nothing

    End Function
    Public Sub OALoadSettings(ByVal inProfile As String)
        ' The file name is appended straight onto App_Path(), so that path must already end with a
        ' directory separator. This reads a fixed LanmeRixSeparator.ini, not the settings file
        ' that OASaveProfile writes to.
        Dim SettingINIFile As String = (App_Path() & "LanmeRixSeparator.ini")

        ' If one conversion fails, for example an empty string from a missing key assigned to a
        ' Boolean field, VB raises InvalidCastException. The handler clears it and Resume Next
        ' continues at the following assignment, so that field keeps its previous value and the
        ' rest still load.
        On Error GoTo ErrorHandler
        LanmerixSeparator.ShowFooter = GetINISetting(SettingINIFile, inProfile, "ShowFooter")
        LanmerixSeparator.Label = GetINISetting(SettingINIFile, inProfile, "Label")
        LanmerixSeparator.BarcodeLabel1 = GetINISetting(SettingINIFile, inProfile, "SepSheetLabel1")
        LanmerixSeparator.BarcodeLabel2 = GetINISetting(SettingINIFile, inProfile, "SepSheetLabel2")
        LanmerixSeparator.BarcodeLabel3 = GetINISetting(SettingINIFile, inProfile, "SepSheetLabel3")
        LanmerixSeparator.BarcodeLabel4 = GetINISetting(SettingINIFile, inProfile, "SepSheetLabel4")
        LanmerixSeparator.BarcodeLabel5 = GetINISetting(SettingINIFile, inProfile, "SepSheetLabel5")
        LanmerixSeparator.BarcodeLabel6 = GetINISetting(SettingINIFile, inProfile, "SepSheetLabel6")
        LanmerixSeparator.FileName = GetINISetting(SettingINIFile, inProfile, "SepSheetFileName")
        LanmerixSeparator.FilePath = GetINISetting(SettingINIFile, inProfile, "SepSheetFilePath")
        LanmerixSeparator.FileExtension = GetINISetting(SettingINIFile, inProfile, "SepSheetFileExtension")
        LanmerixSeparator.SubFolder = GetINISetting(SettingINIFile, inProfile, "SepSheetSubFolder")
        ' The FieldNIsChecked flags are read from keys named FieldNIsCombo; a file must use those
        ' key names for the flags to load.
        LanmerixSeparator.Field1IsChecked = GetINISetting(SettingINIFile, inProfile, "Field1IsCombo")
        LanmerixSeparator.Field2IsChecked = GetINISetting(SettingINIFile, inProfile, "Field2IsCombo")
        LanmerixSeparator.Field3IsChecked = GetINISetting(SettingINIFile, inProfile, "Field3IsCombo")
        LanmerixSeparator.Field4IsChecked = GetINISetting(SettingINIFile, inProfile, "Field4IsCombo")
        LanmerixSeparator.Field5IsChecked = GetINISetting(SettingINIFile, inProfile, "Field5IsCombo")
        LanmerixSeparator.Field6IsChecked = GetINISetting(SettingINIFile, inProfile, "Field6IsCombo")
        Return
ErrorHandler:
        Err.Clear()
        Resume Next
    End Sub
    ''' <summary>
    ''' The language name is read fresh from the General section on every call and kept in
    ''' IRSession.OCRLanguage. Only the Language flags depend on it here.
    ''' </summary>
    Public Sub SetOCRLanguage()
        IRSession.OCRLanguage = GetINISetting(SettingINIFile, GeneralProfile, "OCRLanguage")
        Dim strCurrentOcrLanguage As String = IRSession.OCRLanguage
        Language.GER = False
        Language.ESP = False
        Language.NOR = False
        Language.RUS = False
        Language.CZH = False
        Language.DUT = False
        Language.FRE = False
        Language.CAT = False
        Language.BEL = False
        ' ENG is set before the Select and nothing clears it afterward, so a matched language
        ' leaves two flags set. For example, "German" lowercases to "german" and leaves both GER
        ' and ENG True. An empty or unknown name leaves only ENG set.
        Language.ENG = True

        ' LCase makes the match case-insensitive, but the spelling must still be exact: "norde",
        ' "catalon" and "belgium" match only when written that way in the INI file.
        Select Case LCase(strCurrentOcrLanguage)
            Case "english"
                Language.ENG = True
            Case "german"
                Language.GER = True
            Case "spanish"
                Language.ESP = True
            Case "norde"
                Language.NOR = True
            Case "russian"
                Language.RUS = True
            Case "czech"
                Language.CZH = True
            Case "dutch"
                Language.DUT = True
            Case "french"
                Language.FRE = True
            Case "catalon"
                Language.CAT = True
            Case "belgium"
                Language.BEL = True
            Case Else
                Language.ENG = True
        End Select
    End Sub
    Public Sub ConvertToBitonal(ByVal inImage As String, ByVal inPage As Integer, ByVal inThreshold As Integer, ByVal inSensitivity As Integer)
        Try
        Catch ex As Exception
            If Err.Number <> 0 Then
                Dim errMsg As String = "Error # " & Str(Err.Number) & " was generated by " & Err.Source & Chr(13) & Err.Description
            Else
                MsgBox("Error Processing Image. Operation aborted." & Err.Description)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The file is looked up next to the executable. My.Computer.Audio.Play defaults to background
    ''' playback, so the call returns at once, and any exception, such as a missing file, is
    ''' swallowed so the sound is simply skipped.
    ''' </summary>
    Public Sub PlayClick()
        Try
            My.Computer.Audio.Play(System.Windows.Forms.Application.StartupPath & "\click.wav")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as PlayClick, using Page.wav from the executable's folder.
    ''' </summary>
    Public Sub PlayPage()
        Try
            My.Computer.Audio.Play(System.Windows.Forms.Application.StartupPath & "\Page.wav")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Only the five listed FormFactor codes change the form; any other value, including an empty
    ''' one, leaves its size and border as they were. For example, "1024" gives a 1024 by 768
    ''' fixed-border form with no maximize box. "520" and "120" do not touch MaximizeBox, and "120"
    ''' also keeps the current border style.
    ''' </summary>
    Public Sub SizeForm(ByVal Inform As System.Windows.Forms.Form)
        If LanmeRixDefaults.FormFactor = "520" Then
            Inform.Width = 800
            Inform.Height = 480
            Inform.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        ElseIf LanmeRixDefaults.FormFactor = "120" Then
            Inform.Width = 640
            Inform.Height = 480
        ElseIf LanmeRixDefaults.FormFactor = "1024" Then
            Inform.Width = 1024
            Inform.Height = 768
            Inform.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Inform.MaximizeBox = False
        ElseIf LanmeRixDefaults.FormFactor = "800" Then
            Inform.Width = 800
            Inform.Height = 600
            Inform.MaximizeBox = False
            Inform.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        ElseIf LanmeRixDefaults.FormFactor = "resize" Then
            Inform.Width = 800
            Inform.Height = 600
            Inform.MaximizeBox = False
            Inform.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        End If
    End Sub
    ''' <summary>
    ''' OASaveProfile stores these options under keys prefixed "Barcode." (apart from RejectFolder).
    ''' RejectonMultiples, RejectonNone, SavetoCSV and UseChecksum are not among the keys it writes.
    ''' </summary>
    Public Structure myBarcode
        Dim Type As Long
        Dim TwoDType As Integer
        Dim RejectonMultiples As Boolean
        Dim RejectonNone As Boolean
        Dim SavetoCSV As Boolean
        Dim LineJump As Integer
        Dim MedianFilter As Boolean
        Dim UseOverSampling As Boolean
        Dim NoiseReduction As Integer
        Dim SkewTolerance As Integer
        Dim CSVDelimiter As String
        Dim RejectFolder As String
        Dim UseChecksum As Boolean
        Dim SearchOrder As Integer
    End Structure

    ''' <summary>
    ''' OASaveProfile persists only part of these options. Fields it never writes, such as OutputRes
    ''' or RemoveBlankPages, are not stored by a save and keep only their in-memory values.
    ''' </summary>
    Public Structure myBatch
        Dim [Continue] As Boolean
        Dim PagesPer As Short
        Dim OutputRes As Short
        Dim PDFResolution As Integer
        Dim PDFMode As Short
        Dim NameMask As String
        Dim DestFolder As String
        Dim BackupFolder As String
        Dim DeleteSourceFile As Boolean
        Dim SourceFolder As String
        Dim DemoFile As String
        Dim SplitMode As Short
        Dim RemovePDFPages As Boolean
        Dim BlankPageSize As Double
        Dim BorderSize As Double
        Dim SpeckleSize As Integer
        Dim LineRemovalMode As Short
        Dim LineCurvature As Short
        Dim GapSize As Double
        Dim MinimalLine As Double
        Dim LineAngle As Double
        Dim RemoveLines As Boolean
        Dim AutoCrop As Boolean
        Dim AutoInvert As Boolean
        Dim MorphDirection As Short
        Dim RemoveNoise As Boolean
        Dim RemoveBorder As Boolean
        Dim RemovePunchHoles As Boolean
        Dim RemoveBlankPages As Boolean
        Dim RemoveSeparationSheet As Boolean
        Dim AutoRotate As Boolean
        Dim Deskew As Short
        Dim LineMode As Short
        Dim MultiPage As Short
        Dim ThickThin As Short
        Dim Rotation As Short
        Dim ObjectSize As Integer
        Dim LineCurvatureMode As Integer
        Dim SavetoPDF As Boolean
        Dim OCRtoPDF As Boolean
        Dim OCRMode As String
        Dim SplitNativePDF As Boolean
        Dim RemoveHalfTones As Boolean
        Dim SmoothChars As Boolean
        Dim StraightenPage As Boolean
        Dim Crop As Boolean
        Dim CropSize As Integer
        Dim Despeckle As Boolean
        Dim despeckleSize As Integer
        Dim Thicken_Thin As Short
        Dim AdvClarify As Boolean
        Dim FormClarify As Boolean
        Dim InvertText As Boolean
        Dim RoutetoFTP As Boolean
        Dim SavetoCSV As Boolean
        Dim SavetoXML As Boolean
        Dim SavetoDB As Boolean
        Dim Duplex As Boolean
        Dim Format As String
        Dim Mode As String
        Dim Layout As String
        Dim PageSelected As Integer
        Dim EmailFlow As Boolean
        Dim ScanResolution As Integer
        Dim enableDesktopSearch As Boolean
        Dim enableDesktopIndex As Boolean
        Dim OCREmail As Boolean
        Dim ModifyFileName As Boolean
        Dim DisplayPageFlowBeforeProcess As Boolean
        Dim DisplayPageFlowAfterProcess As Boolean
        Dim DisplayPreviewBeforeProcess As Boolean
        Dim DisplayPreviewAfterProcess As Boolean
        Dim UploadToHttp As Boolean
        Dim HttpSiteName As String
        Dim HttpURL As String
        Dim HttpServer As String
        Dim HttpServerUserName As String
        Dim HttpServerPassword As String
        Dim HttpIndexTableName As String
        Dim Domain As String
        Dim SubFolder As String
        Dim ftpUser As String
        Dim ftpPassword As String
        Dim SaveToUSB As Boolean
        Dim AdvThreshold As Integer
        Dim AdvSensitivity As Integer
        Dim IndexProfileName As String
        Dim IndexDBType As String
        Dim indexSQLServer As String
        Dim indexSQLDBName As String
        Dim indexSQLLoginName As String
        Dim indexSQLPassword As String
        Dim indexTableName As String
        Dim IndexDBName As String
        Dim SplitIfContains As Boolean
        Dim RemoveIfContains As Boolean
        Dim BCContains As String
        Dim RequireLogin As Boolean
        Dim Permissions As Integer
        Dim SelectedUsers As String
        Dim IconFile As String
    End Structure
End Module
