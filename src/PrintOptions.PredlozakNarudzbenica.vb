Imports System.Drawing.Printing

Partial Public Class PrintOptions
  Implements System.ComponentModel.INotifyPropertyChanged

#Region "Print Narudzbenica"

  ''' <summary>
  ''' Writes every purchase-order print setting as attributes of a single Opcije element under root,
  ''' and replaces any file already at file_name. The result is 0, or 1 when the save fails.
  ''' </summary>
  Public Overloads Function SpremiPredlozakNarudzbenica(ByVal file_name As String) As Byte
    ' The function has no Return on its success path, so when Save finishes it falls through to
    ' End Function and Visual Basic returns the default Byte value 0. The only non-zero result is
    ' the 1 returned from the Catch block. A caller can therefore test the result against 1 to
    ' learn whether the file was written.
    Try
      ' _xmlDocument is set to Nothing only on the success path. After an error it still holds
      ' this new, unsaved document.
      _xmlDocument = New Xml.XmlDocument()

      ' The whole file is built as text in memory first and is only turned into a document
      ' afterwards. AppendLine ends each piece with Environment.NewLine, so the declaration, the
      ' root tags and the Opcije element each start on their own line before parsing.
      Dim sb As New System.Text.StringBuilder

      ' The declaration is part of the text, so the saved file keeps standalone="yes".
      sb.AppendLine("<?xml version=""1.0"" standalone=""yes""?>")
      ' XML allows only one root element, so the single Opcije element goes inside root. It
      ' carries every setting as an attribute, and XML forbids two attributes with the same name
      ' on one element. A new setting therefore needs a name that is not used yet, or LoadXml
      ' throws and nothing is saved. Some attribute names do not match their fields:
      ' NarudzbenicaFooterAlajn holds _NarudzbenicaFooterAlign, and
      ' NarudzbenicaFooterDodatniTekstAlajn holds _NarudzbenicaFooterDodatniTekstAlign. Code that
      ' reads the file must use the attribute names exactly as they are written here. Each
      ' name=value pair ends with a space to keep it apart from the next, and the final "/>"
      ' closes the element. The space before "=" in NarudzbenicaArtikliKolonaNabavnaCijena is
      ' valid XML and parses normally. Colour settings are written as four numbers separated by
      ' semicolons, in A, R, G, B order, so a colour with A=255, R=0, G=128, B=255 becomes
      ' "255;0;128;255".
      sb.AppendLine("<root>")

      ' Sizes go through Decimal.ToOACurrency, which scales by 10000 and rounds to four decimals;
      ' for example, 12.5 is written as "125000" and 0.12345 as "1235". Whoever reads the file has
      ' to divide by 10000 (Decimal.FromOACurrency). A value outside the Currency range throws an
      ' OverflowException, which ends up in the message box below.
      sb.AppendLine("<Opcije " & _
                    "NarudzbenicaLOGO=""" & Me._NarudzbenicaLOGO.ToString & """ " & _
                    "NarudzbenicaFooterDodatniRazmak=""" & Decimal.ToOACurrency(_NarudzbenicaFooterDodatniRazmak).ToString & """ " & _
                    "NarudzbenicaOIBPartnerLijevo=""" & Me._NarudzbenicaOIBPartnerLijevo.ToString & """ " & _
                    "NarudzbenicaArtikliSlika=""" & Me._NarudzbenicaArtikliSlika.ToString & """ " & _
                    "NarudzbenicaArtikliSlikaVisina=""" & Decimal.ToOACurrency(Me._NarudzbenicaArtikliSlikaVisina).ToString & """ " & _
                    "NarudzbenicaArtikliSlikaAutoSize=""" & Me._NarudzbenicaArtikliSlikaAutoSize.ToString & """ " & _
                    "NarudzbenicaArtikliSlikaPozicija=""" & Me._NarudzbenicaArtikliSlikaPozicija.ToString & """ " & _
                    "NarudzbenicaLOGO_DOLE=""" & Me._NarudzbenicaLOGO_DOLE.ToString & """ " & _
                    "NarudzbenicaDoleAutoLogoSize=""" & Me._NarudzbenicaDoleAutoLogoSize & """ " & _
                    "NarudzbenicaLogoDoleSirina=""" & Decimal.ToOACurrency(Me._NarudzbenicaLogoDoleSirina).ToString & """ " & _
                    "NarudzbenicaLogoDoleVisina=""" & Decimal.ToOACurrency(Me._NarudzbenicaLogoDoleVisina).ToString & """ " & _
                    "NarudzbeniceTekstIznadDatumaTekst=""" & FormatXml(_NarudzbeniceTekstIznadDatumaTekst) & """ " & _
                    "NarudzbeniceTekstIznadDatuma=""" & Me._NarudzbeniceTekstIznadDatuma.ToString & """ " & _
                    "NarudzbenicaMargineDesno=""" & Decimal.ToOACurrency(Me._NarudzbenicaMargineDesno).ToString & """ " & _
                    "NarudzbenicaMargineLijevo=""" & Decimal.ToOACurrency(Me._NarudzbenicaMargineLijevo).ToString & """ " & _
                    "NarudzbeniceIzradioTekst=""" & FormatXml(_NarudzbeniceIzradioTekst) & """ " & _
                    "NarudzbenicaRedosljedNazivSifra=""" & Me._NarudzbenicaRedosljedNazivSifra.ToString & """ " & _
                    "NarudzbeniceIzradio=""" & Me._NarudzbeniceIzradio.ToString & """ " & _
                    "NarudzbenicaMargine=""" & Me._NarudzbenicaMargine.ToString & """ " & _
                    "NarudzbenicaPECAT=""" & Me._NarudzbenicaPECAT.ToString & """ " & _
                    "NarudzbenicaPecatSirina=""" & Decimal.ToOACurrency(Me._NarudzbenicaPecatSirina).ToString & """ " & _
                    "NarudzbenicaPecatVisina=""" & Decimal.ToOACurrency(Me._NarudzbenicaPecatVisina).ToString & """ " & _
                    "NarudzbenicaAutoPecatSize=""" & Me._NarudzbenicaAutoPecatSize.ToString & """ " & _
                    "NarudzbenicaPecatPozicija=""" & Me._NarudzbenicaPecatPozicija.ToString & """ " & _
                    "NarudzbenicaFooterLinijaIznadWidth=""" & Me._NarudzbenicaFooterLinijaIznadWidth.ToString & """ " & _
                    "NarudzbenicaFooterLinijaIznadBoja=""" & Me._NarudzbenicaFooterLinijaIznadBoja.A.ToString & ";" & Me._NarudzbenicaFooterLinijaIznadBoja.R.ToString & ";" & Me._NarudzbenicaFooterLinijaIznadBoja.G.ToString & ";" & Me._NarudzbenicaFooterLinijaIznadBoja.B.ToString & """ " & _
                    "NarudzbenicaFooterLinijaIznad=""" & Me._NarudzbenicaFooterLinijaIznad.ToString & """ " & _
                    "NarudzbenicaFooterMBS=""" & Me._NarudzbenicaFooterMBS.ToString & """ " & _
                    "NarudzbenicaFooterOIB=""" & Me._NarudzbenicaFooterOIB.ToString & """ " & _
                    "NarudzbenicaFooterTemeljniKapital=""" & Me._NarudzbenicaFooterTemeljniKapital.ToString & """ " & _
                    "NarudzbenicaFooterOdgovornaOsoba=""" & Me._NarudzbenicaFooterOdgovornaOsoba.ToString & """ " & _
                    "NarudzbenicaHeaderOIB=""" & Me._NarudzbenicaHeaderOIB.ToString & """ " & _
                    "NarudzbenicaFooterAlajn=""" & Me._NarudzbenicaFooterAlign.ToString & """ " & _
                    "NarudzbenicaFooterDodatniTekst=""" & FormatXml(_NarudzbenicaFooterDodatniTekst) & """ " & _
                    "NarudzbenicaFooterDodatniTekstAlajn=""" & Me._NarudzbenicaFooterDodatniTekstAlign.ToString & """ " & _
                    "NarudzbenicaKolicinaDecimala=""" & Me._NarudzbenicaKolicinaDecimala.ToString & """ " & _
                    "NarudzbenicaFontDodatnoBoja=""" & Me._NarudzbenicaFontDodatnoBoja.A.ToString & ";" & Me._NarudzbenicaFontDodatnoBoja.R.ToString & ";" & Me._NarudzbenicaFontDodatnoBoja.G.ToString & ";" & Me._NarudzbenicaFontDodatnoBoja.B.ToString & """ " & _
                    "NarudzbenicaFontDodatno=""" & DajFontString(17) & """ " & _
                    "NarudzbenicaArtikliDodatnoCrta=""" & Me._NarudzbenicaArtikliDodatnoCrta.ToString & """ " & _
                    "NarudzbenicaArtikliDodatnoCrtaBoja=""" & Me._NarudzbenicaArtikliDodatnoCrtaBoja.A.ToString & ";" & Me._NarudzbenicaArtikliDodatnoCrtaBoja.R.ToString & ";" & Me._NarudzbenicaArtikliDodatnoCrtaBoja.G.ToString & ";" & Me._NarudzbenicaArtikliDodatnoCrtaBoja.B.ToString & """ " & _
                    "NarudzbenicaArtikliDodatnoCrtaSirina=""" & Decimal.ToOACurrency(Me._NarudzbenicaArtikliDodatnoCrtaSirina).ToString & """ " & _
                    "NarudzbenicaArtikliDodatno=""" & Me._NarudzbenicaArtikliDodatno.ToString & """ " & _
                    "NarudzbenicaArtikliKolonaNaziv=""" & FormatXml(_NarudzbenicaArtikliKolonaNaziv) & """ " & _
                    "NarudzbenicaArtikliKolonaNabavnaCijena =""" & FormatXml(_NarudzbenicaArtikliKolonaNabavnaCijena) & """ " & _
                    "NarudzbenicaTesktIspredDatuma=""" & FormatXml(_NarudzbenicaTesktIspredDatuma) & """ " & _
                    "NarudzbenicaTesktIspredDatumaBool=""" & Me._NarudzbenicaTesktIspredDatumaBool.ToString & """ " & _
                    "NarudzbenicaUkupnoBold=""" & Me._NarudzbenicaUkupnoBold.ToString & """ " & _
                    "NarudzbenicaHeaderLinijaIspodWidth=""" & Me._NarudzbenicaHeaderLinijaIspodWidth.ToString & """ " & _
                    "NarudzbenicaHeaderLinijaIspodBoja=""" & Me._NarudzbenicaHeaderLinijaIspodBoja.A.ToString & ";" & Me._NarudzbenicaHeaderLinijaIspodBoja.R.ToString & ";" & Me._NarudzbenicaHeaderLinijaIspodBoja.G.ToString & ";" & Me._NarudzbenicaHeaderLinijaIspodBoja.B.ToString & """ " & _
                    "NarudzbenicaHeaderLinijaIspod=""" & Me._NarudzbenicaHeaderLinijaIspod.ToString & """ " & _
                    "SjedisteDatumNarudzbenica=""" & Me._SjedisteDatumNarudzbenica.ToString & """ " & _
                    "NarudzbenicaPrimateljAlajn=""" & Me._NarudzbenicaPrimateljAlajn.ToString & """ " & _
                    "NaslovNarudzbenica=""" & FormatXml(_NaslovNarudzbenica) & """ " & _
                    "NarudzbenicaZaglavljeTekst=""" & Me._NarudzbenicaZaglavljeTekst.ToString & """ " & _
                    "NarudzbenicaAutoLogoSize=""" & Me._NarudzbenicaAutoLogoSize.ToString & """ " & _
                    "NarudzbenicaIspisNazivTvrtka=""" & Me._NarudzbenicaIspisNazivTvrtka.ToString & """ " & _
                    "NarudzbenicaIspisAdresaTvrtka=""" & Me._NarudzbenicaIspisAdresaTvrtka.ToString & """ " & _
                    "NarudzbenicaIspisSjedisteTvrtka=""" & Me._NarudzbenicaIspisSjedisteTvrtka.ToString & """ " & _
                    "NarudzbenicaIspisSjedisteDrzava=""" & Me._NarudzbenicaIspisSjedisteDrzava.ToString & """ " & _
                    "NarudzbenicaIspisMBTvrtke=""" & Me._NarudzbenicaIspisMBTvrtke.ToString & """ " & _
                    "NarudzbenicaIspisZiroTvrtka=""" & Me._NarudzbenicaIspisZiroTvrtka.ToString & """ " & _
                    "NarudzbenicaIspisKontaktTvrtka=""" & Me._NarudzbenicaIspisKontaktTvrtka.ToString & """ " & _
                    "NarudzbenicaIspisFax=""" & Me._NarudzbenicaIspisFax.ToString & """ " & _
                    "NarudzbenicaIspisMail=""" & Me._NarudzbenicaIspisMail.ToString & """ " & _
                    "NarudzbenicaIspisTelefon=""" & Me._NarudzbenicaIspisTelefon.ToString & """ " & _
                    "NarudzbenicaIspisMobitel=""" & Me._NarudzbenicaIspisMobitel.ToString & """ " & _
                    "NarudzbenicaZaglavljeLogo=""" & Me._NarudzbenicaZaglavljeLogo.ToString & """ " & _
                    "NarudzbenicaFooterLogo=""" & Me._NarudzbenicaFooterLogo.ToString & """ " & _
                    "NarudzbenicaGraniceGore=""" & Me._NarudzbenicaGraniceGore.ToString & """ " & _
                    "NarudzbenicaGraniceTop=""" & Me._NarudzbenicaGraniceTop.ToString & """ " & _
                    "NarudzbenicaGraniceRubovi=""" & Me._NarudzbenicaGraniceRubovi.ToString & """ " & _
                    "NarudzbenicaGraniceDole=""" & Me._NarudzbenicaGraniceDole.ToString & """ " & _
                    "NarudzbenicaGraniceArtikli=""" & Me._NarudzbenicaGraniceArtikli.ToString & """ " & _
                    "NarudzbenicaIspisBanka=""" & Me._NarudzbenicaIspisBanka.ToString & """ " & _
                    "NarudzbenicaNaslovValutaPlacanja=""" & Me._NarudzbenicaNaslovValutaPlacanja.ToString & """ " & _
                    "NarudzbenicaArtikliSirina=""" & Decimal.ToOACurrency(Me._NarudzbenicaArtikliSirina).ToString & """ " & _
                    "NarudzbenicaDonjaSirina=""" & Decimal.ToOACurrency(Me._NarudzbenicaDonjaSirina).ToString & """ " & _
                    "NarudzbenicaRuboviSirina=""" & Decimal.ToOACurrency(Me._NarudzbenicaRuboviSirina).ToString & """ " & _
                    "NarudzbenicaVrhSirina=""" & Decimal.ToOACurrency(Me._NarudzbenicaVrhSirina).ToString & """ " & _
                    "NarudzbenicaArtikliRazmak=""" & Decimal.ToOACurrency(Me._NarudzbenicaArtikliRazmak).ToString & """ " & _
                    "NarudzbenicaGornjaSirina=""" & Decimal.ToOACurrency(Me._NarudzbenicaGornjaSirina).ToString & """ " & _
                    "NarudzbenicaLogoSirina=""" & Decimal.ToOACurrency(Me._NarudzbenicaLogoSirina).ToString & """ " & _
                    "NarudzbenicaLogoVisina=""" & Decimal.ToOACurrency(Me._NarudzbenicaLogoVisina).ToString & """ " & _
                    "NarudzbenicaRazmakNaslov=""" & Decimal.ToOACurrency(Me._NarudzbenicaRazmakNaslov).ToString & """ " & _
                    "NarudzbenicaRazmakNakonContent=""" & Decimal.ToOACurrency(Me._NarudzbenicaRazmakNakonContent).ToString & """ " & _
                    "IspisNarudzbenicaBojaRubovi=""" & Me._IspisNarudzbenicaBojaRubovi.A.ToString & ";" & Me._IspisNarudzbenicaBojaRubovi.R.ToString & ";" & Me._IspisNarudzbenicaBojaRubovi.G.ToString & ";" & Me._IspisNarudzbenicaBojaRubovi.B.ToString & """ " & _
                    "IspisNarudzbenicaBojaArtikli=""" & Me._IspisNarudzbenicaBojaArtikli.A.ToString & ";" & Me._IspisNarudzbenicaBojaArtikli.R.ToString & ";" & Me._IspisNarudzbenicaBojaArtikli.G.ToString & ";" & Me._IspisNarudzbenicaBojaArtikli.B.ToString & """ " & _
                    "IspisNarudzbenicaBojaDole=""" & Me._IspisNarudzbenicaBojaDole.A.ToString & ";" & Me._IspisNarudzbenicaBojaDole.R.ToString & ";" & Me._IspisNarudzbenicaBojaDole.G.ToString & ";" & Me._IspisNarudzbenicaBojaDole.B.ToString & """ " & _
                    "IspisNarudzbenicaBojaGore=""" & Me._IspisNarudzbenicaBojaGore.A.ToString & ";" & Me._IspisNarudzbenicaBojaGore.R.ToString & ";" & Me._IspisNarudzbenicaBojaGore.G.ToString & ";" & Me._IspisNarudzbenicaBojaGore.B.ToString & """ " & _
                    "IspisNarudzbenicaBojaVrh=""" & Me._IspisNarudzbenicaBojaVrh.A.ToString & ";" & Me._IspisNarudzbenicaBojaVrh.R.ToString & ";" & Me._IspisNarudzbenicaBojaVrh.G.ToString & ";" & Me._IspisNarudzbenicaBojaVrh.B.ToString & """ " & _
                    "NarudzbenicaBojaHeader=""" & Me._NarudzbenicaBojaHeader.A.ToString & ";" & Me._NarudzbenicaBojaHeader.R.ToString & ";" & Me._NarudzbenicaBojaHeader.G.ToString & ";" & Me._NarudzbenicaBojaHeader.B.ToString & """ " & _
                    "NarudzbenicaBojaFooter=""" & Me._NarudzbenicaBojaFooter.A.ToString & ";" & Me._NarudzbenicaBojaFooter.R.ToString & ";" & Me._NarudzbenicaBojaFooter.G.ToString & ";" & Me._NarudzbenicaBojaFooter.B.ToString & """ " & _
                    "NarudzbenicaBojaContent=""" & Me._NarudzbenicaBojaContent.A.ToString & ";" & Me._NarudzbenicaBojaContent.R.ToString & ";" & Me._NarudzbenicaBojaContent.G.ToString & ";" & Me._NarudzbenicaBojaContent.B.ToString & """ " & _
                    "NarudzbenicaBojaNaslov=""" & Me._NarudzbenicaBojaNaslov.A.ToString & ";" & Me._NarudzbenicaBojaNaslov.R.ToString & ";" & Me._NarudzbenicaBojaNaslov.G.ToString & ";" & Me._NarudzbenicaBojaNaslov.B.ToString & """ " & _
                    "NarudzbenicaArtikliSifra=""" & Me._NarudzbenicaArtikliSifra.ToString & """ " & _
                    "NarudzbenicaArtikliMjera=""" & Me._NarudzbenicaArtikliMjera.ToString & """ " & _
                    "NarudzbenicaArtikliKataloski=""" & Me._NarudzbenicaArtikliKataloski.ToString & """ " & _
                    "NarudzbenicaArtikliRbr=""" & Me._NarudzbenicaArtikliRbr.ToString & """ " & _
                    "NarudzbenicaArtikliNabavnaCijena=""" & Me._NarudzbenicaArtikliNabavnaCijena.ToString & """ " & _
                    "NarudzbenicaArtikliIznos=""" & Me._NarudzbenicaArtikliIznos.ToString & """ " & _
                    "NarudzbenicaPotpisDirektora=""" & Me._NarudzbenicaPotpisDirektora.ToString & """ " & _
                    "NarudzbenicaFooterImeTvrtke=""" & Me._NarudzbenicaFooterImeTvrtke.ToString & """ " & _
                    "NarudzbenicaFooterAdresa=""" & Me._NarudzbenicaFooterAdresa.ToString & """ " & _
                    "NarudzbenicaFooterSjediste=""" & Me._NarudzbenicaFooterSjediste.ToString & """ " & _
                    "NarudzbenicaFooterTelefon=""" & Me._NarudzbenicaFooterTelefon.ToString & """ " & _
                    "NarudzbenicaFooterMobitel=""" & Me._NarudzbenicaFooterMobitel.ToString & """ " & _
                    "NarudzbenicaFooterEmail=""" & Me._NarudzbenicaFooterEmail.ToString & """ " & _
                    "NarudzbenicaFooterDrzava=""" & Me._NarudzbenicaFooterDrzava.ToString & """ " & _
                    "NarudzbenicaFooterWeb=""" & Me._NarudzbenicaFooterWeb.ToString & """ " & _
                    "NarudzbenicaFooterFax=""" & Me._NarudzbenicaFooterFax.ToString & """ " & _
                    "NarudzbenicaFontNaslov=""" & DajFontString(18) & """ " & _
                    "NarudzbenicaFontV=""" & DajFontString(19) & """ " & _
                    "NarudzbenicaFontVNaziv=""" & DajFontString(25) & """ " & _
                    "NarudzbenicaFontM=""" & DajFontString(20) & """ " & _
                    "NarudzbenicaFontF=""" & DajFontString(21) & """ " & _
                    "/>")

      ' The root element must be closed, or parsing fails.
      sb.AppendLine("</root>")


      ' Parsing the built text before saving checks that it is well-formed XML, so a stray quote,
      ' '<' or '&' throws here and no file is written at all, rather than a broken file being left
      ' on disk.
      Me._xmlDocument.LoadXml(sb.ToString)
      ' The document is saved only after it has been fully built and parsed, so a failure earlier
      ' in the method leaves the existing file untouched.
      Me._xmlDocument.Save(file_name)
      ' Reaching this line means Save returned without throwing, so the file has been written.
      ' After this the field holds no document, and control falls through to the implicit result
      ' 0.
      Me._xmlDocument = Nothing

    Catch ex As Exception
      ' Every error, whether overflow, malformed XML or a failed file write, is reported only as
      ' its message text. It is not rethrown, so the caller gets no exception, only the result 1.
      MsgBox(ex.Message)
      ' This is the only explicit Return in the function. MsgBox shows the message modally, so the
      ' value 1 reaches the caller only after the user closes the box.
      Return 1
    End Try
  End Function


#End Region


End Class
