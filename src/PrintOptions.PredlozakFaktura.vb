Imports System.Xml
Partial Public Class PrintOptions
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Writes the current invoice layout settings to file_name as an XML template. If a file
    ''' already exists at that path, a successful save replaces it.
    ''' </summary>
    Public Function SpremiPredlozakFaktura(ByVal file_name As String) As Byte
        ' The success path has no Return statement, so the function falls through End Function and
        ' yields the default Byte value, 0. The only two results are therefore 0 after a completed
        ' save and 1 from the Catch.
        Try
            ' Any document already held in _xmlDocument is replaced. If a later step fails, the
            ' field keeps this new document, because the reset below is skipped.
            _xmlDocument = New XmlDocument
            ' AppendLine puts a line break after each piece. These breaks fall between tags and
            ' the declaration, never inside an attribute value, so they do not change any stored
            ' setting.
            Dim str As New System.Text.StringBuilder
            ' The declaration goes into the text so that LoadXml keeps it and Save writes it back
            ' out at the top of the file.
            str.AppendLine("<?xml version=""1.0"" standalone=""yes""?>")
            ' The single root is required for LoadXml to accept the text. Opcije is its only
            ' child.
            str.AppendLine("<root>")
            ' All settings go into one element as attributes. Each attribute ends with a space so
            ' the next one is separated, and the trailing "/>" makes the element self-closing.
            ' Decimals go through Decimal.ToOACurrency, which scales them by 10,000 into an Int64
            ' holding four decimal places, so 2.5 is written as "25000". That integer text carries
            ' no decimal separator. A value outside the Currency range throws OverflowException
            ' before anything is parsed. Colors are written as A;R;G;B, so A=255, R=255, G=0, B=0
            ' becomes "255;255;0;0".
            str.AppendLine("<Opcije " &
                           "FakturaLOGO=""" & _FakturaLOGO.ToString & """ " &
                           "FakturaFooterDodatniRazmak=""" & Decimal.ToOACurrency(_FakturaFooterDodatniRazmak).ToString & """ " &
                           "FakturaArtikliSlika=""" & _FakturaArtikliSlika.ToString & """ " &
                           "FakturaIspisSatMinuta=""" & _FakturaIspisSatMinuta.ToString & """ " &
                           "FakturaArtikliSlikaVisina=""" & Decimal.ToOACurrency(_FakturaArtikliSlikaVisina).ToString & """ " &
                           "FakturaArtikliSlikaAutoSize=""" & _FakturaArtikliSlikaAutoSize.ToString & """ " &
                           "FakturaArtikliSlikaPozicija=""" & _FakturaArtikliSlikaPozicija.ToString & """ " &
                           "FakturaFooterLogo=""" & _FakturaFooterLogo.ToString & """ " &
                           "FakturaLOGO_DOLE=""" & _FakturaLOGO_DOLE.ToString & """ " &
                           "FakturaDoleAutoLogoSize=""" & _FakturaDoleAutoLogoSize & """ " &
                           "FakturaLogoDoleSirina=""" & Decimal.ToOACurrency(_FakturaLogoDoleSirina).ToString & """ " &
                           "FakturaLogoDoleVisina=""" & Decimal.ToOACurrency(_FakturaLogoDoleVisina).ToString & """ " &
                           "FaktureTekstIznadDatumaTekst=""" & FormatXml(_FaktureTekstIznadDatumaTekst) & """ " &
                           "FaktureTekstIznadDatuma=""" & _FaktureTekstIznadDatuma.ToString & """ " &
                           "FakturaMargineDesno=""" & Decimal.ToOACurrency(_FakturaMargineDesno).ToString & """ " &
                           "FakturaMargineLijevo=""" & Decimal.ToOACurrency(_FakturaMargineLijevo).ToString & """ " &
                           "FakturaIspisSlovima=""" & _FakturaIspisSlovima.ToString & """ " &
                           "FakturaRedosljedNazivSifra=""" & _FakturaRedosljedNazivSifra.ToString & """ " &
                           "FakturaInozemniTecaj=""" & _FakturaInozemniTecaj.ToString & """ " &
                           "FakturaMargine=""" & _FakturaMargine.ToString & """ " &
                           "FakturaTekstPrijeArtikala=""" & FormatXml(_FakturaTekstPrijeArtikala) & """ " &
                           "FakturaPECAT=""" & _FakturaPECAT.ToString & """ " &
                           "FakturaDatumOtprema=""" & _FakturaDatumOtprema.ToString & """ " &
                           "FakturaPecatSirina=""" & Decimal.ToOACurrency(_FakturaPecatSirina).ToString & """ " &
                           "FakturaPecatVisina=""" & Decimal.ToOACurrency(_FakturaPecatVisina).ToString & """ " &
                           "FakturaAutoPecatSize=""" & _FakturaAutoPecatSize.ToString & """ " &
                           "FakturaPecatPozicija=""" & _FakturaPecatPozicija.ToString & """ " &
                           "FakturaFooterMBS=""" & _FakturaFooterMBS.ToString & """ " &
                           "FakturaHeaderIBAN=""" & _FakturaHeaderIBAN.ToString & """ " &
                           "FakturaFooterIBAN=""" & _FakturaFooterIBAN.ToString & """ " &
                           "FakturaFooterOIB=""" & _FakturaFooterOIB.ToString & """ " &
                           "FakturaFooterTemeljniKapital=""" & _FakturaFooterTemeljniKapital.ToString & """ " &
                           "FakturaFooterOdgovornaOsoba=""" & _FakturaFooterOdgovornaOsoba.ToString & """ " &
                           "FakturaHeaderOIB=""" & _FakturaHeaderOIB.ToString & """ " &
                           "FakturaFooterAlajn=""" & _FakturaFooterAlign.ToString & """ " &
                           "FakturaFooterDodatniTekst=""" & FormatXml(_FakturaFooterDodatniTekst) & """ " &
                           "FakturaFooterDodatniTekstAlajn=""" & _FakturaFooterDodatniTekstAlign.ToString & """ " &
                           "FakturaKolicinaDecimala=""" & _FakturaKolicinaDecimala.ToString & """ " &
                           "FakturaCijenaDecimala=""" & _FakturaCijenaDecimala.ToString & """ " &
                           "FakturaFontDodatnoBoja=""" & _FakturaFontDodatnoBoja.A.ToString & ";" & _FakturaFontDodatnoBoja.R.ToString & ";" & _FakturaFontDodatnoBoja.G.ToString & ";" & _FakturaFontDodatnoBoja.B.ToString & """ " &
                           "FakturaFontDodatno=""" & DajFontString(14) & """ " &
                           "FakturaArtikliDodatnoCrta=""" & _FakturaArtikliDodatnoCrta.ToString & """ " &
                           "FakturaArtikliDodatnoCrtaBoja=""" & _FakturaArtikliDodatnoCrtaBoja.A.ToString & ";" & _FakturaArtikliDodatnoCrtaBoja.R.ToString & ";" & _FakturaArtikliDodatnoCrtaBoja.G.ToString & ";" & _FakturaArtikliDodatnoCrtaBoja.B.ToString & """ " &
                           "FakturaArtikliDodatnoCrtaSirina=""" & Decimal.ToOACurrency(_FakturaArtikliDodatnoCrtaSirina).ToString & """ " &
                           "FakturaArtikliDodatno=""" & _FakturaArtikliDodatno.ToString & """ " &
                           "FakturaTesktIspredDatuma=""" & FormatXml(_FakturaTesktIspredDatuma) & """ " &
                           "FakturaTesktIspredDatumaBool=""" & _FakturaTesktIspredDatumaBool.ToString & """ " &
                           "FakturaNacinPlacanjaPozicija=""" & _FakturaNacinPlacanjaPozicija.ToString & """ " &
                           "FakturaUkupnoBold=""" & _FakturaUkupnoBold.ToString & """ " &
                           "FakturaNacinPlacanja=""" & _FakturaNacinPlacanja.ToString & """ " &
                           "FakturaHeaderLinijaIspodWidth=""" & _FakturaHeaderLinijaIspodWidth.ToString & """ " &
                           "FakturaHeaderLinijaIspodBoja=""" & _FakturaHeaderLinijaIspodBoja.A.ToString & ";" & _FakturaHeaderLinijaIspodBoja.R.ToString & ";" & _FakturaHeaderLinijaIspodBoja.G.ToString & ";" & _FakturaHeaderLinijaIspodBoja.B.ToString & """ " &
                           "FakturaHeaderLinijaIspod=""" & _FakturaHeaderLinijaIspod.ToString & """ " &
                           "FakturaFooterLinijaIznadWidth=""" & _FakturaFooterLinijaIznadWidth.ToString & """ " &
                           "FakturaFooterLinijaIznadBoja=""" & _FakturaFooterLinijaIznadBoja.A.ToString & ";" & _FakturaFooterLinijaIznadBoja.R.ToString & ";" & _FakturaFooterLinijaIznadBoja.G.ToString & ";" & _FakturaFooterLinijaIznadBoja.B.ToString & """ " &
                           "FakturaFooterLinijaIznad=""" & _FakturaFooterLinijaIznad.ToString & """ " &
                           "SjedisteDatumRacun=""" & _SjedisteDatumRacun.ToString & """ " &
                           "FakturaPrimateljAlajn=""" & _FakturaPrimateljAlajn.ToString & """ " &
                           "FakturaR1Alajn=""" & _FakturaR1Alajn.ToString & """ " &
                           "FakturaNaslovValutaPlacanja=""" & _FakturaNaslovValutaPlacanja.ToString & """ " &
                           "NaslovFaktura=""" & FormatXml(_NaslovFaktura) & """ " &
                           "NaslovFakturaPredujam=""" & FormatXml(_NaslovFakturaPredujam) & """ " &
                           "NaslovFakturaPredujamStorno=""" & FormatXml(_NaslovFakturaPredujamStorno) & """ " &
                           "FakturaPredujamMaloprodajniNacin=""" & _FakturaPredujamMaloprodajniNacin.ToString & """ " &
                           "RacunTXTDodatni=""" & FormatXml(_RacunTXTDodatni) & """ " &
                           "FakturaPredujamTekstPrijeArtikala=""" & FormatXml(_FakturaPredujamTekstPrijeArtikala) & """ " &
                           "FakturaPredujamTekstPoslijeArtikala=""" & FormatXml(_FakturaPredujamTekstPoslijeArtikala) & """ " &
                           "FakturaZaglavljeTekst=""" & _FakturaZaglavljeTekst.ToString & """ " &
                           "FakturaAutoLogoSize=""" & _FakturaAutoLogoSize.ToString & """ " &
                           "FakturaIspisNazivTvrtka=""" & _FakturaIspisNazivTvrtka.ToString & """ " &
                           "FakturaOIBPartnerLijevo=""" & _FakturaOIBPartnerLijevo.ToString & """ " &
                           "FakturaMaloprodajniNacin=""" & _FakturaMaloprodajniNacin.ToString & """ " &
                           "FakturaIspisAdresaTvrtka=""" & _FakturaIspisAdresaTvrtka.ToString & """ " &
                           "FakturaIspisSjedisteTvrtka=""" & _FakturaIspisSjedisteTvrtka.ToString & """ " &
                           "FakturaIspisMBTvrtke=""" & _FakturaIspisMBTvrtke.ToString & """ " &
                           "FakturaIspisZiroTvrtka=""" & _FakturaIspisZiroTvrtka.ToString & """ " &
                           "FakturaIspisKontaktTvrtka=""" & _FakturaIspisKontaktTvrtka.ToString & """ " &
                           "FakturaIspisTelefon=""" & _FakturaIspisTelefon.ToString & """ " &
                           "FakturaIspisMail=""" & _FakturaIspisMail.ToString & """ " &
                           "FakturaIspisMobitel=""" & _FakturaIspisMobitel.ToString & """ " &
                           "FakturaIspisFax=""" & _FakturaIspisFax.ToString & """ " &
                           "FakturaZaglavljeLogo=""" & _FakturaZaglavljeLogo.ToString & """ " &
                           "FakturaGraniceGore=""" & _FakturaGraniceGore.ToString & """ " &
                           "FakturaGraniceTop=""" & _FakturaGraniceTop.ToString & """ " &
                           "FakturaGraniceRubovi=""" & _FakturaGraniceRubovi.ToString & """ " &
                           "FakturaGraniceDole=""" & _FakturaGraniceDole.ToString & """ " &
                           "FakturaGraniceArtikli=""" & _FakturaGraniceArtikli.ToString & """ " &
                           "FakturaIspisBanka=""" & _FakturaIspisBanka.ToString & """ " &
                           "FakturaDonjaSirina=""" & Decimal.ToOACurrency(_FakturaDonjaSirina).ToString & """ " &
                           "FakturaGornjaSirina=""" & Decimal.ToOACurrency(_FakturaGornjaSirina).ToString & """ " &
                           "FakturaArtikliRazmak=""" & Decimal.ToOACurrency(_FakturaArtikliRazmak).ToString & """ " &
                           "FakturaVrhSirina=""" & Decimal.ToOACurrency(_FakturaVrhSirina).ToString & """ " &
                           "FakturaArtikliSirina=""" & Decimal.ToOACurrency(_FakturaArtikliSirina).ToString & """ " &
                           "FakturaRuboviSirina=""" & Decimal.ToOACurrency(_FakturaRuboviSirina).ToString & """ " &
                           "FakturaLogoSirina=""" & Decimal.ToOACurrency(_FakturaLogoSirina).ToString & """ " &
                           "FakturaLogoVisina=""" & Decimal.ToOACurrency(_FakturaLogoVisina).ToString & """ " &
                           "FakturaRazmakNaslov=""" & Decimal.ToOACurrency(_FakturaRazmakNaslov).ToString & """ " &
                           "FakturaRazmakNakonContent=""" & Decimal.ToOACurrency(_FakturaRazmakNakonContent).ToString & """ " &
                           "FakturaRazmakZaglavljePrimatelj=""" & Decimal.ToOACurrency(_FakturaRazmakZaglavljePrimatelj).ToString & """ " &
                           "IspisFakturaBojaVrh=""" & _IspisFakturaBojaVrh.A.ToString & ";" & _IspisFakturaBojaVrh.R.ToString & ";" & _IspisFakturaBojaVrh.G.ToString & ";" & _IspisFakturaBojaVrh.B.ToString & """ " &
                           "FakturaBojaGore=""" & _FakturaBojaGore.A.ToString & ";" & _FakturaBojaGore.R.ToString & ";" & _FakturaBojaGore.G.ToString & ";" & _FakturaBojaGore.B.ToString & """ " &
                           "IspisFakturaBojaArtikli=""" & _IspisFakturaBojaArtikli.A.ToString & ";" & _IspisFakturaBojaArtikli.R.ToString & ";" & _IspisFakturaBojaArtikli.G.ToString & ";" & _IspisFakturaBojaArtikli.B.ToString & """ " &
                           "IspisFakturaBojaDole=""" & _IspisFakturaBojaDole.A.ToString & ";" & _IspisFakturaBojaDole.R.ToString & ";" & _IspisFakturaBojaDole.G.ToString & ";" & _IspisFakturaBojaDole.B.ToString & """ " &
                           "IspisFakturaBojaRubovi=""" & _IspisFakturaBojaRubovi.A.ToString & ";" & _IspisFakturaBojaRubovi.R.ToString & ";" & _IspisFakturaBojaRubovi.G.ToString & ";" & _IspisFakturaBojaRubovi.B.ToString & """ " &
                           "FakturaBojaHeader=""" & _FakturaBojaHeader.A.ToString & ";" & _FakturaBojaHeader.R.ToString & ";" & _FakturaBojaHeader.G.ToString & ";" & _FakturaBojaHeader.B.ToString & """ " &
                           "FakturaBojaContent=""" & _FakturaBojaContent.A.ToString & ";" & _FakturaBojaContent.R.ToString & ";" & _FakturaBojaContent.G.ToString & ";" & _FakturaBojaContent.B.ToString & """ " &
                           "FakturaBojaFooter=""" & _FakturaBojaFooter.A.ToString & ";" & _FakturaBojaFooter.R.ToString & ";" & _FakturaBojaFooter.G.ToString & ";" & _FakturaBojaFooter.B.ToString & """ " &
                           "FakturaBojaNaslov=""" & _FakturaBojaNaslov.A.ToString & ";" & _FakturaBojaNaslov.R.ToString & ";" & _FakturaBojaNaslov.G.ToString & ";" & _FakturaBojaNaslov.B.ToString & """ " &
                           "FakturaArtikliSifra=""" & _FakturaArtikliSifra.ToString & """ " &
                           "FakturaArtikliMjera=""" & _FakturaArtikliMjera.ToString & """ " &
                           "FakturaArtikliKataloski=""" & _FakturaArtikliKataloski.ToString & """ " &
                           "FakturaArtikliRabatKN=""" & _FakturaArtikliRabatKN.ToString & """ " &
                           "FakturaArtikliRabatPosto=""" & _FakturaArtikliRabatPosto.ToString & """ " &
                           "FakturaArtikliPopust=""" & _FakturaArtikliPopust.ToString & """ " &
                           "FakturaArtikliPopustPosto=""" & _FakturaArtikliPopustPosto.ToString & """ " &
                           "FakturaArtikliPoreznaStopa=""" & _FakturaArtikliPoreznaStopa.ToString & """ " &
                           "FakturaArtikliCijenaRabat=""" & _FakturaArtikliCijenaRabat.ToString & """ " &
                           "FakturaPotpisDirektora=""" & _FakturaPotpisDirektora.ToString & """ " &
                           "FakturaRobuPreuzeo=""" & _FakturaRobuPreuzeo.ToString & """ " &
                           "PotpisDirektor=""" & FormatXml(_PotpisDirektor) & """ " &
                           "RedniBrojeviArtikliFaktura=""" & _RedniBrojeviArtikliFaktura.ToString & """ " &
                           "FakturaFooterImeTvrtke=""" & _FakturaFooterImeTvrtke.ToString & """ " &
                           "FakturaFooterAdresa=""" & _FakturaFooterAdresa.ToString & """ " &
                           "FakturaFooterSjediste=""" & _FakturaFooterSjediste.ToString & """ " &
                           "FakturaFooterTelefon=""" & _FakturaFooterTelefon.ToString & """ " &
                           "FakturaFooterMobitel=""" & _FakturaFooterMobitel.ToString & """ " &
                           "FakturaFooterEmail=""" & _FakturaFooterEmail.ToString & """ " &
                           "FakturaFooterDrzava=""" & _FakturaFooterDrzava.ToString & """ " &
                           "FakturaFooterWeb=""" & _FakturaFooterWeb.ToString & """ " &
                           "FakturaFooterFax=""" & _FakturaFooterFax.ToString & """ " &
                           "FakturaFooterZiro=""" & _FakturaFooterZiro.ToString & """ " &
                           "FakturaFooterBanka=""" & _FakturaFooterBanka.ToString & """ " &
                           "FaktureIzradio=""" & _FaktureIzradio.ToString & """ " &
                           "FaktureIzradioTekst=""" & FormatXml(_FaktureIzradioTekst) & """ " &
                           "FakturePoslovnaJedinica=""" & _FakturePoslovnaJedinica.ToString & """ " &
                           "FakturePoslovnaJedinicaTekst=""" & FormatXml(_FakturePoslovnaJedinicaTekst) & """ " &
                           "FakturaFontNaslov=""" & DajFontString(8) & """ " &
                           "FakturaFontV=""" & DajFontString(2) & """ " &
                           "FakturaFontVNaziv=""" & DajFontString(22) & """ " &
                           "FakturaFontM=""" & DajFontString(3) & """ " &
                           "FakturaFontF=""" & DajFontString(5) & """ " &
                           "/>")
            ' This must close the root opened above, with nothing after it, or LoadXml rejects the
            ' document.
            str.AppendLine("</root>")
            ' Parsing the assembled text before saving means any malformed markup throws here. The
            ' target file is then never opened, and an existing template stays untouched.
            _xmlDocument.LoadXml(str.ToString)
            ' This is reached only after a successful parse. A bad path, a missing folder or
            ' denied access still throws here and ends up in the Catch.
            _xmlDocument.Save(file_name)
            ' The reset runs only on success, after which the field holds no document.
            _xmlDocument = Nothing

        Catch ex As Exception
            ' Every failure ends here, whether overflow, bad markup or a file error. The user sees
            ' only the message text. The exception is not rethrown; the caller gets 1 instead of 0.
            MsgBox(ex.Message)
            ' MsgBox is modal, so this 1 reaches the caller only after the user dismisses the
            ' message. Callers can tell success from failure only by comparing the result with 0,
            ' since the exception itself is discarded.
            Return 1
        End Try

    End Function
End Class
