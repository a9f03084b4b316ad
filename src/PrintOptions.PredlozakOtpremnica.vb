' Builds an XML file of delivery-note print settings from the fields of this part of PrintOptions.
' SpremiPredlozakOtpremnica first writes the whole document as text in a StringBuilder. It then
' gives that text to the class field _xmlDocument to parse and save, so the XML is only checked
' for well-formedness at the parse step. Decimal sizes are written as scaled 64-bit integers,
' colours as four semicolon-separated components, and fonts as whatever DajFontString returns for
' a numeric argument. The _xmlDocument field is replaced at the start of every call and set to
' Nothing after a successful save.
Imports System.Xml

Partial Public Class PrintOptions
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Writes every delivery-note print setting as attributes of a single Opcije element under root
    ''' and saves it to file_name, replacing any file already at that path. Any failure, whether
    ''' while building, parsing or writing, is shown in a message box, and the function then
    ''' returns 1 instead of 0.
    ''' </summary>
    Public Function SpremiPredlozakOtpremnica(file_name As String) As Byte
        ' The Try covers every step: building the string, each Decimal.ToOACurrency and
        ' DajFontString call, parsing and saving. An exception from any of them goes to the single
        ' Catch below, and whatever work came before it is simply dropped.
        Try
            ' A fresh XmlDocument replaces whatever the shared field held before, so a document
            ' left over from an earlier failed call is discarded here. The field is then used only
            ' for the LoadXml and Save calls further down.
            _xmlDocument = New XmlDocument
            ' The document is built as one long string rather than through XmlDocument node
            ' methods. Because of that, nothing checks the markup until LoadXml runs. A mistake in
            ' the text only shows up there, as an XmlException handled by the Catch.
            Dim xml As New System.Text.StringBuilder
            ' The declaration has no encoding attribute. When Save later writes to a file path, it
            ' takes its declaration from this parsed node, so the standalone="yes" flag carries
            ' through to the saved file.
            xml.AppendLine("<?xml version=""1.0"" standalone=""yes""?>")
            ' All settings live in one Opcije element under this root. Code that reads the file
            ' back therefore has to look for attributes of root/Opcije rather than for child
            ' elements.
            xml.AppendLine("<root>")
            ' The With block only shortens the single AppendLine call inside it. It adds no other
            ' state or behaviour.
            With xml
                ' Each attribute is written as name="value" followed by one space, and the last
                ' one closes with a quote and " />". Attribute names must be unique in the
                ' element, because a repeated name makes LoadXml throw. Values added with plain
                ' ToString are not passed through FormatXml, so a value containing a quote,
                ' ampersand or less-than sign would make the text ill-formed. Decimal.ToOACurrency
                ' scales by 10000 and rounds to four places: 2.5 becomes 25000 and 0.12345 becomes
                ' 1235. The written number therefore has no decimal separator. Colours are written
                ' as A;R;G;B, so opaque red gives "255;255;0;0".
                .AppendLine("<Opcije NaslovOtpremnicaMalo=""" & FormatXml(_NaslovOtpremnicaMalo) & """ " _
                            & "OtpremnicaFooterDodatniRazmak=""" & Decimal.ToOACurrency(_OtpremnicaFooterDodatniRazmak).ToString & """ " _
                            & "OtpremnicaOIBPartnerLijevo=""" & _OtpremnicaOIBPartnerLijevo.ToString & """ " _
                            & "OtpremnicaArtikliSlika=""" & _OtpremnicaArtikliSlika.ToString & """ " _
                            & "OtpremnicaArtikliSlikaVisina=""" & Decimal.ToOACurrency(_OtpremnicaArtikliSlikaVisina).ToString & """ " _
                            & "OtpremnicaArtikliSlikaAutoSize=""" & _OtpremnicaArtikliSlikaAutoSize.ToString & """ " _
                            & "OtpremnicaArtikliSlikaPozicija=""" & _OtpremnicaArtikliSlikaPozicija.ToString & """ " _
                            & "OtpremnicaLOGO_DOLE=""" & _OtpremnicaLOGO_DOLE.ToString & """ " _
                            & "OtpremnicaDoleAutoLogoSize=""" & _OtpremnicaDoleAutoLogoSize & """ " _
                            & "OtpremnicaLogoDoleSirina=""" & Decimal.ToOACurrency(_OtpremnicaLogoDoleSirina).ToString & """ " _
                            & "OtpremnicaLogoDoleVisina=""" & Decimal.ToOACurrency(_OtpremnicaLogoDoleVisina).ToString & """ " _
                            & "OtpremniceTekstIznadDatumaTekst=""" & FormatXml(_OtpremniceTekstIznadDatumaTekst) & """ " _
                            & "OtpremniceTekstIznadDatuma=""" & _OtpremniceTekstIznadDatuma.ToString & """ " _
                            & "OtpremniceIzradioTekst=""" & FormatXml(_OtpremniceIzradioTekst) & """ " _
                            & "OtpremniceIzradio=""" & _OtpremniceIzradio.ToString & """ " _
                            & "OtpremnicaIspisDostavljac=""" & _OtpremnicaIspisDostavljac.ToString & """ " _
                            & "OtpremnicaIspisDostavljacLinija=""" & _OtpremnicaIspisDostavljacLinija.ToString & """ " _
                            & "OtpremnicaIspisDostavljacBold=""" & _OtpremnicaIspisDostavljacBold.ToString & """ " _
                            & "OtpremnicaIspisVozilo=""" & _OtpremnicaIspisVozilo.ToString & """ " _
                            & "OtpremnicaIspisVoziloLinija=""" & _OtpremnicaIspisVoziloLinija.ToString & """ " _
                            & "OtpremnicaIspisVoziloBold=""" & _OtpremnicaIspisVoziloBold.ToString & """ " _
                            & "OtpremnicaIspisSlovima=""" & _OtpremnicaIspisSlovima.ToString & """ " _
                            & "OtpremnicaDvostrukiIspis=""" & _OtpremnicaDvostrukiIspis.ToString & """ " _
                            & "OtpremnicaDvostrukiIspisCrta=""" & _OtpremnicaDvostrukiIspisCrta.ToString & """ " _
                            & "OtpremnicaDvostrukiIspisFooter=""" & _OtpremnicaDvostrukiIspisFooter.ToString & """ " _
                            & "OtpremnicaDvostrukiIspisHeader=""" & _OtpremnicaDvostrukiIspisHeader.ToString & """ " _
                            & "OtpremnicaRedosljedNazivSifra=""" & _OtpremnicaRedosljedNazivSifra.ToString & """ " _
                            & "OtpremnicaTekstPrijeArtikala=""" & FormatXml(_OtpremnicaTekstPrijeArtikala) & """ " _
                            & "OtpremnicaPECAT=""" & _OtpremnicaPECAT.ToString & """ " _
                            & "OtpremnicaMargine=""" & _OtpremnicaMargine.ToString & """ " _
                            & "OtpremnicaMargineDesno=""" & Decimal.ToOACurrency(_OtpremnicaMargineDesno).ToString & """ " _
                            & "OtpremnicaMargineLijevo=""" & Decimal.ToOACurrency(_OtpremnicaMargineLijevo).ToString & """ " _
                            & "OtpremnicaPecatSirina=""" & Decimal.ToOACurrency(_OtpremnicaPecatSirina).ToString & """ " _
                            & "OtpremnicaPecatVisina=""" & Decimal.ToOACurrency(_OtpremnicaPecatVisina).ToString & """ " _
                            & "OtpremnicaAutoPecatSize=""" & _OtpremnicaAutoPecatSize.ToString & """ " _
                            & "OtpremnicaPecatPozicija=""" & _OtpremnicaPecatPozicija.ToString & """ " _
                            & "NaslovDostavnica=""" & FormatXml(_NaslovDostavnica) & """ " _
                            & "OtpremnicaFooterMBS=""" & _OtpremnicaFooterMBS.ToString & """ " _
                            & "OtpremnicaFooterOIB=""" & _OtpremnicaFooterOIB.ToString & """ " _
                            & "OtpremnicaFooterTemeljniKapital=""" & _OtpremnicaFooterTemeljniKapital.ToString & """ " _
                            & "OtpremnicaFooterOdgovornaOsoba=""" & _OtpremnicaFooterOdgovornaOsoba.ToString & """ " _
                            & "OtpremnicaHeaderOIB=""" & _OtpremnicaHeaderOIB.ToString & """ " _
                            & "OtpremnicaFooterAlajn=""" & _OtpremnicaFooterAlign.ToString & """ " _
                            & "OtpremnicaFooterDodatniTekst=""" & FormatXml(_OtpremnicaFooterDodatniTekst) & """ " _
                            & "OtpremnicaFooterDodatniTekstAlajn=""" & _OtpremnicaFooterDodatniTekstAlign.ToString & """ " _
                            & "OtpremnicaKolicinaDecimala=""" & _OtpremnicaKolicinaDecimala.ToString & """ " _
                            & "OtpremnicaCijenaDecimala=""" & _OtpremnicaCijenaDecimala.ToString & """ " _
                            & "OtpremnicaFontDodatnoBoja=""" & _OtpremnicaFontDodatnoBoja.A.ToString & ";" & _OtpremnicaFontDodatnoBoja.R.ToString & ";" & _OtpremnicaFontDodatnoBoja.G.ToString & ";" & _OtpremnicaFontDodatnoBoja.B.ToString & """ " _
                            & "OtpremnicaFontDodatno=""" & DajFontString(16) & """ " _
                            & "OtpremnicaArtikliDodatnoCrta=""" & _OtpremnicaArtikliDodatnoCrta.ToString & """ " _
                            & "OtpremnicaArtikliDodatnoCrtaBoja=""" & _OtpremnicaArtikliDodatnoCrtaBoja.A.ToString & ";" & _OtpremnicaArtikliDodatnoCrtaBoja.R.ToString & ";" & _OtpremnicaArtikliDodatnoCrtaBoja.G.ToString & ";" & _OtpremnicaArtikliDodatnoCrtaBoja.B.ToString & """ " _
                            & "OtpremnicaArtikliDodatnoCrtaSirina=""" & Decimal.ToOACurrency(_OtpremnicaArtikliDodatnoCrtaSirina).ToString & """ " _
                            & "OtpremnicaArtikliDodatno=""" & _OtpremnicaArtikliDodatno.ToString & """ " _
                            & "OtpremnicaTesktIspredDatuma=""" & FormatXml(_OtpremnicaTesktIspredDatuma) & """ " _
                            & "OtpremnicaTesktIspredDatumaBool=""" & _OtpremnicaTesktIspredDatumaBool.ToString & """ " _
                            & "OtpremnicaUkupnoBold=""" & _OtpremnicaUkupnoBold.ToString & """ " _
                            & "OtpremnicaPrimateljAlajn=""" & _OtpremnicaPrimateljAlajn.ToString & """ " _
                            & "OtpremnicaRazmakZaglavljePrimatelj=""" & Decimal.ToOACurrency(_OtpremnicaRazmakZaglavljePrimatelj).ToString & """ " _
                            & "OtpremnicaRazmakNaslov=""" & Decimal.ToOACurrency(_OtpremnicaRazmakNaslov).ToString & """ " _
                            & "OtpremnicaRazmakNakonContent=""" & Decimal.ToOACurrency(_OtpremnicaRazmakNakonContent).ToString & """ " _
                            & "OtpremnicaTXTDodatni=""" & FormatXml(_OtpremnicaTXTDodatni) & """ " _
                            & "OtpremnicaAutoLogoSize=""" & _OtpremnicaAutoLogoSize.ToString & """ " _
                            & "OtpremnicaZaglavljeTekst=""" & _OtpremnicaZaglavljeTekst.ToString & """ " _
                            & "OtpremnicaIspisNazivTvrtka=""" & _OtpremnicaIspisNazivTvrtka.ToString & """ " _
                            & "OtpremnicaIspisAdresaTvrtka=""" & _OtpremnicaIspisAdresaTvrtka.ToString & """ " _
                            & "OtpremnicaIspisSjedisteTvrtka=""" & _OtpremnicaIspisSjedisteTvrtka.ToString & """ " _
                            & "OtpremnicaIspisSjedisteDrzava=""" & _OtpremnicaIspisSjedisteDrzava.ToString & """ " _
                            & "OtpremnicaIspisMBTvrtke=""" & _OtpremnicaIspisMBTvrtke.ToString & """ " _
                            & "OtpremnicaIspisZiroTvrtka=""" & _OtpremnicaIspisZiroTvrtka.ToString & """ " _
                            & "OtpremnicaIspisKontaktTvrtka=""" & _OtpremnicaIspisKontaktTvrtka.ToString & """ " _
                            & "OtpremnicaIspisTelefon=""" & _OtpremnicaIspisTelefon.ToString & """ " _
                            & "OtpremnicaIspisMail=""" & _OtpremnicaIspisMail.ToString & """ " _
                            & "OtpremnicaIspisMobitel=""" & _OtpremnicaIspisMobitel.ToString & """ " _
                            & "OtpremnicaIspisFax=""" & _OtpremnicaIspisFax.ToString & """ " _
                            & "OtpremnicaZaglavljeLogo=""" & _OtpremnicaZaglavljeLogo.ToString & """ " _
                            & "OtpremnicaFooterLogo=""" & _OtpremnicaFooterLogo.ToString & """ " _
                            & "OtpremnicaGraniceGore=""" & _OtpremnicaGraniceGore.ToString & """ " _
                            & "OtpremnicaGraniceTop=""" & _OtpremnicaGraniceTop.ToString & """ " _
                            & "OtpremnicaGraniceRubovi=""" & _OtpremnicaGraniceRubovi.ToString & """ " _
                            & "OtpremnicaGraniceDole=""" & _OtpremnicaGraniceDole.ToString & """ " _
                            & "OtpremnicaGraniceArtikli=""" & _OtpremnicaGraniceArtikli.ToString & """ " _
                            & "OtpremnicaIspisBanka=""" & _OtpremnicaIspisBanka.ToString & """ " _
                            & "OtpremnicaDonjaSirina=""" & Decimal.ToOACurrency(_OtpremnicaDonjaSirina).ToString & """ " _
                            & "OtpremnicaGornjaSirina=""" & Decimal.ToOACurrency(_OtpremnicaGornjaSirina).ToString & """ " _
                            & "OtpremnicaArtikliRazmak=""" & Decimal.ToOACurrency(_OtpremnicaArtikliRazmak).ToString & """ " _
                            & "OtpremnicaVrhSirina=""" & Decimal.ToOACurrency(_OtpremnicaVrhSirina).ToString & """ " _
                            & "OtpremnicaArtikliSirina=""" & Decimal.ToOACurrency(_OtpremnicaArtikliSirina).ToString & """ " _
                            & "OtpremnicaRuboviSirina=""" & Decimal.ToOACurrency(_OtpremnicaRuboviSirina).ToString & """ " _
                            & "OtpremnicaArtikliSifra=""" & _OtpremnicaArtikliSifra.ToString & """ " _
                            & "OtpremnicaArtikliMjera=""" & _OtpremnicaArtikliMjera.ToString & """ " _
                            & "OtpremnicaArtikliKataloski=""" & _OtpremnicaArtikliKataloski.ToString & """ " _
                            & "OtpremnicaArtikliRabatKN=""" & _OtpremnicaArtikliRabatKN.ToString & """ " _
                            & "OtpremnicaArtikliRabatPosto=""" & _OtpremnicaArtikliRabatPosto.ToString & """ " _
                            & "OtpremnicaArtikliPopust=""" & _OtpremnicaArtikliPopust.ToString & """ " _
                            & "OtpremnicaArtikliPopustPosto=""" & _OtpremnicaArtikliPopustPosto.ToString & """ " _
                            & "OtpremnicaArtikliPoreznaStopa=""" & _OtpremnicaArtikliPoreznaStopa.ToString & """ " _
                            & "OtpremnicaHeaderLinijaIspodWidth=""" & _OtpremnicaHeaderLinijaIspodWidth.ToString & """ " _
                            & "OtpremnicaRobuPreuzeo=""" & _OtpremnicaRobuPreuzeo.ToString & """ " _
                            & "RedniBrojeviArtikliOtpremnica=""" & _RedniBrojeviArtikliOtpremnica.ToString & """ " _
                            & "SjedisteDatumOtpremnica=""" & _SjedisteDatumOtpremnica.ToString & """ " _
                            & "OtpremnicaLOGO=""" & _OtpremnicaLOGO.ToString & """ " _
                            & "OtpremnicaLogoSirina=""" & Decimal.ToOACurrency(_OtpremnicaLogoSirina).ToString & """ " _
                            & "OtpremnicaLogoVisina=""" & Decimal.ToOACurrency(_OtpremnicaLogoVisina).ToString & """ " _
                            & "OtpremnicaFooterImeTvrtke=""" & _OtpremnicaFooterImeTvrtke.ToString & """ " _
                            & "OtpremnicaFooterAdresa=""" & _OtpremnicaFooterAdresa.ToString & """ " _
                            & "OtpremnicaFooterSjediste=""" & _OtpremnicaFooterSjediste.ToString & """ " _
                            & "OtpremnicaFooterTelefon=""" & _OtpremnicaFooterTelefon.ToString & """ " _
                            & "OtpremnicaFooterMobitel=""" & _OtpremnicaFooterMobitel.ToString & """ " _
                            & "OtpremnicaFooterEmail=""" & _OtpremnicaFooterEmail.ToString & """ " _
                            & "OtpremnicaFooterDrzava=""" & _OtpremnicaFooterDrzava.ToString & """ " _
                            & "OtpremnicaFooterWeb=""" & _OtpremnicaFooterWeb.ToString & """ " _
                            & "OtpremnicaFooterFax=""" & _OtpremnicaFooterFax.ToString & """ " _
                            & "OtpremnicaFooterZiro=""" & _OtpremnicaFooterZiro.ToString & """ " _
                            & "OtpremnicaFooterBanka=""" & _OtpremnicaFooterBanka.ToString & """ " _
                            & "OtpremnicaHeaderLinijaIspod=""" & _OtpremnicaHeaderLinijaIspod.ToString & """ " _
                            & "OtpremnicaArtikliCijenaRabat=""" & _OtpremnicaArtikliCijenaRabat.ToString & """ " _
                            & "OtpremnicaPotpisDirektora=""" & _OtpremnicaPotpisDirektora.ToString & """ " _
                            & "OtpremnicaFontV=""" & DajFontString(10) & """ " _
                            & "OtpremnicaFontVNaziv=""" & DajFontString(24) & """ " _
                            & "OtpremnicaFontM=""" & DajFontString(11) & """ " _
                            & "OtpremnicaFontF=""" & DajFontString(12) & """ " _
                            & "OtpremnicaFontNaslov=""" & DajFontString(13) & """ " _
                            & "OtpremnicaFooterLinijaIznadBoja=""" & _OtpremnicaFooterLinijaIznadBoja.A.ToString & ";" & _OtpremnicaFooterLinijaIznadBoja.R.ToString & ";" & _OtpremnicaFooterLinijaIznadBoja.G.ToString & ";" & _OtpremnicaFooterLinijaIznadBoja.B.ToString & """ " _
                            & "OtpremnicaFooterLinijaIznad=""" & _OtpremnicaFooterLinijaIznad.ToString & """ " _
                            & "OtpremnicaFooterLinijaIznadWidth=""" & _OtpremnicaFooterLinijaIznadWidth.ToString & """ " _
                            & "IspisOtpremnicaBojaVrh=""" & _IspisOtpremnicaBojaVrh.A.ToString & ";" & _IspisOtpremnicaBojaVrh.R.ToString & ";" & _IspisOtpremnicaBojaVrh.G.ToString & ";" & _IspisOtpremnicaBojaVrh.B.ToString & """ " _
                            & "OtpremnicaBojaGore=""" & _OtpremnicaBojaGore.A.ToString & ";" & _OtpremnicaBojaGore.R.ToString & ";" & _OtpremnicaBojaGore.G.ToString & ";" & _OtpremnicaBojaGore.B.ToString & """ " _
                            & "IspisOtpremnicaBojaArtikli=""" & _IspisOtpremnicaBojaArtikli.A.ToString & ";" & _IspisOtpremnicaBojaArtikli.R.ToString & ";" & _IspisOtpremnicaBojaArtikli.G.ToString & ";" & _IspisOtpremnicaBojaArtikli.B.ToString & """ " _
                            & "IspisOtpremnicaBojaDole=""" & _IspisOtpremnicaBojaDole.A.ToString & ";" & _IspisOtpremnicaBojaDole.R.ToString & ";" & _IspisOtpremnicaBojaDole.G.ToString & ";" & _IspisOtpremnicaBojaDole.B.ToString & """ " _
                            & "IspisOtpremnicaBojaRubovi=""" & _IspisOtpremnicaBojaRubovi.A.ToString & ";" & _IspisOtpremnicaBojaRubovi.R.ToString & ";" & _IspisOtpremnicaBojaRubovi.G.ToString & ";" & _IspisOtpremnicaBojaRubovi.B.ToString & """ " _
                            & "OtpremnicaBojaHeader=""" & _OtpremnicaBojaHeader.A.ToString & ";" & _OtpremnicaBojaHeader.R.ToString & ";" & _OtpremnicaBojaHeader.G.ToString & ";" & _OtpremnicaBojaHeader.B.ToString & """ " _
                            & "OtpremnicaBojaContent=""" & _OtpremnicaBojaContent.A.ToString & ";" & _OtpremnicaBojaContent.R.ToString & ";" & _OtpremnicaBojaContent.G.ToString & ";" & _OtpremnicaBojaContent.B.ToString & """ " _
                            & "OtpremnicaBojaFooter=""" & _OtpremnicaBojaFooter.A.ToString & ";" & _OtpremnicaBojaFooter.R.ToString & ";" & _OtpremnicaBojaFooter.G.ToString & ";" & _OtpremnicaBojaFooter.B.ToString & """ " _
                            & "OtpremnicaBojaNaslov=""" & _OtpremnicaBojaNaslov.A.ToString & ";" & _OtpremnicaBojaNaslov.R.ToString & ";" & _OtpremnicaBojaNaslov.G.ToString & ";" & _OtpremnicaBojaNaslov.B.ToString & """ " _
                            & "OtpremnicaHeaderLinijaIspodBoja=""" & _OtpremnicaHeaderLinijaIspodBoja.A.ToString & ";" & _OtpremnicaHeaderLinijaIspodBoja.R.ToString & ";" & _OtpremnicaHeaderLinijaIspodBoja.G.ToString & ";" & _OtpremnicaHeaderLinijaIspodBoja.B.ToString & """" _
                            & " />")
            End With
            ' AppendLine adds a trailing newline after the closing tag. That is harmless, since
            ' the XML parser ignores whitespace after the root element.
            xml.AppendLine("</root>")
            ' Parsing is where well-formedness is finally checked. If there is a repeated
            ' attribute, a stray quote or ampersand in an unformatted value, or a missing closing
            ' quote, LoadXml throws before anything is written, so no partial file is created at
            ' file_name.
            Me._xmlDocument.LoadXml(xml.ToString)
            ' Save writes the parsed document to file_name. A missing folder, an invalid path or
            ' denied access throws here, after the document has been fully built and parsed, and
            ' the Catch handles it.
            Me._xmlDocument.Save(file_name)
            ' The field is cleared only on this success path. If Save or LoadXml throws, control
            ' skips this line and the field still holds the document created at the start of the
            ' call. After this line the function reaches End Function with no Return, so it
            ' returns the Byte default of 0.
            Me._xmlDocument = Nothing

        Catch ex As Exception
            ' Only the exception message is shown. The exception is not rethrown; the caller gets
            ' 1 instead of 0.
            MsgBox(ex.Message)
            ' The result is a Byte status, not a Boolean: 1 here and 0 from the implicit return on
            ' success. Callers must compare it with 0. Any text the user sees comes only from the
            ' message box above.
            Return 1
        End Try
    End Function

End Class
