''' <summary>Module1's settings calls over the private-profile (INI) file beside the program.</summary>
Public Class SettingsTests
    Inherits Desktop

    ''' <summary>The callers build the path with "\", as on Windows.</summary>
    Private Shared ReadOnly Ini As String = Folder & "\LanmeRixSeparator.ini"

    <Fact>
    Public Sub MissingFileSectionOrKeyReadsEmpty()
        ' The Desktop constructor deleted the file, so this first read finds none and still
        ' returns empty.
        Assert.Equal("", GetINISetting(Ini, "General", "Selected Profile"))
        SaveINISetting(Ini, "General", "Selected Profile", "Office")
        ' The key exists only under General; no Office section has been written yet.
        Assert.Equal("", GetINISetting(Ini, "Office", "Selected Profile"))
        Assert.Equal("", GetINISetting(Ini, "General", "Other"))
    End Sub

    <Fact>
    Public Sub WritesCreateOrReplaceAndNamesIgnoreCase()
        SaveINISetting(Ini, "Office", "Label", "Scan Batch")
        SaveINISetting(Ini, "General", "Selected Profile", "Office")
        ' The same section and key in other cases replace "Scan Batch" rather than adding new
        ' entries.
        SaveINISetting(Ini, "OFFICE", "label", "Invoices")
        SaveINISetting(Ini, "office", "SepSheetLabel1", "Client")
        Assert.Equal("Invoices", GetINISetting(Ini, "Office", "LABEL"))
        Assert.Equal("Client", GetINISetting(Ini, "Office", "SepSheetLabel1"))
        Assert.Equal("Office", GetINISetting(Ini, "general", "selected profile"))
        ' Section names come back in first-written order, keeping the case of their first writing.
        Assert.Equal({"Office", "General"}, GetINISectionNames(Ini).Cast(Of String))
    End Sub

    <Fact>
    Public Sub DeletingASectionKeepsTheOthers()
        SaveINISetting(Ini, "Office", "Label", "Scan Batch")
        SaveINISetting(Ini, "General", "Selected Profile", "Office")
        ' A lower-case name removes the "Office" section.
        DeleteINISection(Ini, "office")
        Assert.Equal("", GetINISetting(Ini, "Office", "Label"))
        Assert.Equal({"General"}, GetINISectionNames(Ini).Cast(Of String))
        ' Saving Nothing leaves the key reading back empty.
        SaveINISetting(Ini, "General", "Selected Profile", Nothing)
        Assert.Equal("", GetINISetting(Ini, "General", "Selected Profile"))
    End Sub
End Class
