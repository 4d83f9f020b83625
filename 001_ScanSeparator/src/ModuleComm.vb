Option Strict On
Option Explicit On
Imports System.IO
Imports System.Net

Module ModuleComm

    ''' <summary>
    ''' Returns the part after the last backslash, cut at its first dot, so "C:\in\scan.001.tif"
    ''' gives "scan". Forward slashes are not treated as separators, and a name with no dot comes
    ''' back whole.
    ''' </summary>
    Public Function GetFileNameWithoutExt(ByVal flname As String) As String
        Dim count As Integer = 0 'position of the last (\) slash
        Dim cl1 As Integer 'counter
        Dim cl2 As Integer ' Lenth of the string
        Dim fl1 As String 'ext removed string

        cl2 = Len(flname)
        ' Walks every character and keeps the 1-based position of the last backslash. It stays 0
        ' when there is none, so Right then keeps the whole string.
        For cl1 = 1 To cl2
            If Mid(flname, cl1, 1) = "\" Then
                count = cl1
            End If
        Next

        fl1 = Right(flname, Len(flname) - count)

        count = InStr(fl1, ".")

        If count <> 0 Then
            fl1 = Left(fl1, count - 1)
        End If

        GetFileNameWithoutExt = fl1

    End Function

    Public Function App_Path() As String
        App_Path = System.AppDomain.CurrentDomain.BaseDirectory
    End Function

    ''' <summary>
    ''' Returns True only when the file exists and cannot be opened read/write with an exclusive
    ''' lock. A missing file skips the block and yields the Boolean default, False.
    ''' </summary>
    Public Function FileInUse(ByVal sFile As String) As Boolean

        Dim ff As Short

        If System.IO.File.Exists(sFile) = True Then
            Try
                ff = CShort(FreeFile())
                ' Any open failure lands in the Catch and is reported as in use, not just a
                ' sharing lock; missing permission is one example.
                FileOpen(ff, sFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(ff)
                Return False
            Catch
                Return True
            End Try
        End If
    End Function

    ''' <summary>
    ''' Blanks every field of each SplitFiles entry and leaves the array length unchanged.
    ''' </summary>
    Public Sub clearSplitFileArray()
        Dim x As Integer
        For x = 0 To UBound(SplitFiles)
            With SplitFiles(x)
                .Path = ""
                .Type = ""
                .pageCount = 0
                .BarcodeString = ""
                .PageBmpFolder = ""
            End With
        Next
    End Sub

    ''' <summary>
    ''' Produces the digit code from GetPasswordCode with a random number prefixed, so the same
    ''' password gives different output on each call. Blank or whitespace-only input, or any
    ''' failure, returns "".
    ''' </summary>
    Public Function EncryptPassword(ByVal strPassword As String) As String

        Dim strReturn As String

        If Trim(strPassword) = "" Then
            EncryptPassword = ""
        Else
            strReturn = ""
            Try
                strReturn = GetPasswordCode(strPassword)
                Randomize()
                ' Rnd is in [0,1), so Int(999 * Rnd() + 1) falls between 1 and 999. It adds one to
                ' three digits, with no separator, before the code.
                strReturn = CStr(Int((999 * Rnd()) + 1)) & strReturn

                EncryptPassword = strReturn
            Catch ex As Exception
                EncryptPassword = ""
            End Try
        End If
    End Function

    ''' <summary>
    ''' Each character's Asc value followed by "000" is prepended, and then the whole string is
    ''' reversed. For "AB", 65 gives "65000", then 66 gives "6600065000", and reversal yields
    ''' "0005600066".
    ''' </summary>
    Public Function GetPasswordCode(ByVal sPassword As String) As String

        Dim i As Integer
        Dim sLtr As String
        Dim sCode As String
        Dim iAsc As Integer

        If Trim(sPassword) = "" Then
            GetPasswordCode = ""
            Exit Function
        End If

        Try
            sCode = ""
            For i = 1 To Len(sPassword)
                sLtr = Mid(sPassword, i, 1)
                iAsc = Asc(sLtr)
                sCode = CStr(iAsc) & "000" & sCode
            Next
            sCode = StrReverse(sCode)
            GetPasswordCode = sCode
        Catch ex As Exception
            GetPasswordCode = ""
        End Try
    End Function

    ''' <summary>
    ''' Uploads one local file over FTP to HttpServer/folder/file name using the batch's server
    ''' credentials. It returns "success", or an error text after showing it in a message box.
    ''' </summary>
    Public Function FTP_UploadFile(ByVal fileName As String) As String

        Dim result As String = ""

        Try
            Dim sFileName As String = ""
            Dim serverFileName As String = ""

            If System.IO.File.Exists(fileName) Then

            Else
                result = "Local file not found"
            End If

            sFileName = fileName
            serverFileName = BatchProps.HttpServer

            Dim sServerpath As String = ""
            ' The folder is the index database name with a trailing "sql" removed, in any case, so
            ' "ScanSql" becomes "Scan". Any other name uses a fixed folder.
            If BatchProps.indexSQLDBName.ToLower.EndsWith("sql") Then
                sServerpath = BatchProps.indexSQLDBName.Remove((BatchProps.indexSQLDBName.Length - 3), 3)
            Else
                sServerpath = "imageramp"
            End If

            Dim strIRIndexFilename As String = System.IO.Path.GetFileName(fileName)

            serverFileName = serverFileName & "/" & sServerpath & "/" & strIRIndexFilename
            Dim myFTP As System.Net.FtpWebRequest
            myFTP = CType(WebRequest.Create(serverFileName), FtpWebRequest)
            myFTP.Method = WebRequestMethods.Ftp.UploadFile
            myFTP.Credentials = New System.Net.NetworkCredential(BatchProps.HttpServerUserName, BatchProps.HttpServerPassword)

            ' The whole file is read into one byte array sized from its length before the request
            ' stream is opened. A length beyond the Integer range makes CInt throw, which the
            ' Catch reports as an upload error.
            Dim fs As System.IO.FileStream = System.IO.File.OpenRead(sFileName)
            Dim data(CInt(fs.Length) - 1) As Byte
            fs.Read(data, 0, data.Length)
            fs.Close()
            fs = Nothing
            Dim sr As System.IO.Stream = myFTP.GetRequestStream()
            sr.Write(data, 0, data.Length)
            sr.Close()
            ' GetResponse completes the transfer, and closing it releases the connection. An FTP
            ' error raised here also goes to the Catch.
            myFTP.GetResponse().Close()

            myFTP = Nothing
            result = "success"

        Catch ex As Exception
            result = "Error in uploading file to FTP"
            MsgBox(result & " " & Err.Description)
        End Try

        Return result
    End Function

End Module
