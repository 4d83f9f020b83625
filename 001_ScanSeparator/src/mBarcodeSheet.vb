Option Strict Off
Option Explicit On
Module mBarcodeSheet
    ''' <summary>
    ''' Holds the shared result of RefreshBarcode, which fills only the barcode text and the two
    ''' description texts and leaves the other fields as they were.
    ''' </summary>
    Public BarcodeSheetSetting As BarcodeSheet
    Public Structure BarcodeSheet
        Dim BarcodeText As String
        Dim BarcodeSepText As String
        Dim txtEnhance As String
        Dim txtRename As String
        Dim EmpNumber As String
        Dim EmpName As String
        Dim DocType As String
        Dim StartDate As String
        Dim TermDate As String
        Dim Payroll As String
        Dim ShowBarcodes As Boolean
    End Structure
    ''' <summary>
    ''' Builds the barcode string from BatchProps, dfBarCode and OARoute: "OACS*", the type, "*",
    ''' one letter per enabled cleanup option in fixed order, "*", then the split letters, mask and
    ''' route. With noise removal and auto-crop on, splitting every 5 pages, separator removal on,
    ''' and no mask or route, it gives "OACS*type*NC*E#5#S".
    ''' </summary>
    Public Sub RefreshBarcode()

        Dim sText As String
        Dim s As String
        Dim Str As String

        sText = "OACS*" & dfBarCode.Type & "*"
        s = ""
        Str = ""
        If BatchProps.RemoveNoise Then
            sText = sText & "N"
            ' Each letter added has a matching readable line ending in CR LF in s, which becomes
            ' the enhancement description.
            s = s & "Remove Speckles" & vbCr & vbLf
        End If
        If BatchProps.RemoveBorder Then
            sText = sText & "B"
            s = s & "Remove Border" & vbCr & vbLf
        End If
        If BatchProps.RemoveLines Then
            sText = sText & "L"
            s = s & "Remove Grid Lines" & vbCr & vbLf
        End If
        If BatchProps.RemovePunchHoles Then
            sText = sText & "H"
            s = s & "Remove Punch Holes" & vbCr & vbLf
        End If
        If BatchProps.RemoveBlankPages Then
            sText = sText & "P"
            s = s & "Remove Blank Pages" & vbCr & vbLf
        End If
        If BatchProps.AutoCrop Then
            sText = sText & "C"
            s = s & "Reset Margins" & vbCr & vbLf
        End If
        ' Only the value 1 adds a letter here; any other ThickThin value adds nothing.
        If BatchProps.ThickThin = 1 Then
            sText = sText & "E"
            s = s & "Thicken Image" & vbCr & vbLf
        End If
        If BatchProps.AutoInvert Then
            sText = sText & "I"
            s = s & "Auto Invert" & vbCr & vbLf
        End If
        ' Auto rotation excludes a fixed angle. Without it, only exactly 90, 180 or 270 adds A, F
        ' or M, and any other rotation adds nothing.
        If BatchProps.AutoRotate Then
            sText = sText & "R"
            s = s & "Auto Rotate" & vbCr & vbLf
        Else
            If BatchProps.Rotation = 90 Then
                sText = sText & "A"
                s = s & "Rotate All Pages 90 CW" & vbCr & vbLf
            End If
            If BatchProps.Rotation = 180 Then
                sText = sText & "F"
                s = s & "Rotate All Pages 180 CW" & vbCr & vbLf
            End If
            If BatchProps.Rotation = 270 Then
                sText = sText & "M"
                s = s & "Rotate All Pages 270 CW" & vbCr & vbLf
            End If
        End If
        ' SmoothChars 2 and 1 choose darken (K) or lighten (G), and Deskew 1 and 2 choose line (D)
        ' or text (T) straightening. Any other value adds nothing.
        If BatchProps.SmoothChars = 2 Then
            sText = sText & "K"
            s = s & "Darken Characters" & vbCr & vbLf
        End If
        If BatchProps.SmoothChars = 1 Then
            sText = sText & "G"
            s = s & "Lighten Characters" & vbCr & vbLf
        End If
        If BatchProps.Deskew = 1 Then
            sText = sText & "D"
            s = s & "Straighten Pages to Line" & vbCr & vbLf
        End If
        If BatchProps.Deskew = 2 Then
            sText = sText & "T"
            s = s & "Straighten Pages to Text" & vbCr & vbLf
        End If
        ' This star separates cleanup letters from split letters, so E and P mean different things
        ' on each side of it.
        sText = sText & "*"
        Str = ""
        If BatchProps.SplitMode = 1 Then
            sText = sText & "P"
            Str = Str & "Split at Blank Pages" & vbCr & vbLf
        End If
        If BatchProps.SplitMode = 2 Then
            sText = sText & "E"
            ' The page count sits between # marks right after E, so PagesPer 12 adds "E#12#".
            sText = sText & "#" & CStr(BatchProps.PagesPer) & "#"
            Str = Str & "Split every " & CStr(BatchProps.PagesPer) & " pages" & vbCr & vbLf
        End If
        If BatchProps.SplitMode = 3 Then
            sText = sText & "B"
            Str = Str & "Split at Barcodes" & vbCr & vbLf
        End If
        If BatchProps.RemoveSeparationSheet Then
            sText = sText & "S"
            Str = Str & "Removing Separation pages" & vbCr & vbLf
        End If
        ' The mask is wrapped in parentheses and is added only when it is non-empty.
        If BatchProps.NameMask <> "" Then
            sText = sText & "(" & BatchProps.NameMask & ")"
            Str = Str & "Naming Mask = " & BatchProps.NameMask & vbCr & vbLf
        End If
        ' The route path comes last, after another star, and its description line is preceded by a
        ' blank line.
        If OARoute.chkFolder Then
            sText = sText & "*" & OARoute.Path
            Str = Str & vbCr & vbLf
            Str = Str & "Route Folder: " & OARoute.Path & vbCr & vbLf
        End If
        BarcodeSheetSetting.BarcodeText = sText
        BarcodeSheetSetting.txtEnhance = s
        BarcodeSheetSetting.txtRename = Str
    End Sub
End Module
