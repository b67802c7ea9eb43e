Imports GarraLor

Public Class LibraryTests
    <Fact>
    Public Sub WrINI_AddsFileSectionAndKey_AndKeepsOtherLines()
        ' Writing to a missing file creates it. A new section is appended at the end, a new key
        ' goes at the end of its section, and an existing key is replaced in place, as the exact
        ' line list shows.
        Dim sFile As String = IO.Path.Combine(NewFolder(), "config.ini")
        mLibrary.WrINI("General", "Title", "Mosque", sFile)
        mLibrary.WrINI("Clock", "Size", 300, sFile)
        mLibrary.WrINI("General", "Am", "am", sFile)
        mLibrary.WrINI("General", "Title", "Central", sFile)
        Assert.Equal("Central", mLibrary.RdINI("General", "Title", sFile))
        Assert.Equal("am", mLibrary.RdINI("General", "Am", sFile))
        Assert.Equal("300", mLibrary.RdINI("Clock", "Size", sFile))
        Assert.Equal({"[General]", "Title=Central", "Am=am", "[Clock]", "Size=300"}, IO.File.ReadAllLines(sFile))
        ' A missing key, section or file reads as an empty string rather than failing.
        Assert.Equal("", mLibrary.RdINI("General", "Missing", sFile))
        Assert.Equal("", mLibrary.RdINI("Missing", "Title", sFile))
        Assert.Equal("", mLibrary.RdINI("General", "Title", sFile & ".none"))
    End Sub

    <Fact>
    Public Sub INI_Yes_ReadsBothWritersForms()
        Dim sFile As String = IO.Path.Combine(NewFolder(), "config.ini")
        IO.File.WriteAllLines(sFile, {"[S]", "A=Y", "B=Yes", "C=N", "D="})
        ' Both Y and Yes count as yes, while N and an empty value do not.
        Assert.True(mLibrary.INI_Yes("S", "A", sFile))
        Assert.True(mLibrary.INI_Yes("S", "B", sFile))
        Assert.False(mLibrary.INI_Yes("S", "C", sFile))
        Assert.False(mLibrary.INI_Yes("S", "D", sFile))
    End Sub

    <Fact>
    Public Sub CodeText_MakesKeysThatDifferFromTextAndBetweenSchemes()
        Dim sId As String = "BFEBFBFF000306C3"
        ' Schemes 1 and 2 give different 16-character keys of capitals and digits, and a third
        ' argument of 0 returns the text unchanged.
        Dim sInstall As String = mLibrary.CodeText(sId, 1, 1)
        Dim sActivate As String = mLibrary.CodeText(sId, 2, 1)
        Assert.Matches("^[A-Z0-9]{16}$", sInstall)
        Assert.NotEqual(sId, sInstall)
        Assert.NotEqual(sInstall, sActivate)
        Assert.Equal(sId, mLibrary.CodeText(sId, 1, 0))
    End Sub

    <Fact>
    Public Sub Chunks_GroupsKeys()
        Assert.Equal("ABCD-EFGH", mLibrary.Chunks("ABCDEFGH", 4, "-"))
        ' A last group shorter than the chunk size is kept, so ABCDEF gives ABCD-EF.
        Assert.Equal("ABCD-EF", mLibrary.Chunks("ABCDEF", 4, "-"))
    End Sub
End Class
