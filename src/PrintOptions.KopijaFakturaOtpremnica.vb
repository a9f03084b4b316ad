' Copies a whole block of print-layout settings inside PrintOptions from one document type onto
' another: delivery-note settings onto the invoice, invoice settings onto the delivery note, or
' offer settings onto the delivery note. Each of the three methods assigns backing fields one by
' one from the source set to the target set, then calls SpremiSettings(Nothing) once at the end.
' Only the target set changes; the source fields are read and left as they were. Within a method
' no target field is ever read as a source, so the order of assignments has no effect, but
' SpremiSettings must stay last so it sees every copied value.
Imports System.ComponentModel

Partial Public Class PrintOptions : Implements INotifyPropertyChanged

    ''' <summary>
    ''' Overwrites the invoice layout with the delivery note's: images, logos, margins, contact
    ''' flags, footer data, divider lines, borders, colours, article columns, fonts, stamp and the
    ''' extra article row. Values go straight into the underscore fields, so no property setter code
    ''' runs for any of them. The Byte result is never assigned, so under VB rules every call
    ''' returns 0.
    ''' </summary>
    Public Function FakturaUcitajOtpremnicu() As Byte
        ' The four article-image settings (switch, height, auto-size, position) travel together,
        ' so the target never ends up pairing the source's switch with its own old height or
        ' position.
        _FakturaFooterDodatniRazmak = _OtpremnicaFooterDodatniRazmak
        _FakturaArtikliSlika = _OtpremnicaArtikliSlika
        _FakturaArtikliSlikaVisina = _OtpremnicaArtikliSlikaVisina
        _FakturaArtikliSlikaAutoSize = _OtpremnicaArtikliSlikaAutoSize
        _FakturaArtikliSlikaPozicija = _OtpremnicaArtikliSlikaPozicija
        ' The lower logo is copied with its auto-size flag and both explicit dimensions, so the
        ' target keeps the source's sizing mode as well as the sizes that mode may ignore.
        _FakturaLOGO_DOLE = _OtpremnicaLOGO_DOLE
        _FakturaDoleAutoLogoSize = _OtpremnicaDoleAutoLogoSize
        _FakturaLogoDoleSirina = _OtpremnicaLogoDoleSirina
        _FakturaLogoDoleVisina = _OtpremnicaLogoDoleVisina
        ' This pair and the Izradio field below use the plural Fakture/Otpremnice prefix, not the
        ' singular one; a field added here under a name that does not exist fails to compile
        ' instead of copying nothing.
        _FaktureTekstIznadDatuma = _OtpremniceTekstIznadDatuma
        _FaktureTekstIznadDatumaTekst = _OtpremniceTekstIznadDatumaTekst
        _FakturaMargineDesno = _OtpremnicaMargineDesno
        _FakturaMargineLijevo = _OtpremnicaMargineLijevo
        _FaktureIzradio = _OtpremniceIzradio
        _FakturaIspisMobitel = _OtpremnicaIspisMobitel
        _FakturaIspisFax = _OtpremnicaIspisFax
        _FakturaIspisMail = _OtpremnicaIspisMail
        _FakturaIspisTelefon = _OtpremnicaIspisTelefon
        _FakturaRedosljedNazivSifra = _OtpremnicaRedosljedNazivSifra
        ' The general margin value comes after its left and right counterparts; all three are
        ' taken, so the target's margins match the source in every one of these settings.
        _FakturaMargine = _OtpremnicaMargine
        _FakturaFooterMBS = _OtpremnicaFooterMBS
        _FakturaFooterOIB = _OtpremnicaFooterOIB
        _FakturaHeaderOIB = _OtpremnicaHeaderOIB
        _FakturaFooterIBAN = _OtpremnicaFooterIBAN
        _FakturaHeaderIBAN = _OtpremnicaHeaderIBAN
        _FakturaFooterTemeljniKapital = _OtpremnicaFooterTemeljniKapital
        _FakturaFooterOdgovornaOsoba = _OtpremnicaFooterOdgovornaOsoba
        ' The main logo moves with its own auto-size flag and width/height fields further down;
        ' copying the image without those would keep the target's previous sizing.
        _FakturaLOGO = _OtpremnicaLOGO
        _FakturaFooterAlign = _OtpremnicaFooterAlign
        _FakturaFooterDodatniTekst = _OtpremnicaFooterDodatniTekst
        _FakturaFooterDodatniTekstAlign = _OtpremnicaFooterDodatniTekstAlign
        ' Quantity and price decimal counts are copied as they stand, so the invoice shows the
        ' same number of decimal places as the delivery note for both.
        _FakturaKolicinaDecimala = _OtpremnicaKolicinaDecimala
        _FakturaCijenaDecimala = _OtpremnicaCijenaDecimala
        _FakturaUkupnoBold = _OtpremnicaUkupnoBold
        ' Each divider line arrives as width, colour and on/off switch, so turning a line on in
        ' the target also brings over how the source draws it.
        _FakturaHeaderLinijaIspodWidth = _OtpremnicaHeaderLinijaIspodWidth
        _FakturaHeaderLinijaIspodBoja = _OtpremnicaHeaderLinijaIspodBoja
        _FakturaHeaderLinijaIspod = _OtpremnicaHeaderLinijaIspod
        _FakturaFooterLinijaIznadWidth = _OtpremnicaFooterLinijaIznadWidth
        _FakturaFooterLinijaIznadBoja = _OtpremnicaFooterLinijaIznadBoja
        _FakturaFooterLinijaIznad = _OtpremnicaFooterLinijaIznad
        ' The invoice side of this pair is named Racun rather than Faktura, as is the extra-text
        ' field two lines down; a search by the Faktura prefix misses both.
        _SjedisteDatumRacun = _SjedisteDatumOtpremnica
        _FakturaPrimateljAlajn = _OtpremnicaPrimateljAlajn
        _RacunTXTDodatni = _OtpremnicaTXTDodatni
        _FakturaZaglavljeTekst = _OtpremnicaZaglavljeTekst
        _FakturaAutoLogoSize = _OtpremnicaAutoLogoSize
        _FakturaIspisNazivTvrtka = _OtpremnicaIspisNazivTvrtka
        ' Partner OIB placement is copied here and in OtpremnicaUcitajFakturu, but not in
        ' OtpremnicaUcitajPonudu.
        _FakturaOIBPartnerLijevo = _OtpremnicaOIBPartnerLijevo
        _FakturaIspisAdresaTvrtka = _OtpremnicaIspisAdresaTvrtka
        _FakturaIspisSjedisteTvrtka = _OtpremnicaIspisSjedisteTvrtka
        _FakturaIspisSjedisteDrzava = _OtpremnicaIspisSjedisteDrzava
        _FakturaIspisMBTvrtke = _OtpremnicaIspisMBTvrtke
        _FakturaIspisZiroTvrtka = _OtpremnicaIspisZiroTvrtka
        _FakturaIspisKontaktTvrtka = _OtpremnicaIspisKontaktTvrtka
        _FakturaZaglavljeLogo = _OtpremnicaZaglavljeLogo
        _FakturaFooterLogo = _OtpremnicaFooterLogo
        ' Border switches are set here and their widths further down in the Sirina fields; both
        ' halves are taken so the target draws the same borders at the same thickness.
        _FakturaGraniceGore = _OtpremnicaGraniceGore
        _FakturaGraniceTop = _OtpremnicaGraniceTop
        _FakturaGraniceRubovi = _OtpremnicaGraniceRubovi
        _FakturaGraniceDole = _OtpremnicaGraniceDole
        _FakturaGraniceArtikli = _OtpremnicaGraniceArtikli
        _FakturaIspisBanka = _OtpremnicaIspisBanka
        _FakturaArtikliSirina = _OtpremnicaArtikliSirina
        _FakturaDonjaSirina = _OtpremnicaDonjaSirina
        _FakturaRuboviSirina = _OtpremnicaRuboviSirina
        _FakturaVrhSirina = _OtpremnicaVrhSirina
        _FakturaArtikliRazmak = _OtpremnicaArtikliRazmak
        _FakturaGornjaSirina = _OtpremnicaGornjaSirina
        _FakturaLogoSirina = _OtpremnicaLogoSirina
        _FakturaLogoVisina = _OtpremnicaLogoVisina
        _FakturaRazmakNaslov = _OtpremnicaRazmakNaslov
        _FakturaRazmakNakonContent = _OtpremnicaRazmakNakonContent
        ' Colour fields mix prefixes, some IspisFaktura and some Faktura; each line pairs the
        ' fields that share a suffix, so a new colour must be matched by its exact name on both
        ' sides.
        _IspisFakturaBojaRubovi = _IspisOtpremnicaBojaRubovi
        _IspisFakturaBojaArtikli = _IspisOtpremnicaBojaArtikli
        _IspisFakturaBojaDole = _IspisOtpremnicaBojaDole
        _FakturaBojaGore = _OtpremnicaBojaGore
        _IspisFakturaBojaVrh = _IspisOtpremnicaBojaVrh
        _FakturaBojaHeader = _OtpremnicaBojaHeader
        _FakturaBojaFooter = _OtpremnicaBojaFooter
        _FakturaBojaContent = _OtpremnicaBojaContent
        _FakturaBojaNaslov = _OtpremnicaBojaNaslov
        ' The column switches for code, unit, catalogue number, discounts, tax rate and discounted
        ' price are copied as a set, so the two article tables switch on the same columns these
        ' fields control.
        _FakturaArtikliSifra = _OtpremnicaArtikliSifra
        _FakturaArtikliMjera = _OtpremnicaArtikliMjera
        _FakturaArtikliKataloski = _OtpremnicaArtikliKataloski
        _FakturaArtikliRabatKN = _OtpremnicaArtikliRabatKN
        _FakturaArtikliRabatPosto = _OtpremnicaArtikliRabatPosto
        _FakturaArtikliPopust = _OtpremnicaArtikliPopust
        _FakturaArtikliPopustPosto = _OtpremnicaArtikliPopustPosto
        _FakturaArtikliPoreznaStopa = _OtpremnicaArtikliPoreznaStopa
        _FakturaArtikliCijenaRabat = _OtpremnicaArtikliCijenaRabat
        _FakturaPotpisDirektora = _OtpremnicaPotpisDirektora
        ' Article ordinal numbering uses a suffix-style name (RedniBrojeviArtikli + type) rather
        ' than the type prefix used almost everywhere else.
        _RedniBrojeviArtikliFaktura = _RedniBrojeviArtikliOtpremnica
        _FakturaFooterImeTvrtke = _OtpremnicaFooterImeTvrtke
        _FakturaFooterAdresa = _OtpremnicaFooterAdresa
        _FakturaFooterSjediste = _OtpremnicaFooterSjediste
        _FakturaFooterTelefon = _OtpremnicaFooterTelefon
        _FakturaFooterMobitel = _OtpremnicaFooterMobitel
        _FakturaFooterEmail = _OtpremnicaFooterEmail
        _FakturaFooterDrzava = _OtpremnicaFooterDrzava
        _FakturaFooterWeb = _OtpremnicaFooterWeb
        _FakturaFooterFax = _OtpremnicaFooterFax
        ' All five font fields plus the extra-row font and its colour are copied, so text sizes
        ' and faces in the target match the source throughout.
        _FakturaFontNaslov = _OtpremnicaFontNaslov
        _FakturaFontV = _OtpremnicaFontV
        _FakturaFontVNaziv = _OtpremnicaFontVNaziv
        _FakturaFontM = _OtpremnicaFontM
        _FakturaFontF = _OtpremnicaFontF
        ' The stamp image comes with its width, height, auto-size flag and position, mirroring how
        ' the logos are copied.
        _FakturaPECAT = _OtpremnicaPECAT
        _FakturaPecatSirina = _OtpremnicaPecatSirina
        _FakturaPecatVisina = _OtpremnicaPecatVisina
        _FakturaAutoPecatSize = _OtpremnicaAutoPecatSize
        _FakturaPecatPozicija = _OtpremnicaPecatPozicija
        ' The extra article row is taken with its separator line switch, colour and width, so the
        ' row and its line look the same in both types.
        _FakturaArtikliDodatno = _OtpremnicaArtikliDodatno
        _FakturaArtikliDodatnoCrta = _OtpremnicaArtikliDodatnoCrta
        _FakturaArtikliDodatnoCrtaBoja = _OtpremnicaArtikliDodatnoCrtaBoja
        _FakturaArtikliDodatnoCrtaSirina = _OtpremnicaArtikliDodatnoCrtaSirina
        _FakturaFontDodatno = _OtpremnicaFontDodatno
        _FakturaFontDodatnoBoja = _OtpremnicaFontDodatnoBoja
        ' Called once after every assignment with Nothing as its only argument; placed any
        ' earlier, whatever it does would see a mix of old and new invoice values.
        SpremiSettings(Nothing)
    End Function
    ''' <summary>
    ''' Mirror of FakturaUcitajOtpremnicu, overwriting delivery-note fields from the invoice set.
    ''' For each field both lists share, calling one and then the other leaves both sets as the
    ''' first call made them, because the second only copies back values that are already equal. The
    ''' result is never set, so it returns 0.
    ''' </summary>
    Public Function OtpremnicaUcitajFakturu() As Byte
        _OtpremnicaFooterDodatniRazmak = _FakturaFooterDodatniRazmak
        _OtpremnicaArtikliSlika = _FakturaArtikliSlika
        _OtpremnicaArtikliSlikaVisina = _FakturaArtikliSlikaVisina
        _OtpremnicaArtikliSlikaAutoSize = _FakturaArtikliSlikaAutoSize
        _OtpremnicaArtikliSlikaPozicija = _FakturaArtikliSlikaPozicija
        _OtpremnicaLOGO_DOLE = _FakturaLOGO_DOLE
        _OtpremnicaDoleAutoLogoSize = _FakturaDoleAutoLogoSize
        _OtpremnicaLogoDoleSirina = _FakturaLogoDoleSirina
        _OtpremnicaLogoDoleVisina = _FakturaLogoDoleVisina
        _OtpremniceTekstIznadDatuma = _FaktureTekstIznadDatuma
        _OtpremniceTekstIznadDatumaTekst = _FaktureTekstIznadDatumaTekst
        _OtpremnicaMargineDesno = _FakturaMargineDesno
        _OtpremnicaMargineLijevo = _FakturaMargineLijevo
        _OtpremniceIzradio = _FaktureIzradio
        _OtpremnicaIspisMobitel = _FakturaIspisMobitel
        _OtpremnicaIspisFax = _FakturaIspisFax
        _OtpremnicaIspisMail = _FakturaIspisMail
        _OtpremnicaIspisTelefon = _FakturaIspisTelefon
        _OtpremnicaRedosljedNazivSifra = _FakturaRedosljedNazivSifra
        _OtpremnicaMargine = _FakturaMargine
        _OtpremnicaFooterMBS = _FakturaFooterMBS
        _OtpremnicaFooterOIB = _FakturaFooterOIB
        _OtpremnicaHeaderOIB = _FakturaHeaderOIB
        _OtpremnicaFooterIBAN = _FakturaFooterIBAN
        _OtpremnicaHeaderIBAN = _FakturaHeaderIBAN
        _OtpremnicaFooterTemeljniKapital = _FakturaFooterTemeljniKapital
        _OtpremnicaFooterOdgovornaOsoba = _FakturaFooterOdgovornaOsoba
        _OtpremnicaLOGO = _FakturaLOGO
        ' The decimal-count fields sit at a different point than in FakturaUcitajOtpremnicu; the
        ' position has no effect because nothing assigned earlier is read later.
        _OtpremnicaKolicinaDecimala = _FakturaKolicinaDecimala
        _OtpremnicaCijenaDecimala = _FakturaCijenaDecimala
        _OtpremnicaFooterAlign = _FakturaFooterAlign
        _OtpremnicaFooterDodatniTekst = _FakturaFooterDodatniTekst
        _OtpremnicaFooterDodatniTekstAlign = _FakturaFooterDodatniTekstAlign
        _OtpremnicaUkupnoBold = _FakturaUkupnoBold
        _OtpremnicaHeaderLinijaIspodWidth = _FakturaHeaderLinijaIspodWidth
        _OtpremnicaHeaderLinijaIspodBoja = _FakturaHeaderLinijaIspodBoja
        _OtpremnicaHeaderLinijaIspod = _FakturaHeaderLinijaIspod
        _OtpremnicaFooterLinijaIznadWidth = _FakturaFooterLinijaIznadWidth
        _OtpremnicaFooterLinijaIznadBoja = _FakturaFooterLinijaIznadBoja
        _OtpremnicaFooterLinijaIznad = _FakturaFooterLinijaIznad
        ' The source here is the Racun-named seat/date field, the invoice counterpart of
        ' _SjedisteDatumOtpremnica.
        _SjedisteDatumOtpremnica = _SjedisteDatumRacun
        _OtpremnicaPrimateljAlajn = _FakturaPrimateljAlajn
        ' The invoice extra text is held in _RacunTXTDodatni, so this line reads from a
        ' Racun-prefixed field like the seat/date line above.
        _OtpremnicaTXTDodatni = _RacunTXTDodatni
        _OtpremnicaZaglavljeTekst = _FakturaZaglavljeTekst
        _OtpremnicaAutoLogoSize = _FakturaAutoLogoSize
        _OtpremnicaIspisNazivTvrtka = _FakturaIspisNazivTvrtka
        ' Partner OIB placement is carried back to the delivery note here, matching the forward
        ' copy in FakturaUcitajOtpremnicu.
        _OtpremnicaOIBPartnerLijevo = _FakturaOIBPartnerLijevo
        _OtpremnicaIspisAdresaTvrtka = _FakturaIspisAdresaTvrtka
        _OtpremnicaIspisSjedisteTvrtka = _FakturaIspisSjedisteTvrtka
        _OtpremnicaIspisSjedisteDrzava = _FakturaIspisSjedisteDrzava
        _OtpremnicaIspisMBTvrtke = _FakturaIspisMBTvrtke
        _OtpremnicaIspisZiroTvrtka = _FakturaIspisZiroTvrtka
        _OtpremnicaIspisKontaktTvrtka = _FakturaIspisKontaktTvrtka
        _OtpremnicaZaglavljeLogo = _FakturaZaglavljeLogo
        _OtpremnicaFooterLogo = _FakturaFooterLogo
        _OtpremnicaGraniceGore = _FakturaGraniceGore
        _OtpremnicaGraniceTop = _FakturaGraniceTop
        _OtpremnicaGraniceRubovi = _FakturaGraniceRubovi
        _OtpremnicaGraniceDole = _FakturaGraniceDole
        _OtpremnicaGraniceArtikli = _FakturaGraniceArtikli
        _OtpremnicaIspisBanka = _FakturaIspisBanka
        _OtpremnicaArtikliSirina = _FakturaArtikliSirina
        _OtpremnicaDonjaSirina = _FakturaDonjaSirina
        _OtpremnicaRuboviSirina = _FakturaRuboviSirina
        _OtpremnicaVrhSirina = _FakturaVrhSirina
        _OtpremnicaArtikliRazmak = _FakturaArtikliRazmak
        _OtpremnicaGornjaSirina = _FakturaGornjaSirina
        _OtpremnicaLogoSirina = _FakturaLogoSirina
        _OtpremnicaLogoVisina = _FakturaLogoVisina
        _OtpremnicaRazmakNaslov = _FakturaRazmakNaslov
        _OtpremnicaRazmakNakonContent = _FakturaRazmakNakonContent
        _IspisOtpremnicaBojaRubovi = _IspisFakturaBojaRubovi
        _IspisOtpremnicaBojaArtikli = _IspisFakturaBojaArtikli
        _IspisOtpremnicaBojaDole = _IspisFakturaBojaDole
        _OtpremnicaBojaGore = _FakturaBojaGore
        _IspisOtpremnicaBojaVrh = _IspisFakturaBojaVrh
        _OtpremnicaBojaHeader = _FakturaBojaHeader
        _OtpremnicaBojaFooter = _FakturaBojaFooter
        _OtpremnicaBojaContent = _FakturaBojaContent
        _OtpremnicaBojaNaslov = _FakturaBojaNaslov
        _OtpremnicaArtikliSifra = _FakturaArtikliSifra
        ' Catalogue number and unit are listed in the opposite order from FakturaUcitajOtpremnicu;
        ' each line stands alone, so the swap changes nothing.
        _OtpremnicaArtikliKataloski = _FakturaArtikliKataloski
        _OtpremnicaArtikliMjera = _FakturaArtikliMjera
        _OtpremnicaArtikliRabatKN = _FakturaArtikliRabatKN
        _OtpremnicaArtikliRabatPosto = _FakturaArtikliRabatPosto
        _OtpremnicaArtikliPopust = _FakturaArtikliPopust
        _OtpremnicaArtikliPopustPosto = _FakturaArtikliPopustPosto
        _OtpremnicaArtikliPoreznaStopa = _FakturaArtikliPoreznaStopa
        _OtpremnicaArtikliCijenaRabat = _FakturaArtikliCijenaRabat
        _OtpremnicaPotpisDirektora = _FakturaPotpisDirektora
        _RedniBrojeviArtikliOtpremnica = _RedniBrojeviArtikliFaktura
        _OtpremnicaFooterImeTvrtke = _FakturaFooterImeTvrtke
        _OtpremnicaFooterAdresa = _FakturaFooterAdresa
        _OtpremnicaFooterSjediste = _FakturaFooterSjediste
        _OtpremnicaFooterTelefon = _FakturaFooterTelefon
        _OtpremnicaFooterMobitel = _FakturaFooterMobitel
        _OtpremnicaFooterEmail = _FakturaFooterEmail
        _OtpremnicaFooterDrzava = _FakturaFooterDrzava
        _OtpremnicaFooterWeb = _FakturaFooterWeb
        _OtpremnicaFooterFax = _FakturaFooterFax
        _OtpremnicaFontNaslov = _FakturaFontNaslov
        _OtpremnicaFontV = _FakturaFontV
        _OtpremnicaFontVNaziv = _FakturaFontVNaziv
        _OtpremnicaFontM = _FakturaFontM
        _OtpremnicaFontF = _FakturaFontF
        _OtpremnicaPECAT = _FakturaPECAT
        _OtpremnicaPecatSirina = _FakturaPecatSirina
        _OtpremnicaPecatVisina = _FakturaPecatVisina
        _OtpremnicaAutoPecatSize = _FakturaAutoPecatSize
        _OtpremnicaPecatPozicija = _FakturaPecatPozicija
        _OtpremnicaArtikliDodatno = _FakturaArtikliDodatno
        _OtpremnicaArtikliDodatnoCrta = _FakturaArtikliDodatnoCrta
        _OtpremnicaArtikliDodatnoCrtaBoja = _FakturaArtikliDodatnoCrtaBoja
        _OtpremnicaArtikliDodatnoCrtaSirina = _FakturaArtikliDodatnoCrtaSirina
        _OtpremnicaFontDodatno = _FakturaFontDodatno
        _OtpremnicaFontDodatnoBoja = _FakturaFontDodatnoBoja

        ' Runs after the last assignment so it acts on the complete set of copied delivery-note
        ' values.
        SpremiSettings(Nothing)
    End Function
    ''' <summary>
    ''' Overwrites the delivery-note layout from the offer (Ponuda) set through nearly the same
    ''' field list as OtpremnicaUcitajFakturu, leaving every offer field unchanged. Like the other
    ''' two methods it never sets its Byte result, so it returns 0.
    ''' </summary>
    Public Function OtpremnicaUcitajPonudu() As Byte
        _OtpremnicaFooterDodatniRazmak = _PonudaFooterDodatniRazmak
        _OtpremnicaArtikliSlika = _PonudaArtikliSlika
        _OtpremnicaArtikliSlikaVisina = _PonudaArtikliSlikaVisina
        _OtpremnicaArtikliSlikaAutoSize = _PonudaArtikliSlikaAutoSize
        _OtpremnicaArtikliSlikaPozicija = _PonudaArtikliSlikaPozicija
        _OtpremnicaLOGO_DOLE = _PonudaLOGO_DOLE
        _OtpremnicaDoleAutoLogoSize = _PonudaDoleAutoLogoSize
        _OtpremnicaLogoDoleSirina = _PonudaLogoDoleSirina
        _OtpremnicaLogoDoleVisina = _PonudaLogoDoleVisina
        ' The offer side uses the plural Ponude prefix for the text-above-date pair and for
        ' Izradio, just as the targets use Otpremnice.
        _OtpremniceTekstIznadDatuma = _PonudeTekstIznadDatuma
        _OtpremniceTekstIznadDatumaTekst = _PonudeTekstIznadDatumaTekst
        _OtpremnicaMargineDesno = _PonudaMargineDesno
        _OtpremnicaMargineLijevo = _PonudaMargineLijevo
        _OtpremniceIzradio = _PonudeIzradio
        _OtpremnicaIspisMobitel = _PonudaIspisMobitel
        _OtpremnicaIspisFax = _PonudaIspisFax
        _OtpremnicaIspisMail = _PonudaIspisMail
        _OtpremnicaIspisTelefon = _PonudaIspisTelefon
        _OtpremnicaRedosljedNazivSifra = _PonudaRedosljedNazivSifra
        _OtpremnicaMargine = _PonudaMargine
        _OtpremnicaFooterMBS = _PonudaFooterMBS
        _OtpremnicaFooterOIB = _PonudaFooterOIB
        _OtpremnicaHeaderOIB = _PonudaHeaderOIB
        _OtpremnicaFooterIBAN = _PonudaFooterIBAN
        _OtpremnicaHeaderIBAN = _PonudaHeaderIBAN
        _OtpremnicaFooterTemeljniKapital = _PonudaFooterTemeljniKapital
        _OtpremnicaFooterOdgovornaOsoba = _PonudaFooterOdgovornaOsoba
        _OtpremnicaLOGO = _PonudaLOGO
        _OtpremnicaFooterAlign = _PonudaFooterAlign
        _OtpremnicaFooterDodatniTekst = _PonudaFooterDodatniTekst
        _OtpremnicaFooterDodatniTekstAlign = _PonudaFooterDodatniTekstAlign
        _OtpremnicaKolicinaDecimala = _PonudaKolicinaDecimala
        _OtpremnicaCijenaDecimala = _PonudaCijenaDecimala
        _OtpremnicaUkupnoBold = _PonudaUkupnoBold
        _OtpremnicaHeaderLinijaIspodWidth = _PonudaHeaderLinijaIspodWidth
        _OtpremnicaHeaderLinijaIspodBoja = _PonudaHeaderLinijaIspodBoja
        _OtpremnicaHeaderLinijaIspod = _PonudaHeaderLinijaIspod
        _OtpremnicaFooterLinijaIznadWidth = _PonudaFooterLinijaIznadWidth
        _OtpremnicaFooterLinijaIznadBoja = _PonudaFooterLinijaIznadBoja
        _OtpremnicaFooterLinijaIznad = _PonudaFooterLinijaIznad
        ' The offer's seat/date field follows the suffix naming SjedisteDatum + type, like the
        ' delivery-note target.
        _SjedisteDatumOtpremnica = _SjedisteDatumPonuda
        _OtpremnicaPrimateljAlajn = _PonudaPrimateljAlajn
        _OtpremnicaTXTDodatni = _PonudaTXTDodatni
        _OtpremnicaZaglavljeTekst = _PonudaZaglavljeTekst
        _OtpremnicaAutoLogoSize = _PonudaAutoLogoSize
        ' _OtpremnicaOIBPartnerLijevo is not assigned between the company-name and address flags
        ' here, unlike in OtpremnicaUcitajFakturu, so after this call the delivery note keeps its
        ' current value for that setting.
        _OtpremnicaIspisNazivTvrtka = _PonudaIspisNazivTvrtka
        _OtpremnicaIspisAdresaTvrtka = _PonudaIspisAdresaTvrtka
        _OtpremnicaIspisSjedisteTvrtka = _PonudaIspisSjedisteTvrtka
        _OtpremnicaIspisSjedisteDrzava = _PonudaIspisSjedisteDrzava
        _OtpremnicaIspisMBTvrtke = _PonudaIspisMBTvrtke
        _OtpremnicaIspisZiroTvrtka = _PonudaIspisZiroTvrtka
        _OtpremnicaIspisKontaktTvrtka = _PonudaIspisKontaktTvrtka
        _OtpremnicaZaglavljeLogo = _PonudaZaglavljeLogo
        _OtpremnicaFooterLogo = _PonudaFooterLogo
        _OtpremnicaGraniceGore = _PonudaGraniceGore
        _OtpremnicaGraniceTop = _PonudaGraniceTop
        _OtpremnicaGraniceRubovi = _PonudaGraniceRubovi
        _OtpremnicaGraniceDole = _PonudaGraniceDole
        _OtpremnicaGraniceArtikli = _PonudaGraniceArtikli
        _OtpremnicaIspisBanka = _PonudaIspisBanka
        _OtpremnicaArtikliSirina = _PonudaArtikliSirina
        _OtpremnicaDonjaSirina = _PonudaDonjaSirina
        _OtpremnicaRuboviSirina = _PonudaRuboviSirina
        _OtpremnicaVrhSirina = _PonudaVrhSirina
        _OtpremnicaArtikliRazmak = _PonudaArtikliRazmak
        _OtpremnicaGornjaSirina = _PonudaGornjaSirina
        _OtpremnicaLogoSirina = _PonudaLogoSirina
        _OtpremnicaLogoVisina = _PonudaLogoVisina
        _OtpremnicaRazmakNaslov = _PonudaRazmakNaslov
        _OtpremnicaRazmakNakonContent = _PonudaRazmakNakonContent
        ' The offer colour sources follow the same Ispis/non-Ispis split as the targets, with one
        ' exception two lines below.
        _IspisOtpremnicaBojaRubovi = _IspisPonudaBojaRubovi
        _IspisOtpremnicaBojaArtikli = _IspisPonudaBojaArtikli
        _IspisOtpremnicaBojaDole = _IspisPonudaBojaDole
        ' The source carries the Ispis prefix while the target does not, unlike the invoice
        ' pairing, where both sides drop it; match each name exactly when adding colour fields.
        _OtpremnicaBojaGore = _IspisPonudaBojaGore
        _IspisOtpremnicaBojaVrh = _IspisPonudaBojaVrh
        _OtpremnicaBojaHeader = _PonudaBojaHeader
        _OtpremnicaBojaFooter = _PonudaBojaFooter
        _OtpremnicaBojaContent = _PonudaBojaContent
        _OtpremnicaBojaNaslov = _PonudaBojaNaslov
        _OtpremnicaArtikliSifra = _PonudaArtikliSifra
        _OtpremnicaArtikliMjera = _PonudaArtikliMjera
        _OtpremnicaArtikliKataloski = _PonudaArtikliKataloski
        _OtpremnicaArtikliRabatKN = _PonudaArtikliRabatKN
        _OtpremnicaArtikliRabatPosto = _PonudaArtikliRabatPosto
        _OtpremnicaArtikliPopust = _PonudaArtikliPopust
        _OtpremnicaArtikliPopustPosto = _PonudaArtikliPopustPosto
        _OtpremnicaArtikliPoreznaStopa = _PonudaArtikliPoreznaStopa
        _OtpremnicaArtikliCijenaRabat = _PonudaArtikliCijenaRabat
        _OtpremnicaPotpisDirektora = _PonudaPotpisDirektora
        ' Ordinal numbering for the delivery note now follows the offer's setting, with the same
        ' suffix-style names as the other two methods.
        _RedniBrojeviArtikliOtpremnica = _RedniBrojeviArtikliPonuda
        _OtpremnicaFooterImeTvrtke = _PonudaFooterImeTvrtke
        _OtpremnicaFooterAdresa = _PonudaFooterAdresa
        _OtpremnicaFooterSjediste = _PonudaFooterSjediste
        _OtpremnicaFooterTelefon = _PonudaFooterTelefon
        _OtpremnicaFooterMobitel = _PonudaFooterMobitel
        _OtpremnicaFooterEmail = _PonudaFooterEmail
        _OtpremnicaFooterDrzava = _PonudaFooterDrzava
        _OtpremnicaFooterWeb = _PonudaFooterWeb
        _OtpremnicaFooterFax = _PonudaFooterFax
        _OtpremnicaFontNaslov = _PonudaFontNaslov
        _OtpremnicaFontV = _PonudaFontV
        _OtpremnicaFontVNaziv = _PonudaFontVNaziv
        _OtpremnicaFontM = _PonudaFontM
        _OtpremnicaFontF = _PonudaFontF
        ' The stamp and its sizing fields are copied as a group so the target uses the offer's
        ' stamp size and auto-size mode together.
        _OtpremnicaPECAT = _PonudaPECAT
        _OtpremnicaPecatSirina = _PonudaPecatSirina
        _OtpremnicaPecatVisina = _PonudaPecatVisina
        _OtpremnicaAutoPecatSize = _PonudaAutoPecatSize
        _OtpremnicaPecatPozicija = _PonudaPecatPozicija
        ' The extra article row and its separator line settings are copied last, just before the
        ' fonts for that row.
        _OtpremnicaArtikliDodatno = _PonudaArtikliDodatno
        _OtpremnicaArtikliDodatnoCrta = _PonudaArtikliDodatnoCrta
        _OtpremnicaArtikliDodatnoCrtaBoja = _PonudaArtikliDodatnoCrtaBoja
        _OtpremnicaArtikliDodatnoCrtaSirina = _PonudaArtikliDodatnoCrtaSirina
        _OtpremnicaFontDodatno = _PonudaFontDodatno
        _OtpremnicaFontDodatnoBoja = _PonudaFontDodatnoBoja

        ' Runs once all offer values are in place, so whatever it does sees the final
        ' delivery-note settings rather than a partly copied set.
        SpremiSettings(Nothing)
    End Function

End Class
