''' <summary>
''' Saves an invoice template into the folder given as the argument, loads it into a second
''' PrintOptions, copies the invoice layout onto the quote and prints what came back.
''' </summary>
Module Program

    Sub Main(args As String())
        Dim options As New PrintOptions()
        options.NaslovFaktura = "RAČUN"
        options.FakturaFooterAlajn = 2
        options.FakturaArtikliSifra = True
        options.FakturaMargineLijevo = 1.5D
        Dim template As String = Path.Combine(args(0), "faktura.xml")
        options.SpremiPredlozakFaktura(template)

        Dim loaded As New PrintOptions()
        loaded.UcitajSetings(template)
        loaded.PonudaUcitajFakturu()

        Console.WriteLine("NaslovFaktura: " & loaded.NaslovFaktura)
        Console.WriteLine("FakturaFooterAlajn: " & loaded.FakturaFooterAlajn)
        Console.WriteLine("FakturaArtikliSifra: " & loaded.FakturaArtikliSifra)
        Console.WriteLine("FakturaMargineLijevo: " & loaded.FakturaMargineLijevo)
        Console.WriteLine("PonudaMargineLijevo: " & loaded.PonudaMargineLijevo)
        Console.WriteLine("FakturaBrojKolona: " & loaded.FakturaBrojKolona())
        Console.WriteLine("PonudaBrojKolona: " & loaded.PonudaBrojKolona())
    End Sub

End Module
