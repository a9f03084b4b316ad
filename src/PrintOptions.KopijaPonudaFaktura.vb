' Copies a whole group of header, footer, logo, margin, colour and font settings from one document
' type to another within PrintOptions. PonudaUcitajOtpremnicu fills the Ponuda fields from the
' Otpremnica fields, PonudaUcitajFakturu fills them from the Faktura fields, and
' FakturaUcitajPonudu copies the Ponuda fields back onto the Faktura fields. Each method writes
' the private fields directly, one assignment per setting, so no property setter runs during the
' copy. Only the fields a method names are changed, and every other setting of the target keeps
' its value. Each method calls SpremiSettings(Nothing) once, after its last assignment, so that
' call sees the finished set of values.
Partial Public Class PrintOptions
    Implements System.ComponentModel.INotifyPropertyChanged

#Region "Ponude ucitaj otpremnicu na ponude"
    ''' <summary>
    ''' Overwrites the Ponuda settings with the current Otpremnica settings, field by field, and
    ''' then hands the result to SpremiSettings. Several Ponuda fields have no Otpremnica source
    ''' here: _PonudeIspisMaloprodaja, _PonudaIspisSlovima, _PonudaInozemniTecaj, the three
    ''' _PonudaFooterLinijaIznad fields and _PonudaNaslovValutaPlacanja. They keep whatever value
    ''' they held before, which may be left over from an earlier PonudaUcitajFakturu call.
    ''' </summary>
    Public Function PonudaUcitajOtpremnicu() As Byte
        ' Each line reads only an Otpremnica field and writes only a Ponuda field, and no target
        ' is read again later. The order of these assignments therefore doesn't affect the result,
        ' except that SpremiSettings must stay last.
        _PonudaFooterDodatniRazmak = _OtpremnicaFooterDodatniRazmak
        _PonudaArtikliSlika = _OtpremnicaArtikliSlika
        _PonudaArtikliSlikaVisina = _OtpremnicaArtikliSlikaVisina
        _PonudaArtikliSlikaAutoSize = _OtpremnicaArtikliSlikaAutoSize
        _PonudaArtikliSlikaPozicija = _OtpremnicaArtikliSlikaPozicija
        _PonudaLOGO_DOLE = _OtpremnicaLOGO_DOLE
        _PonudaDoleAutoLogoSize = _OtpremnicaDoleAutoLogoSize
        _PonudaLogoDoleSirina = _OtpremnicaLogoDoleSirina
        _PonudaLogoDoleVisina = _OtpremnicaLogoDoleVisina
        ' The Ponuda target and the Otpremnica source use the plural prefixes Ponude and
        ' Otpremnice here, unlike most neighbours. A search for fields beginning with _Ponuda or
        ' _Otpremnica misses this pair and the _PonudeIzradio pair below.
        _PonudeTekstIznadDatuma = _OtpremniceTekstIznadDatuma
        _PonudeTekstIznadDatumaTekst = _OtpremniceTekstIznadDatumaTekst
        _PonudaMargineDesno = _OtpremnicaMargineDesno
        _PonudaMargineLijevo = _OtpremnicaMargineLijevo
        _PonudeIzradio = _OtpremniceIzradio
        _PonudaIspisMobitel = _OtpremnicaIspisMobitel
        _PonudaIspisMail = _OtpremnicaIspisMail
        _PonudaIspisFax = _OtpremnicaIspisFax
        _PonudaIspisTelefon = _OtpremnicaIspisTelefon
        _PonudaRedosljedNazivSifra = _OtpremnicaRedosljedNazivSifra

        ' The overall margin is copied together with the left and right margins above. As a
        ' result, all three margin values of the Ponuda layout come from one source and can't mix
        ' with earlier Ponuda values.
        _PonudaMargine = _OtpremnicaMargine
        _PonudaFooterMBS = _OtpremnicaFooterMBS
        _PonudaFooterOIB = _OtpremnicaFooterOIB
        _PonudaHeaderOIB = _OtpremnicaHeaderOIB
        _PonudaFooterIBAN = _OtpremnicaFooterIBAN
        _PonudaHeaderIBAN = _OtpremnicaHeaderIBAN

        _PonudaFooterTemeljniKapital = _OtpremnicaFooterTemeljniKapital
        _PonudaFooterOdgovornaOsoba = _OtpremnicaFooterOdgovornaOsoba
        _PonudaLOGO = _OtpremnicaLOGO
        _PonudaFooterAlign = _OtpremnicaFooterAlign
        _PonudaFooterDodatniTekst = _OtpremnicaFooterDodatniTekst
        _PonudaFooterDodatniTekstAlign = _OtpremnicaFooterDodatniTekstAlign
        _PonudaKolicinaDecimala = _OtpremnicaKolicinaDecimala
        _PonudaCijenaDecimala = _OtpremnicaCijenaDecimala
        _PonudaUkupnoBold = _OtpremnicaUkupnoBold
        _PonudaHeaderLinijaIspodWidth = _OtpremnicaHeaderLinijaIspodWidth
        _PonudaHeaderLinijaIspodBoja = _OtpremnicaHeaderLinijaIspodBoja
        _PonudaHeaderLinijaIspod = _OtpremnicaHeaderLinijaIspod
        ' The document name comes after SjedisteDatum in both of these fields rather than before
        ' it, so rename or search by prefix must handle this pair by hand.
        _SjedisteDatumPonuda = _SjedisteDatumOtpremnica
        _PonudaPrimateljAlajn = _OtpremnicaPrimateljAlajn
        _PonudaTXTDodatni = _OtpremnicaTXTDodatni
        _PonudaZaglavljeTekst = _OtpremnicaZaglavljeTekst
        _PonudaAutoLogoSize = _OtpremnicaAutoLogoSize

        _PonudaIspisNazivTvrtka = _OtpremnicaIspisNazivTvrtka
        _PonudaOIBPartnerLijevo = _OtpremnicaOIBPartnerLijevo
        _PonudaIspisAdresaTvrtka = _OtpremnicaIspisAdresaTvrtka
        _PonudaIspisSjedisteTvrtka = _OtpremnicaIspisSjedisteTvrtka
        _PonudaIspisSjedisteDrzava = _OtpremnicaIspisSjedisteDrzava
        _PonudaIspisMBTvrtke = _OtpremnicaIspisMBTvrtke
        _PonudaIspisZiroTvrtka = _OtpremnicaIspisZiroTvrtka
        _PonudaIspisKontaktTvrtka = _OtpremnicaIspisKontaktTvrtka
        ' The header and footer logo settings are copied here, next to the logo image, size and
        ' auto-size fields set above. A Ponuda printout therefore takes the Otpremnica logo choice
        ' as a complete set.
        _PonudaZaglavljeLogo = _OtpremnicaZaglavljeLogo
        _PonudaFooterLogo = _OtpremnicaFooterLogo

        ' All five border settings are copied, together with the matching width settings and
        ' colours further down. Borders, widths and colours in the Ponuda layout therefore always
        ' come from the same source.
        _PonudaGraniceGore = _OtpremnicaGraniceGore
        _PonudaGraniceTop = _OtpremnicaGraniceTop
        _PonudaGraniceRubovi = _OtpremnicaGraniceRubovi
        _PonudaGraniceDole = _OtpremnicaGraniceDole
        _PonudaGraniceArtikli = _OtpremnicaGraniceArtikli
        _PonudaIspisBanka = _OtpremnicaIspisBanka

        _PonudaArtikliSirina = _OtpremnicaArtikliSirina
        _PonudaDonjaSirina = _OtpremnicaDonjaSirina
        _PonudaRuboviSirina = _OtpremnicaRuboviSirina
        _PonudaVrhSirina = _OtpremnicaVrhSirina
        _PonudaArtikliRazmak = _OtpremnicaArtikliRazmak
        _PonudaGornjaSirina = _OtpremnicaGornjaSirina
        _PonudaLogoSirina = _OtpremnicaLogoSirina
        _PonudaLogoVisina = _OtpremnicaLogoVisina
        _PonudaRazmakNaslov = _OtpremnicaRazmakNaslov
        _PonudaRazmakNakonContent = _OtpremnicaRazmakNakonContent
        _IspisPonudaBojaRubovi = _IspisOtpremnicaBojaRubovi
        _IspisPonudaBojaArtikli = _IspisOtpremnicaBojaArtikli
        _IspisPonudaBojaDole = _IspisOtpremnicaBojaDole
        ' The source here is _OtpremnicaBojaGore, which lacks the Ispis prefix its neighbouring
        ' colour fields carry. A pattern-based rename that maps _IspisOtpremnicaBoja* to
        ' _IspisPonudaBoja* would miss this line.
        _IspisPonudaBojaGore = _OtpremnicaBojaGore
        _IspisPonudaBojaVrh = _IspisOtpremnicaBojaVrh
        _PonudaBojaHeader = _OtpremnicaBojaHeader
        _PonudaBojaFooter = _OtpremnicaBojaFooter
        _PonudaBojaContent = _OtpremnicaBojaContent
        _PonudaBojaNaslov = _OtpremnicaBojaNaslov
        _PonudaArtikliSifra = _OtpremnicaArtikliSifra
        _PonudaArtikliMjera = _OtpremnicaArtikliMjera

        _PonudaArtikliKataloski = _OtpremnicaArtikliKataloski

        _PonudaArtikliRabatKN = _OtpremnicaArtikliRabatKN
        _PonudaArtikliRabatPosto = _OtpremnicaArtikliRabatPosto
        _PonudaArtikliPopust = _OtpremnicaArtikliPopust
        _PonudaArtikliPopustPosto = _OtpremnicaArtikliPopustPosto
        _PonudaArtikliPoreznaStopa = _OtpremnicaArtikliPoreznaStopa
        _PonudaArtikliCijenaRabat = _OtpremnicaArtikliCijenaRabat

        _PonudaPotpisDirektora = _OtpremnicaPotpisDirektora

        ' Here the document name sits at the end of the field name, _RedniBrojeviArtikli followed
        ' by Ponuda or Otpremnica, so this pair also falls outside a prefix search.
        _RedniBrojeviArtikliPonuda = _RedniBrojeviArtikliOtpremnica
        _PonudaFooterImeTvrtke = _OtpremnicaFooterImeTvrtke
        '-------------------------------------------------------------
        _PonudaFooterAdresa = _OtpremnicaFooterAdresa
        _PonudaFooterSjediste = _OtpremnicaFooterSjediste
        _PonudaFooterTelefon = _OtpremnicaFooterTelefon
        _PonudaFooterMobitel = _OtpremnicaFooterMobitel
        _PonudaFooterEmail = _OtpremnicaFooterEmail
        _PonudaFooterDrzava = _OtpremnicaFooterDrzava
        _PonudaFooterWeb = _OtpremnicaFooterWeb
        _PonudaFooterFax = _OtpremnicaFooterFax

        _PonudaFontNaslov = _OtpremnicaFontNaslov
        _PonudaFontV = _OtpremnicaFontV
        _PonudaFontVNaziv = _OtpremnicaFontVNaziv
        _PonudaFontM = _OtpremnicaFontM
        _PonudaFontF = _OtpremnicaFontF
        _PonudaFontDodatno = _OtpremnicaFontDodatno
        '-------------------------------------------------------------
        _PonudaPECAT = _OtpremnicaPECAT
        _PonudaPecatSirina = _OtpremnicaPecatSirina
        _PonudaPecatVisina = _OtpremnicaPecatVisina
        _PonudaAutoPecatSize = _OtpremnicaAutoPecatSize
        _PonudaPecatPozicija = _OtpremnicaPecatPozicija

        _PonudaArtikliDodatno = _OtpremnicaArtikliDodatno
        _PonudaArtikliDodatnoCrta = _OtpremnicaArtikliDodatnoCrta
        _PonudaArtikliDodatnoCrtaBoja = _OtpremnicaArtikliDodatnoCrtaBoja
        _PonudaArtikliDodatnoCrtaSirina = _OtpremnicaArtikliDodatnoCrtaSirina

        ' _PonudaFontDodatno was already set from this same field in the font block above, and
        ' nothing in between writes either field. This assignment leaves its value as it was, and
        ' it sits next to its colour, _PonudaFontDodatnoBoja.
        _PonudaFontDodatno = _OtpremnicaFontDodatno
        _PonudaFontDodatnoBoja = _OtpremnicaFontDodatnoBoja

        ' Runs only after every assignment, so SpremiSettings receives the complete new Ponuda
        ' set. Moving this call higher would hand it a mix of copied and old values. The argument
        ' passed is Nothing.
        SpremiSettings(Nothing)
    End Function
#End Region

#Region "Ponude ucitaj fakturu na ponude"
    ''' <summary>
    ''' Overwrites the Ponuda settings with the Faktura settings. Besides every pair that
    ''' PonudaUcitajOtpremnicu covers, it also fills _PonudeIspisMaloprodaja, _PonudaIspisSlovima,
    ''' _PonudaInozemniTecaj, the footer-line-above trio and _PonudaNaslovValutaPlacanja. After this
    ''' call those Ponuda fields match Faktura, whatever an Otpremnica copy left in them.
    ''' </summary>
    Public Function PonudaUcitajFakturu() As Byte

        _PonudaFooterDodatniRazmak = _FakturaFooterDodatniRazmak
        _PonudaArtikliSlika = _FakturaArtikliSlika
        _PonudaArtikliSlikaVisina = _FakturaArtikliSlikaVisina
        _PonudaArtikliSlikaAutoSize = _FakturaArtikliSlikaAutoSize
        _PonudaArtikliSlikaPozicija = _FakturaArtikliSlikaPozicija
        _PonudaLOGO_DOLE = _FakturaLOGO_DOLE
        _PonudaDoleAutoLogoSize = _FakturaDoleAutoLogoSize
        _PonudaLogoDoleSirina = _FakturaLogoDoleSirina
        _PonudaLogoDoleVisina = _FakturaLogoDoleVisina
        _PonudeTekstIznadDatuma = _FaktureTekstIznadDatuma
        _PonudeTekstIznadDatumaTekst = _FaktureTekstIznadDatumaTekst
        _PonudaMargineDesno = _FakturaMargineDesno
        _PonudaMargineLijevo = _FakturaMargineLijevo
        _PonudeIzradio = _FaktureIzradio
        _PonudaIspisMobitel = _FakturaIspisMobitel
        _PonudaIspisMail = _FakturaIspisMail
        _PonudaIspisFax = _FakturaIspisFax
        _PonudaIspisTelefon = _FakturaIspisTelefon
        ' The two names differ, Ponude…IspisMaloprodaja against Faktura…MaloprodajniNacin. This
        ' line and its reverse in FakturaUcitajPonudu are the only places in this file that link
        ' them.
        _PonudeIspisMaloprodaja = _FakturaMaloprodajniNacin
        _PonudaRedosljedNazivSifra = _FakturaRedosljedNazivSifra
        _PonudaIspisSlovima = _FakturaIspisSlovima

        ' Only the Faktura copy path sets _PonudaInozemniTecaj. After PonudaUcitajOtpremnicu, it
        ' keeps the value it had before that call.
        _PonudaInozemniTecaj = _FakturaInozemniTecaj

        _PonudaMargine = _FakturaMargine

        _PonudaFooterMBS = _FakturaFooterMBS
        _PonudaFooterOIB = _FakturaFooterOIB
        _PonudaHeaderOIB = _FakturaHeaderOIB

        _PonudaFooterIBAN = _FakturaFooterIBAN
        _PonudaHeaderIBAN = _FakturaHeaderIBAN

        _PonudaFooterTemeljniKapital = _FakturaFooterTemeljniKapital
        _PonudaFooterOdgovornaOsoba = _FakturaFooterOdgovornaOsoba
        _PonudaLOGO = _FakturaLOGO
        _PonudaFooterAlign = _FakturaFooterAlign
        _PonudaFooterDodatniTekst = _FakturaFooterDodatniTekst
        _PonudaFooterDodatniTekstAlign = _FakturaFooterDodatniTekstAlign
        _PonudaKolicinaDecimala = _FakturaKolicinaDecimala
        _PonudaCijenaDecimala = _FakturaCijenaDecimala
        _PonudaUkupnoBold = _FakturaUkupnoBold
        _PonudaHeaderLinijaIspodWidth = _FakturaHeaderLinijaIspodWidth
        _PonudaHeaderLinijaIspodBoja = _FakturaHeaderLinijaIspodBoja
        _PonudaHeaderLinijaIspod = _FakturaHeaderLinijaIspod
        ' Only the Faktura path copies the footer-line-above width, colour and flag. They sit next
        ' to the header-line-below trio, so both lines of the Ponuda layout take their settings
        ' from the same document type.
        _PonudaFooterLinijaIznadWidth = _FakturaFooterLinijaIznadWidth
        _PonudaFooterLinijaIznadBoja = _FakturaFooterLinijaIznadBoja
        _PonudaFooterLinijaIznad = _FakturaFooterLinijaIznad
        ' The Faktura side of this pair is _SjedisteDatumRacun, with Racun as the document name
        ' instead of Faktura.
        _SjedisteDatumPonuda = _SjedisteDatumRacun
        _PonudaPrimateljAlajn = _FakturaPrimateljAlajn
        ' The source is _RacunTXTDodatni, again under the Racun name, so a Faktura-prefix search
        ' won't find this pair.
        _PonudaTXTDodatni = _RacunTXTDodatni
        _PonudaZaglavljeTekst = _FakturaZaglavljeTekst
        _PonudaAutoLogoSize = _FakturaAutoLogoSize
        _PonudaIspisNazivTvrtka = _FakturaIspisNazivTvrtka
        _PonudaOIBPartnerLijevo = _FakturaOIBPartnerLijevo
        _PonudaIspisAdresaTvrtka = _FakturaIspisAdresaTvrtka
        _PonudaIspisSjedisteTvrtka = _FakturaIspisSjedisteTvrtka
        _PonudaIspisSjedisteDrzava = _FakturaIspisSjedisteDrzava
        _PonudaIspisMBTvrtke = _FakturaIspisMBTvrtke
        _PonudaIspisZiroTvrtka = _FakturaIspisZiroTvrtka
        _PonudaIspisKontaktTvrtka = _FakturaIspisKontaktTvrtka
        _PonudaZaglavljeLogo = _FakturaZaglavljeLogo
        _PonudaFooterLogo = _FakturaFooterLogo
        _PonudaGraniceGore = _FakturaGraniceGore
        _PonudaGraniceTop = _FakturaGraniceTop
        _PonudaGraniceRubovi = _FakturaGraniceRubovi
        _PonudaGraniceDole = _FakturaGraniceDole
        _PonudaGraniceArtikli = _FakturaGraniceArtikli
        _PonudaIspisBanka = _FakturaIspisBanka
        ' _PonudaNaslovValutaPlacanja is set only here and in the reverse method.
        ' PonudaUcitajOtpremnicu doesn't touch it.
        _PonudaNaslovValutaPlacanja = _FakturaNaslovValutaPlacanja
        _PonudaArtikliSirina = _FakturaArtikliSirina
        _PonudaDonjaSirina = _FakturaDonjaSirina
        _PonudaRuboviSirina = _FakturaRuboviSirina
        _PonudaVrhSirina = _FakturaVrhSirina
        _PonudaArtikliRazmak = _FakturaArtikliRazmak
        _PonudaGornjaSirina = _FakturaGornjaSirina
        _PonudaLogoSirina = _FakturaLogoSirina
        _PonudaLogoVisina = _FakturaLogoVisina
        _PonudaRazmakNaslov = _FakturaRazmakNaslov
        _PonudaRazmakNakonContent = _FakturaRazmakNakonContent
        _IspisPonudaBojaRubovi = _IspisFakturaBojaRubovi
        _IspisPonudaBojaArtikli = _IspisFakturaBojaArtikli
        _IspisPonudaBojaDole = _IspisFakturaBojaDole
        ' As in the Otpremnica copy, the source for _IspisPonudaBojaGore is _FakturaBojaGore,
        ' without the Ispis prefix.
        _IspisPonudaBojaGore = _FakturaBojaGore
        _IspisPonudaBojaVrh = _IspisFakturaBojaVrh
        _PonudaBojaHeader = _FakturaBojaHeader
        _PonudaBojaFooter = _FakturaBojaFooter
        _PonudaBojaContent = _FakturaBojaContent
        _PonudaBojaNaslov = _FakturaBojaNaslov
        _PonudaArtikliSifra = _FakturaArtikliSifra
        _PonudaArtikliMjera = _FakturaArtikliMjera
        _PonudaArtikliKataloski = _FakturaArtikliKataloski

        _PonudaArtikliRabatKN = _FakturaArtikliRabatKN
        _PonudaArtikliRabatPosto = _FakturaArtikliRabatPosto
        _PonudaArtikliPopust = _FakturaArtikliPopust
        _PonudaArtikliPopustPosto = _FakturaArtikliPopustPosto
        _PonudaArtikliPoreznaStopa = _FakturaArtikliPoreznaStopa
        _PonudaArtikliCijenaRabat = _FakturaArtikliCijenaRabat

        _PonudaPotpisDirektora = _FakturaPotpisDirektora
        _RedniBrojeviArtikliPonuda = _RedniBrojeviArtikliFaktura
        _PonudaFooterImeTvrtke = _FakturaFooterImeTvrtke
        '-------------------------------------------------------------
        _PonudaFooterAdresa = _FakturaFooterAdresa
        _PonudaFooterSjediste = _FakturaFooterSjediste

        _PonudaFooterTelefon = _FakturaFooterTelefon
        _PonudaFooterMobitel = _FakturaFooterMobitel
        _PonudaFooterEmail = _FakturaFooterEmail
        _PonudaFooterDrzava = _FakturaFooterDrzava
        _PonudaFooterWeb = _FakturaFooterWeb
        _PonudaFooterFax = _FakturaFooterFax

        _PonudaFontNaslov = _FakturaFontNaslov
        _PonudaFontV = _FakturaFontV
        _PonudaFontVNaziv = _FakturaFontVNaziv
        _PonudaFontM = _FakturaFontM
        _PonudaFontF = _FakturaFontF
        ' _PonudaFontDodatno is set here and again from the same source below, next to
        ' _PonudaFontDodatnoBoja. The second assignment doesn't change the value.
        _PonudaFontDodatno = _FakturaFontDodatno
        '-------------------------------------------------------------
        _PonudaPECAT = _FakturaPECAT
        _PonudaPecatSirina = _FakturaPecatSirina
        _PonudaPecatVisina = _FakturaPecatVisina
        _PonudaAutoPecatSize = _FakturaAutoPecatSize
        _PonudaPecatPozicija = _FakturaPecatPozicija

        _PonudaArtikliDodatno = _FakturaArtikliDodatno
        _PonudaArtikliDodatnoCrta = _FakturaArtikliDodatnoCrta
        _PonudaArtikliDodatnoCrtaBoja = _FakturaArtikliDodatnoCrtaBoja
        _PonudaArtikliDodatnoCrtaSirina = _FakturaArtikliDodatnoCrtaSirina

        _PonudaFontDodatno = _FakturaFontDodatno
        _PonudaFontDodatnoBoja = _FakturaFontDodatnoBoja

        ' Placed after the last assignment for the same reason as in PonudaUcitajOtpremnicu:
        ' SpremiSettings must see the whole Faktura-derived Ponuda set, not a partial one.
        SpremiSettings(Nothing)
    End Function
#End Region

#Region "Fakture ucitaj ponudu"
    ''' <summary>
    ''' Copies the Ponuda settings onto the Faktura fields, reversing each assignment in
    ''' PonudaUcitajFakturu. Copies in both directions overwrite rather than swap. Example: with
    ''' _FakturaCijenaDecimala = 2 and _PonudaCijenaDecimala = 4, PonudaUcitajFakturu makes both 2.
    ''' A following FakturaUcitajPonudu leaves both at 2, so the Ponuda value 4 is lost.
    ''' </summary>
    Public Function FakturaUcitajPonudu() As Byte
        _FakturaFooterDodatniRazmak = _PonudaFooterDodatniRazmak
        _FakturaArtikliSlika = _PonudaArtikliSlika
        _FakturaArtikliSlikaVisina = _PonudaArtikliSlikaVisina
        _FakturaArtikliSlikaAutoSize = _PonudaArtikliSlikaAutoSize
        _FakturaArtikliSlikaPozicija = _PonudaArtikliSlikaPozicija
        _FakturaLOGO_DOLE = _PonudaLOGO_DOLE
        _FakturaDoleAutoLogoSize = _PonudaDoleAutoLogoSize
        _FakturaLogoDoleSirina = _PonudaLogoDoleSirina
        _FakturaLogoDoleVisina = _PonudaLogoDoleVisina
        _FaktureTekstIznadDatuma = _PonudeTekstIznadDatuma
        _FaktureTekstIznadDatumaTekst = _PonudeTekstIznadDatumaTekst
        _FakturaMargineDesno = _PonudaMargineDesno
        _FakturaMargineLijevo = _PonudaMargineLijevo
        _FaktureIzradio = _PonudeIzradio
        _FakturaIspisMobitel = _PonudaIspisMobitel
        ' Fax is copied before Mail here, the reverse of their order in PonudaUcitajFakturu. The
        ' results are the same, because each line reads only a Ponuda field.
        _FakturaIspisFax = _PonudaIspisFax
        _FakturaIspisMail = _PonudaIspisMail
        _FakturaIspisTelefon = _PonudaIspisTelefon
        ' Reverse of the Maloprodaja pair: the Faktura field _FakturaMaloprodajniNacin takes
        ' _PonudeIspisMaloprodaja, despite the different names.
        _FakturaMaloprodajniNacin = _PonudeIspisMaloprodaja
        _FakturaRedosljedNazivSifra = _PonudaRedosljedNazivSifra
        _FakturaIspisSlovima = _PonudaIspisSlovima
        ' If the Ponuda fields were last filled by PonudaUcitajOtpremnicu, _PonudaInozemniTecaj
        ' and the other fields that call skips still hold older values. Those older values are
        ' written into the Faktura settings here.
        _FakturaInozemniTecaj = _PonudaInozemniTecaj
        _FakturaMargine = _PonudaMargine

        _FakturaFooterMBS = _PonudaFooterMBS
        _FakturaFooterOIB = _PonudaFooterOIB
        _FakturaHeaderOIB = _PonudaHeaderOIB

        _FakturaFooterIBAN = _PonudaFooterIBAN
        _FakturaHeaderIBAN = _PonudaHeaderIBAN

        _FakturaFooterTemeljniKapital = _PonudaFooterTemeljniKapital
        _FakturaFooterOdgovornaOsoba = _PonudaFooterOdgovornaOsoba
        _FakturaLOGO = _PonudaLOGO
        _FakturaFooterAlign = _PonudaFooterAlign
        _FakturaFooterDodatniTekst = _PonudaFooterDodatniTekst
        _FakturaFooterDodatniTekstAlign = _PonudaFooterDodatniTekstAlign
        _FakturaKolicinaDecimala = _PonudaKolicinaDecimala
        _FakturaCijenaDecimala = _PonudaCijenaDecimala
        _FakturaUkupnoBold = _PonudaUkupnoBold
        _FakturaHeaderLinijaIspodWidth = _PonudaHeaderLinijaIspodWidth
        _FakturaHeaderLinijaIspodBoja = _PonudaHeaderLinijaIspodBoja
        _FakturaHeaderLinijaIspod = _PonudaHeaderLinijaIspod
        _FakturaFooterLinijaIznadWidth = _PonudaFooterLinijaIznadWidth
        _FakturaFooterLinijaIznadBoja = _PonudaFooterLinijaIznadBoja
        _FakturaFooterLinijaIznad = _PonudaFooterLinijaIznad
        ' These targets use the Racun name: _SjedisteDatumRacun here and _RacunTXTDodatni two
        ' lines below. They receive the Ponuda values despite the naming difference.
        _SjedisteDatumRacun = _SjedisteDatumPonuda
        _FakturaPrimateljAlajn = _PonudaPrimateljAlajn
        _RacunTXTDodatni = _PonudaTXTDodatni
        _FakturaZaglavljeTekst = _PonudaZaglavljeTekst
        _FakturaAutoLogoSize = _PonudaAutoLogoSize
        _FakturaIspisNazivTvrtka = _PonudaIspisNazivTvrtka
        _FakturaOIBPartnerLijevo = _PonudaOIBPartnerLijevo
        _FakturaIspisAdresaTvrtka = _PonudaIspisAdresaTvrtka
        _FakturaIspisSjedisteTvrtka = _PonudaIspisSjedisteTvrtka
        _FakturaIspisSjedisteDrzava = _PonudaIspisSjedisteDrzava
        _FakturaIspisMBTvrtke = _PonudaIspisMBTvrtke
        _FakturaIspisZiroTvrtka = _PonudaIspisZiroTvrtka
        _FakturaIspisKontaktTvrtka = _PonudaIspisKontaktTvrtka
        _FakturaZaglavljeLogo = _PonudaZaglavljeLogo
        _FakturaFooterLogo = _PonudaFooterLogo

        _FakturaGraniceGore = _PonudaGraniceGore
        _FakturaGraniceTop = _PonudaGraniceTop
        _FakturaGraniceRubovi = _PonudaGraniceRubovi
        _FakturaGraniceDole = _PonudaGraniceDole
        _FakturaGraniceArtikli = _PonudaGraniceArtikli
        _FakturaIspisBanka = _PonudaIspisBanka
        _FakturaNaslovValutaPlacanja = _PonudaNaslovValutaPlacanja

        _FakturaArtikliSirina = _PonudaArtikliSirina
        _FakturaDonjaSirina = _PonudaDonjaSirina
        _FakturaRuboviSirina = _PonudaRuboviSirina
        _FakturaVrhSirina = _PonudaVrhSirina
        _FakturaArtikliRazmak = _PonudaArtikliRazmak
        _FakturaGornjaSirina = _PonudaGornjaSirina
        _FakturaLogoSirina = _PonudaLogoSirina
        _FakturaLogoVisina = _PonudaLogoVisina
        _FakturaRazmakNaslov = _PonudaRazmakNaslov
        _FakturaRazmakNakonContent = _PonudaRazmakNakonContent
        _IspisFakturaBojaRubovi = _IspisPonudaBojaRubovi
        _IspisFakturaBojaArtikli = _IspisPonudaBojaArtikli
        _IspisFakturaBojaDole = _IspisPonudaBojaDole
        ' The target is _FakturaBojaGore, while the other four colour targets carry the Ispis
        ' prefix.
        _FakturaBojaGore = _IspisPonudaBojaGore
        _IspisFakturaBojaVrh = _IspisPonudaBojaVrh
        _FakturaBojaHeader = _PonudaBojaHeader
        _FakturaBojaFooter = _PonudaBojaFooter
        _FakturaBojaContent = _PonudaBojaContent
        _FakturaBojaNaslov = _PonudaBojaNaslov
        _FakturaArtikliSifra = _PonudaArtikliSifra
        _FakturaArtikliMjera = _PonudaArtikliMjera
        _FakturaArtikliKataloski = _PonudaArtikliKataloski
        _FakturaArtikliRabatKN = _PonudaArtikliRabatKN
        _FakturaArtikliRabatPosto = _PonudaArtikliRabatPosto
        _FakturaArtikliPopust = _PonudaArtikliPopust
        _FakturaArtikliPopustPosto = _PonudaArtikliPopustPosto
        _FakturaArtikliPoreznaStopa = _PonudaArtikliPoreznaStopa
        _FakturaArtikliCijenaRabat = _PonudaArtikliCijenaRabat
        _FakturaPotpisDirektora = _PonudaPotpisDirektora
        ' The numbering setting names the document type at the end of the field name on both
        ' sides, so it is easy to miss when adding a setting by prefix.
        _RedniBrojeviArtikliFaktura = _RedniBrojeviArtikliPonuda
        _FakturaFooterImeTvrtke = _PonudaFooterImeTvrtke
        '-------------------------------------------------------------
        _FakturaFooterAdresa = _PonudaFooterAdresa
        _FakturaFooterSjediste = _PonudaFooterSjediste
        _FakturaFooterTelefon = _PonudaFooterTelefon
        _FakturaFooterMobitel = _PonudaFooterMobitel
        _FakturaFooterEmail = _PonudaFooterEmail
        _FakturaFooterDrzava = _PonudaFooterDrzava
        _FakturaFooterWeb = _PonudaFooterWeb
        _FakturaFooterFax = _PonudaFooterFax

        _FakturaFontNaslov = _PonudaFontNaslov
        _FakturaFontV = _PonudaFontV
        _FakturaFontVNaziv = _PonudaFontVNaziv
        _FakturaFontM = _PonudaFontM
        _FakturaFontF = _PonudaFontF
        _FakturaFontDodatno = _PonudaFontDodatno
        '-------------------------------------------------------------
        _FakturaPECAT = _PonudaPECAT
        _FakturaPecatSirina = _PonudaPecatSirina
        _FakturaPecatVisina = _PonudaPecatVisina

        _FakturaAutoPecatSize = _PonudaAutoPecatSize
        _FakturaPecatPozicija = _PonudaPecatPozicija
        ' The four ArtikliDodatno settings, the item extra-info flag with its line, line colour
        ' and line width, are copied as one set.
        _FakturaArtikliDodatno = _PonudaArtikliDodatno
        _FakturaArtikliDodatnoCrta = _PonudaArtikliDodatnoCrta
        _FakturaArtikliDodatnoCrtaBoja = _PonudaArtikliDodatnoCrtaBoja
        _FakturaArtikliDodatnoCrtaSirina = _PonudaArtikliDodatnoCrtaSirina
        ' _FakturaFontDodatno was already set from _PonudaFontDodatno in the font block above, so
        ' this leaves it unchanged. Its colour follows on the next line.
        _FakturaFontDodatno = _PonudaFontDodatno
        _FakturaFontDodatnoBoja = _PonudaFontDodatnoBoja

        ' The last step, so SpremiSettings receives the finished Faktura set; any setting added to
        ' this method must be assigned above this call.
        SpremiSettings(Nothing)
    End Function
#End Region

End Class
