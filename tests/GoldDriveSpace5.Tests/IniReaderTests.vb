Imports System.IO
Imports Gold_DriveSpace_5

Public Class IniReaderTests

    <Fact>
    Public Sub IniReader_ReadsDefaultsWhereMissing_RewritesAndDeletes_AndListsSectionsInOrder()
        ' A new random path, so the file does not exist yet: the read gives its default and no
        ' section is listed.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".ini")
        Dim ini As New workIni.IniReader(path)
        Assert.Equal("dflt", ini.ReadString("General", "Key", "dflt"))
        Assert.Empty(ini.GetSectionNames())

        ini.Write("General", "Opac", 85)
        ' An integer key and value go in as text, which is why ReadString below finds key 0
        ' holding "0".
        ini.Write("Scan", 0, 0)
        ini.Write("General", "OnTop", True)
        ini.Write("/home/user/Složka", "cr", 1)
        Assert.Equal(85, ini.ReadInteger("General", "Opac", 100))
        Assert.True(ini.ReadBoolean("General", "OnTop", False))
        Assert.Equal("0", ini.ReadString("Scan", 0, "-"))
        Assert.Equal(7, ini.ReadInteger("General", "Missing", 7))
        ' A value that is not a number, here True, gives the integer default.
        Assert.Equal(7, ini.ReadInteger("General", "OnTop", 7))
        Assert.True(ini.ReadBoolean("General", "Opac", True))
        Assert.Equal("-", ini.ReadString("Other", "Opac", "-"))

        ' A second reader on the same file sees the first one's writes at once.
        Dim other As New workIni.IniReader(path)
        other.Write("General", "Opac", "60")
        Assert.Equal(60, ini.ReadInteger("General", "Opac", 100))

        ini.DeleteKey("General", "Opac")
        ' Deleting a key brings its default back and leaves the section's other keys in place.
        Assert.Equal(100, ini.ReadInteger("General", "Opac", 100))
        Assert.True(ini.ReadBoolean("General", "OnTop", False))
        ini.DeleteSection("Scan")
        Assert.Equal("-", ini.ReadString("Scan", 0, "-"))
        ' Sections come in the order first written, and a path with slashes and Czech letters is
        ' kept unchanged as a name.
        Assert.Equal({"General", "/home/user/Složka"}, ini.GetSectionNames())
        ' Only what is left stays in the file, with no blank line between sections and the Boolean
        ' written as True.
        Assert.Equal({"[General]", "OnTop=True", "[/home/user/Složka]", "cr=1"}, File.ReadAllLines(path))
        File.Delete(path)
    End Sub

End Class
