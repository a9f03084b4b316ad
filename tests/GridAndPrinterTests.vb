''' <summary>
''' Grid column layout, job J7, and the receipt printer check, job J8 (the POS58 queue comes
''' from CUPS, as .ci/run adds it).
''' </summary>
Public Class GridAndPrinterTests

    Private Shared Function NewGrid() As DataGridView
        Dim grid As New DataGridView()
        For Each name As String In {"clmSifra", "clmNaziv", "clmCijena", "clmValuta"}
            grid.Columns.Add(name, name)
        Next
        Return grid
    End Function

    <Fact>
    Public Sub TheGridLayoutComesBack()
        Dim p As New PrintOptions()
        Dim saved As DataGridView = NewGrid()
        saved.Columns("clmSifra").Visible = False
        saved.Columns("clmNaziv").Width = 217
        saved.Columns("clmValuta").Width = 33
        p.ArtikliGrid = p.SpremiOpcijeGrid(saved)
        Assert.DoesNotContain("clmValuta", p.ArtikliGrid)

        Dim loaded As DataGridView = NewGrid()
        Assert.True(p.UcitajOpcijeGrid(loaded, p.ArtikliGrid, True, True))

        Assert.False(loaded.Columns("clmSifra").Visible)
        Assert.True(loaded.Columns("clmNaziv").Visible)
        Assert.Equal(217, loaded.Columns("clmNaziv").Width)
        Assert.Equal(saved.Columns("clmCijena").Width, loaded.Columns("clmCijena").Width)
        Assert.NotEqual(33, loaded.Columns("clmValuta").Width)
    End Sub

    <Fact>
    Public Sub GridLayoutRules()
        Dim p As New PrintOptions()
        Dim grid As DataGridView = NewGrid()
        ' A column the grid lacks, and an empty text, give False.
        Assert.False(p.UcitajOpcijeGrid(grid, "clmNema~False~50", True, True))
        Assert.False(p.UcitajOpcijeGrid(grid, "", True, True))
        ' A column with AutoSizeMode None keeps its visibility, and is not saved.
        grid.Columns("clmCijena").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Assert.True(p.UcitajOpcijeGrid(grid, "clmCijena~False~80", True, True))
        Assert.True(grid.Columns("clmCijena").Visible)
        Assert.Equal(80, grid.Columns("clmCijena").Width)
        Assert.DoesNotContain("clmCijena", p.SpremiOpcijeGrid(grid))
    End Sub

    <Fact>
    Public Sub AnInstalledReceiptPrinterIsKeptAndAnUnknownOneCleared()
        Dim p As New PrintOptions()
        p.IspisPOSPrinter = "POS58"
        p.ProvijeriImePos()
        Assert.Equal("POS58", p.IspisPOSPrinter)

        p.IspisPOSPrinter = "Nepostojeci pisac"
        p.ProvijeriImePos()
        Assert.Equal("", p.IspisPOSPrinter)
    End Sub

End Class
