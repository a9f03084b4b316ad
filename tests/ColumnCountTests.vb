Public Class ColumnCountTests

    <Fact>
    Public Sub ItemColumnCountsFollowTheColumnFlags()
        Dim p As New PrintOptions()
        ' Invoice: 6 less price, plus Sifra, Mjera and PoreznaStopa gives 8; the advance invoice
        ' counts only Kataloski, Mjera, PoreznaStopa and Sifra over its 4.
        p.FakturaArtikliCijena = False
        p.FakturaArtikliIznos = True
        p.FakturaArtikliSifra = True
        p.FakturaArtikliMjera = True
        p.FakturaArtikliPoreznaStopa = True
        Assert.Equal(8, p.FakturaBrojKolona())
        Assert.Equal(7, p.FakturaPredujamBrojKolona())

        ' Quote: price and amount on with Sifra and Mjera gives 6 + 2.
        p.PonudaArtikliCijena = True
        p.PonudaArtikliIznos = True
        p.PonudaArtikliSifra = True
        p.PonudaArtikliMjera = True
        Assert.Equal(8, p.PonudaBrojKolona())

        ' Delivery note: the full layout counts the price columns, the quantity-only one does not.
        p.OtpremnicaArtikliMjera = True
        p.OtpremnicaArtikliSifra = True
        p.OtpremnicaArtikliCijenaRabat = True
        Assert.Equal(9.0F, p.OtpremnicaBrojKolona())
        p.DostavnicaIspisSamoKolicina = True
        Assert.Equal(5.5F, p.OtpremnicaBrojKolona())

        ' Purchase order: Rbr and Iznos over the 3.5 base.
        p.NarudzbenicaArtikliRbr = True
        p.NarudzbenicaArtikliIznos = True
        Assert.Equal(5.5F, p.NarudzbenicaBrojKolona())
    End Sub

End Class
