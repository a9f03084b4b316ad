''' <summary>
''' Copying a layout from one document to another, job J5. Each copy saves the default
''' config.xml, so these tests share the collection of the other tests that use it.
''' </summary>
<Collection("DefaultLocation")>
Public Class LayoutCopyTests

    ''' <summary>
    ''' The copy saves the default config.xml, and the last assertion reads the margin back from
    ''' that file.
    ''' </summary>
    <Fact>
    Public Sub ThePurchaseOrderTakesTheQuoteLayout()
        Dim p As New PrintOptions()
        ' The test keeps its own reference to this font because the copy is expected to hand over
        ' the same Font object, not an equal one.
        Dim nazivFont As New Font(FontFamily.GenericSerif, 14.0F, FontStyle.Bold)
        p.IspisPonudaBojaGore = Color.FromArgb(255, 10, 20, 30)
        p.PonudaFontV = New Font(FontFamily.GenericSansSerif, 11.0F)
        p.PonudaFontVNaziv = nazivFont
        p.PonudaMargineLijevo = 1.75D
        p.PonudaFooterDodatniTekst = "Hvala na povjerenju"
        ' Deleting the default file first means any NarudzbenicaMargineLijevo attribute found
        ' afterwards was written by this copy.
        File.Delete(DefaultFile())

        p.NarudzbenicaUcitajPonudu()

        Assert.Equal(Color.FromArgb(255, 10, 20, 30), p.IspisNarudzbenicaBojaGore)
        ' Assert.Same checks that the purchase order shares the quote's Font instances rather than
        ' new fonts with equal values.
        Assert.Same(p.PonudaFontV, p.NarudzbenicaFontV)
        Assert.Same(nazivFont, p.NarudzbenicaFontVNaziv)
        Assert.Equal(1.75D, p.NarudzbenicaMargineLijevo)
        Assert.Equal("Hvala na povjerenju", p.NarudzbenicaFooterDodatniTekst)
        ' Margins are stored as the decimal times 10000, so 1.75 is saved as the text 17500.
        Assert.Equal("17500", ReadOpcije(DefaultFile(), "NarudzbenicaMargineLijevo"))
    End Sub

    <Theory>
    <InlineData("PonudaUcitajOtpremnicu", "Otpremnica", "Ponuda")>
    <InlineData("PonudaUcitajFakturu", "Faktura", "Ponuda")>
    <InlineData("FakturaUcitajPonudu", "Ponuda", "Faktura")>
    <InlineData("FakturaUcitajOtpremnicu", "Otpremnica", "Faktura")>
    <InlineData("OtpremnicaUcitajFakturu", "Faktura", "Otpremnica")>
    <InlineData("OtpremnicaUcitajPonudu", "Ponuda", "Otpremnica")>
    <InlineData("NarudzbenicaUcitajOtpremnicu", "Otpremnica", "Narudzbenica")>
    <InlineData("NarudzbenicaUcitajFakturu", "Faktura", "Narudzbenica")>
    <InlineData("NarudzbenicaUcitajPonudu", "Ponuda", "Narudzbenica")>
    Public Sub EveryCopyCarriesMarginsAndLogo(method As String, source As String, target As String)
        Dim p As New PrintOptions()
        ' CallByName with CallType.Let sets a property by its composed name, such as
        ' OtpremnicaMargineLijevo for the source Otpremnica.
        CallByName(p, source & "MargineLijevo", CallType.Let, 2.25D)
        CallByName(p, source & "MargineDesno", CallType.Let, 1.5D)
        CallByName(p, source & "LOGO", CallType.Let, True)

        ' A method name in the data that PrintOptions lacks makes CallByName throw, so each row
        ' also checks that its copy method exists.
        CallByName(p, method, CallType.Method)

        Assert.Equal(2.25D, CallByName(p, target & "MargineLijevo", CallType.Get))
        Assert.Equal(1.5D, CallByName(p, target & "MargineDesno", CallType.Get))
        Assert.True(CallByName(p, target & "LOGO", CallType.Get))
    End Sub

End Class
