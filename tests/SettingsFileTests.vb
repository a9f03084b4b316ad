''' <summary>
''' Saving and loading the settings file, jobs J1, J2, J3 and J11. These tests share the default
''' config.xml in the program folder, so they run in one collection.
''' </summary>
<Collection("DefaultLocation")>
Public Class SettingsFileTests

    ''' <summary>
    ''' Loading a named file also writes the settings back to the default location, so this test
    ''' belongs in the shared collection.
    ''' </summary>
    <Fact>
    Public Sub EveryStoredTypeComesBackFromANamedFile()
        Dim fileName As String = Path.Combine(NewFolder(), "settings.xml")
        Dim saved As New PrintOptions()
        Dim font As New Font(FontFamily.GenericSansSerif, 13.5F, FontStyle.Bold)
        ' The time is given to the second, so the round trip must keep hours, minutes and seconds
        ' as well as the day.
        Dim day As New Date(2026, 3, 14, 9, 26, 53)
        ' The text holds <, >, & and a double quote, the characters FormatXml escapes, so saving
        ' and loading must undo that escaping.
        saved.FakturaTekstPrijeArtikala = "a <b> & ""c"""
        saved.FakturaLOGO = True
        saved.IspisPOS = 7
        saved.FakturaArtikliSlikaPozicija = 42
        saved.FakturaMargineLijevo = 12.5D
        ' An alpha of 128 checks that the saved value keeps the alpha channel, not just RGB.
        saved.FakturaFontDodatnoBoja = Color.FromArgb(128, 10, 20, 30)
        saved.FakturaFontV = font
        saved.FiskalizacijaPocetakNumeracijaDatum = day

        saved.SpremiSettings(fileName)
        Dim loaded As New PrintOptions()
        loaded.UcitajSetings(fileName)

        Assert.Equal("a <b> & ""c""", loaded.FakturaTekstPrijeArtikala)
        Assert.True(loaded.FakturaLOGO)
        Assert.Equal(CByte(7), loaded.IspisPOS)
        Assert.Equal(42, loaded.FakturaArtikliSlikaPozicija)
        Assert.Equal(12.5D, loaded.FakturaMargineLijevo)
        ' Only the packed ARGB integers are compared, so the test does not depend on how the
        ' loaded Color was built.
        Assert.Equal(Color.FromArgb(128, 10, 20, 30).ToArgb(), loaded.FakturaFontDodatnoBoja.ToArgb())
        ' Assert.Equal uses Font.Equals, which compares family, size and style, so a new Font with
        ' those values passes.
        Assert.Equal(font, loaded.FakturaFontV)
        Assert.Equal(day, loaded.FiskalizacijaPocetakNumeracijaDatum)
    End Sub

    <Fact>
    Public Sub ANewPrintOptionsSavesToTheProgramFolder()
        Dim folder As String = New AssemblyPathInfo().DirectoryPath
        Assert.True(Path.IsPathRooted(folder))
        ' Both paths go through GetFullPath so that the folder found from the assembly's CodeBase
        ' and the one from AssemblyPathInfo compare as absolute paths.
        Assert.Equal(Path.GetFullPath(Path.GetDirectoryName(New Uri(GetType(PrintOptions).Assembly.CodeBase).LocalPath)), Path.GetFullPath(folder))

        File.Delete(DefaultFile())
        Dim saved As New PrintOptions()
        saved.FakturaTekstPrijeArtikala = "zadano"
        ' Passing Nothing as the file name makes SpremiSettings write to DefaultFile.
        saved.SpremiSettings(Nothing)
        Assert.Equal("zadano", ReadOpcije(DefaultFile(), "FakturaTekstPrijeArtikala"))
        ' Strings still Nothing are written empty, and every writable property without
        ' attributes has its attribute.
        Assert.Equal("", ReadOpcije(DefaultFile(), "PonudaTekstPrijeArtikala"))
        Dim written As Xml.XmlAttributeCollection = Opcije(DefaultFile()).Attributes
        ' Any writable property with no custom attributes must have an attribute of the same name
        ' in the file, so a new plain property that is not saved fails this test.
        Assert.Empty(GetType(PrintOptions).GetProperties().Where(
            Function(pr) pr.CanWrite AndAlso pr.GetCustomAttributes(False).Length = 0 AndAlso written(pr.Name) Is Nothing))

        Dim loaded As New PrintOptions()
        loaded.UcitajSetings(Nothing)
        Assert.Equal("zadano", loaded.FakturaTekstPrijeArtikala)
    End Sub

    <Fact>
    Public Sub SwitchingCompanyLoadsOrCreatesItsFile()
        Dim programFolder As String = New AssemblyPathInfo().DirectoryPath
        Dim withFile As String = Path.Combine(programFolder, "9101")
        Dim withoutFile As String = Path.Combine(programFolder, "9102")
        Directory.CreateDirectory(withFile)
        Directory.CreateDirectory(withoutFile)
        WriteOpcije(Path.Combine(withFile, "config.xml"), "FakturaTekstPrijeArtikala=""firma 9101""")
        ' Removing a file left over from an earlier run means 9102 really starts with no file.
        File.Delete(Path.Combine(withoutFile, "config.xml"))
        ' The default file gets a known value so that switching back to ID 0 shows which file was
        ' read.
        WriteOpcije(DefaultFile(), "FakturaTekstPrijeArtikala=""firma 0""")

        Dim p As New PrintOptions()
        p.IDFirme = 9101
        Assert.Equal("firma 9101", p.FakturaTekstPrijeArtikala)

        p.PonudaTekstPrijeArtikala = "nova firma"
        ' Setting IDFirme to a company with no file saves the current values there, which keeps
        ' the text set just before the switch.
        p.IDFirme = 9102
        Assert.Equal("nova firma", ReadOpcije(Path.Combine(withoutFile, "config.xml"), "PonudaTekstPrijeArtikala"))

        ' ID 0 means the config.xml in the program folder itself.
        p.IDFirme = 0
        Assert.Equal("firma 0", p.FakturaTekstPrijeArtikala)
    End Sub

    <Fact>
    Public Sub LoadingRules()
        Dim folder As String = NewFolder()
        Dim p As New PrintOptions()
        Dim font As New Font(FontFamily.GenericSerif, 10.0F)
        p.FakturaArtikliSlikaPozicija = 3
        p.PonudaFontV = font

        ' A missing file changes nothing.
        p.UcitajSetings(Path.Combine(folder, "missing.xml"))
        Assert.Equal(3, p.FakturaArtikliSlikaPozicija)

        ' A bad number skips only its property; a non-font object in a font attribute is
        ' refused and the font kept; without Naziv fonts the V fonts stand in; quantity-only
        ' delivery notes force the price columns to 0.
        Dim notAFont As New MemoryStream()
        ' A font attribute holds the base64 of a binary-formatted object, so a serialized Point is
        ' a well-formed value of the wrong type.
        Call New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(notAFont, New Point(1, 2))
        Dim fileName As String = WriteOpcije(Path.Combine(folder, "rules.xml"),
            "FakturaArtikliSlikaPozicija=""abc"" FakturaMargineLijevo=""125000"" " &
            "PonudaFontV=""" & Convert.ToBase64String(notAFont.ToArray()) & """ " &
            "DostavnicaIspisSamoKolicina=""True"" OtpremnicaArtikliCijenaRabat=""True"" " &
            "OtpremnicaArtikliRabatKN=""True"" OtpremnicaArtikliRabatPosto=""True"" OtpremnicaArtikliMjera=""True""")
        p.UcitajSetings(fileName)

        ' The unparsable "abc" leaves the earlier 3 in place, while the next attribute is still
        ' read: 125000 divided by 10000 gives 12.5.
        Assert.Equal(3, p.FakturaArtikliSlikaPozicija)
        Assert.Equal(12.5D, p.FakturaMargineLijevo)
        Assert.Same(font, p.PonudaFontV)
        ' The file has no PonudaFontVNaziv attribute, so the title font falls back to the very
        ' same object as PonudaFontV.
        Assert.Same(font, p.PonudaFontVNaziv)
        ' The quantity-only flag clears only the price and discount columns; Mjera keeps the value
        ' from the file.
        Assert.True(p.OtpremnicaArtikliMjera)
        Assert.False(p.OtpremnicaArtikliCijenaRabat)
        Assert.False(p.OtpremnicaArtikliRabatKN)
        Assert.False(p.OtpremnicaArtikliRabatPosto)

        ' The named file was written back to the default location.
        Assert.Equal("125000", ReadOpcije(DefaultFile(), "FakturaMargineLijevo"))
    End Sub

End Class
