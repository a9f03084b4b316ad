' Copies one document type's print layout into the order-form settings (the Narudzbenica fields),
' using as the source either the Otpremnica, Faktura or Ponuda settings already held on the same
' PrintOptions instance. Each of the three functions is a straight run of field-to-field
' assignments followed by a single SpremiSettings(Nothing) call, so the copy is applied in memory
' first and then handed on in one step. The three source sets differ slightly, so any order-form
' field a given function does not assign keeps its earlier value. Writes go to the underscore
' fields directly, and nothing in this file raises PropertyChanged, even though the class
' implements INotifyPropertyChanged.
Option Strict On
Imports System.ComponentModel


Partial Public Class PrintOptions
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Makes the order-form layout follow the Otpremnica layout. No value is ever assigned to the
    ''' function result, so the Byte returned is its default, 0. Callers cannot use it to tell
    ''' whether the copy or the later SpremiSettings call succeeded.
    ''' </summary>
    Public Function NarudzbenicaUcitajOtpremnicu() As Byte
        ' The first block covers the extra footer spacing, item pictures and the bottom logo.
        ' These have to be copied together: a copied picture flag arriving with a stale height,
        ' auto-size flag or position would draw the picture using the old order-form geometry.
        _NarudzbenicaFooterDodatniRazmak = _OtpremnicaFooterDodatniRazmak
        _NarudzbenicaArtikliSlika = _OtpremnicaArtikliSlika
        _NarudzbenicaArtikliSlikaVisina = _OtpremnicaArtikliSlikaVisina
        _NarudzbenicaArtikliSlikaAutoSize = _OtpremnicaArtikliSlikaAutoSize
        _NarudzbenicaArtikliSlikaPozicija = _OtpremnicaArtikliSlikaPozicija
        _NarudzbenicaLOGO_DOLE = _OtpremnicaLOGO_DOLE
        _NarudzbenicaDoleAutoLogoSize = _OtpremnicaDoleAutoLogoSize
        _NarudzbenicaLogoDoleSirina = _OtpremnicaLogoDoleSirina
        _NarudzbenicaLogoDoleVisina = _OtpremnicaLogoDoleVisina

        ' Header texts, margins, contact-line toggles and header-line styling follow. Each line is
        ' an independent assignment, so the order inside a block carries no meaning. The only
        ' ordering that matters is that every assignment runs before SpremiSettings at the end.
        _NarudzbeniceTekstIznadDatuma = _OtpremniceTekstIznadDatuma
        _NarudzbeniceTekstIznadDatumaTekst = _OtpremniceTekstIznadDatumaTekst
        _NarudzbenicaMargineDesno = _OtpremnicaMargineDesno
        _NarudzbenicaMargineLijevo = _OtpremnicaMargineLijevo
        _NarudzbeniceIzradio = _OtpremniceIzradio
        _NarudzbenicaIspisMobitel = _OtpremnicaIspisMobitel
        _NarudzbenicaIspisFax = _OtpremnicaIspisFax
        _NarudzbenicaIspisMail = _OtpremnicaIspisMail
        _NarudzbenicaIspisTelefon = _OtpremnicaIspisTelefon
        _NarudzbenicaRedosljedNazivSifra = _OtpremnicaRedosljedNazivSifra
        _NarudzbenicaMargine = _OtpremnicaMargine
        _NarudzbenicaLOGO = _OtpremnicaLOGO
        _NarudzbenicaFooterAlign = _OtpremnicaFooterAlign
        _NarudzbenicaFooterDodatniTekst = _OtpremnicaFooterDodatniTekst
        _NarudzbenicaFooterDodatniTekstAlign = _OtpremnicaFooterDodatniTekstAlign
        _NarudzbenicaKolicinaDecimala = _OtpremnicaKolicinaDecimala
        _NarudzbenicaUkupnoBold = _OtpremnicaUkupnoBold
        _NarudzbenicaHeaderLinijaIspodWidth = _OtpremnicaHeaderLinijaIspodWidth
        _NarudzbenicaHeaderLinijaIspodBoja = _OtpremnicaHeaderLinijaIspodBoja
        _NarudzbenicaHeaderLinijaIspod = _OtpremnicaHeaderLinijaIspod
        ' The destination and source names here put Sjediste/Datum first instead of the document
        ' prefix. A search for the Narudzbenica or Otpremnica prefix alone will not find this
        ' pair.
        _SjedisteDatumNarudzbenica = _SjedisteDatumOtpremnica
        _NarudzbenicaPrimateljAlajn = _OtpremnicaPrimateljAlajn
        _NarudzbenicaZaglavljeTekst = _OtpremnicaZaglavljeTekst
        _NarudzbenicaAutoLogoSize = _OtpremnicaAutoLogoSize
        _NarudzbenicaIspisNazivTvrtka = _OtpremnicaIspisNazivTvrtka
        ' Copied from Otpremnica and from Ponuda, but not from Faktura. After
        ' NarudzbenicaUcitajFakturu this flag keeps whatever it held before.
        _NarudzbenicaOIBPartnerLijevo = _OtpremnicaOIBPartnerLijevo
        _NarudzbenicaIspisAdresaTvrtka = _OtpremnicaIspisAdresaTvrtka
        _NarudzbenicaIspisSjedisteTvrtka = _OtpremnicaIspisSjedisteTvrtka
        _NarudzbenicaIspisSjedisteDrzava = _OtpremnicaIspisSjedisteDrzava
        _NarudzbenicaIspisMBTvrtke = _OtpremnicaIspisMBTvrtke
        _NarudzbenicaIspisZiroTvrtka = _OtpremnicaIspisZiroTvrtka
        _NarudzbenicaIspisKontaktTvrtka = _OtpremnicaIspisKontaktTvrtka
        _NarudzbenicaZaglavljeLogo = _OtpremnicaZaglavljeLogo
        _NarudzbenicaFooterLogo = _OtpremnicaFooterLogo
        _NarudzbenicaGraniceGore = _OtpremnicaGraniceGore
        _NarudzbenicaGraniceTop = _OtpremnicaGraniceTop
        _NarudzbenicaGraniceRubovi = _OtpremnicaGraniceRubovi
        _NarudzbenicaGraniceDole = _OtpremnicaGraniceDole
        _NarudzbenicaGraniceArtikli = _OtpremnicaGraniceArtikli

        _NarudzbenicaIspisBanka = _OtpremnicaIspisBanka
        _NarudzbenicaArtikliSirina = _OtpremnicaArtikliSirina
        _NarudzbenicaDonjaSirina = _OtpremnicaDonjaSirina
        _NarudzbenicaRuboviSirina = _OtpremnicaRuboviSirina
        _NarudzbenicaVrhSirina = _OtpremnicaVrhSirina
        _NarudzbenicaArtikliRazmak = _OtpremnicaArtikliRazmak
        _NarudzbenicaGornjaSirina = _OtpremnicaGornjaSirina
        _NarudzbenicaLogoSirina = _OtpremnicaLogoSirina
        _NarudzbenicaLogoVisina = _OtpremnicaLogoVisina
        _NarudzbenicaRazmakNaslov = _OtpremnicaRazmakNaslov
        _NarudzbenicaRazmakNakonContent = _OtpremnicaRazmakNakonContent

        ' Colour settings. The destination names begin with _IspisNarudzbenica for the first five
        ' and _Narudzbenica for the rest, and the sources follow a similar but not identical
        ' split.
        _IspisNarudzbenicaBojaRubovi = _IspisOtpremnicaBojaRubovi
        _IspisNarudzbenicaBojaArtikli = _IspisOtpremnicaBojaArtikli
        _IspisNarudzbenicaBojaDole = _IspisOtpremnicaBojaDole
        ' The source here is _OtpremnicaBojaGore, not an _IspisOtpremnica… field like its
        ' neighbours. Renaming either family of fields must keep this pairing in step.
        _IspisNarudzbenicaBojaGore = _OtpremnicaBojaGore
        _IspisNarudzbenicaBojaVrh = _IspisOtpremnicaBojaVrh
        _NarudzbenicaBojaHeader = _OtpremnicaBojaHeader
        _NarudzbenicaBojaFooter = _OtpremnicaBojaFooter
        _NarudzbenicaBojaContent = _OtpremnicaBojaContent
        _NarudzbenicaBojaNaslov = _OtpremnicaBojaNaslov
        _NarudzbenicaArtikliSifra = _OtpremnicaArtikliSifra
        ' The item row-number flag comes from _RedniBrojeviArtikliOtpremnica, which uses a word
        ' order unlike the surrounding Artikli fields.
        _NarudzbenicaArtikliRbr = _RedniBrojeviArtikliOtpremnica
        _NarudzbenicaArtikliMjera = _OtpremnicaArtikliMjera
        _NarudzbenicaArtikliKataloski = _OtpremnicaArtikliKataloski

        ' Director signature and footer company details. The Faktura copy also sets the signature
        ' flag, but the Ponuda copy does not, so after NarudzbenicaUcitajPonudu it keeps its
        ' previous value.
        _NarudzbenicaPotpisDirektora = _OtpremnicaPotpisDirektora
        _NarudzbenicaFooterImeTvrtke = _OtpremnicaFooterImeTvrtke
        _NarudzbenicaFooterAdresa = _OtpremnicaFooterAdresa
        _NarudzbenicaFooterSjediste = _OtpremnicaFooterSjediste
        _NarudzbenicaFooterTelefon = _OtpremnicaFooterTelefon
        _NarudzbenicaFooterMobitel = _OtpremnicaFooterMobitel
        _NarudzbenicaFooterEmail = _OtpremnicaFooterEmail
        _NarudzbenicaFooterDrzava = _OtpremnicaFooterDrzava
        _NarudzbenicaFooterWeb = _OtpremnicaFooterWeb
        _NarudzbenicaFooterFax = _OtpremnicaFooterFax
        ' The five fonts are copied here, but _NarudzbenicaFontDodatno is not. The Otpremnica copy
        ' leaves that font unchanged, while the Faktura and Ponuda copies overwrite it.
        _NarudzbenicaFontNaslov = _OtpremnicaFontNaslov
        _NarudzbenicaFontV = _OtpremnicaFontV
        _NarudzbenicaFontVNaziv = _OtpremnicaFontVNaziv
        _NarudzbenicaFontM = _OtpremnicaFontM
        _NarudzbenicaFontF = _OtpremnicaFontF

        ' Stamp image, its size, auto-size flag and position. They are copied as a group for the
        ' same reason as the logo fields.
        _NarudzbenicaPECAT = _OtpremnicaPECAT
        _NarudzbenicaPecatSirina = _OtpremnicaPecatSirina
        _NarudzbenicaPecatVisina = _OtpremnicaPecatVisina
        _NarudzbenicaAutoPecatSize = _OtpremnicaAutoPecatSize
        _NarudzbenicaPecatPozicija = _OtpremnicaPecatPozicija

        ' Called only after every field has been assigned, so whatever SpremiSettings does with
        ' the settings sees the complete copied set. What the Nothing argument selects is decided
        ' inside SpremiSettings, not here.
        SpremiSettings(Nothing)
    End Function

    ''' <summary>
    ''' Makes the order-form layout follow the Faktura layout. Like the other two copies, it returns
    ''' the default Byte 0 because nothing assigns the result.
    ''' </summary>
    Public Function NarudzbenicaUcitajFakturu() As Byte
        ' Unlike the Otpremnica copy, this one starts with the bottom logo and only then copies
        ' the item-picture settings. Since every assignment stands alone, this ordering has no
        ' effect on the result.
        _NarudzbenicaFooterDodatniRazmak = _FakturaFooterDodatniRazmak
        _NarudzbenicaLOGO_DOLE = _FakturaLOGO_DOLE
        _NarudzbenicaDoleAutoLogoSize = _FakturaDoleAutoLogoSize
        _NarudzbenicaLogoDoleSirina = _FakturaLogoDoleSirina
        _NarudzbenicaLogoDoleVisina = _FakturaLogoDoleVisina

        _NarudzbenicaArtikliSlika = _FakturaArtikliSlika
        _NarudzbenicaArtikliSlikaVisina = _FakturaArtikliSlikaVisina
        _NarudzbenicaArtikliSlikaPozicija = _FakturaArtikliSlikaPozicija
        _NarudzbenicaArtikliSlikaAutoSize = _FakturaArtikliSlikaAutoSize

        _NarudzbeniceTekstIznadDatuma = _FaktureTekstIznadDatuma
        _NarudzbeniceTekstIznadDatumaTekst = _FaktureTekstIznadDatumaTekst
        _NarudzbenicaMargineDesno = _FakturaMargineDesno
        _NarudzbenicaMargineLijevo = _FakturaMargineLijevo
        _NarudzbeniceIzradio = _FaktureIzradio
        _NarudzbenicaIspisMobitel = _FakturaIspisMobitel
        _NarudzbenicaIspisFax = _FakturaIspisFax
        _NarudzbenicaIspisMail = _FakturaIspisMail
        _NarudzbenicaIspisTelefon = _FakturaIspisTelefon
        _NarudzbenicaRedosljedNazivSifra = _FakturaRedosljedNazivSifra
        _NarudzbenicaMargine = _FakturaMargine
        _NarudzbenicaLOGO = _FakturaLOGO
        _NarudzbenicaFooterAlign = _FakturaFooterAlign
        _NarudzbenicaFooterDodatniTekst = _FakturaFooterDodatniTekst
        _NarudzbenicaFooterDodatniTekstAlign = _FakturaFooterDodatniTekstAlign
        _NarudzbenicaKolicinaDecimala = _FakturaKolicinaDecimala
        _NarudzbenicaArtikliMjera = _FakturaArtikliMjera
        _NarudzbenicaArtikliKataloski = _FakturaArtikliKataloski
        _NarudzbenicaUkupnoBold = _FakturaUkupnoBold
        _NarudzbenicaHeaderLinijaIspodWidth = _FakturaHeaderLinijaIspodWidth
        _NarudzbenicaHeaderLinijaIspodBoja = _FakturaHeaderLinijaIspodBoja
        _NarudzbenicaHeaderLinijaIspod = _FakturaHeaderLinijaIspod
        ' Of the three copies, only this one sets the line above the footer (its width, colour and
        ' on/off flag). After the Otpremnica or Ponuda copy, these three fields keep their
        ' previous order-form values.
        _NarudzbenicaFooterLinijaIznadWidth = _FakturaFooterLinijaIznadWidth
        _NarudzbenicaFooterLinijaIznadBoja = _FakturaFooterLinijaIznadBoja
        _NarudzbenicaFooterLinijaIznad = _FakturaFooterLinijaIznad
        ' The place-and-date setting is taken from _SjedisteDatumRacun, which uses Racun rather
        ' than Faktura in its name.
        _SjedisteDatumNarudzbenica = _SjedisteDatumRacun
        _NarudzbenicaPrimateljAlajn = _FakturaPrimateljAlajn
        _NarudzbenicaZaglavljeTekst = _FakturaZaglavljeTekst
        _NarudzbenicaAutoLogoSize = _FakturaAutoLogoSize
        _NarudzbenicaIspisNazivTvrtka = _FakturaIspisNazivTvrtka
        _NarudzbenicaIspisAdresaTvrtka = _FakturaIspisAdresaTvrtka
        _NarudzbenicaIspisSjedisteTvrtka = _FakturaIspisSjedisteTvrtka
        _NarudzbenicaIspisSjedisteDrzava = _FakturaIspisSjedisteDrzava
        _NarudzbenicaIspisMBTvrtke = _FakturaIspisMBTvrtke
        _NarudzbenicaIspisZiroTvrtka = _FakturaIspisZiroTvrtka
        _NarudzbenicaIspisKontaktTvrtka = _FakturaIspisKontaktTvrtka
        _NarudzbenicaZaglavljeLogo = _FakturaZaglavljeLogo
        _NarudzbenicaFooterLogo = _FakturaFooterLogo
        _NarudzbenicaGraniceGore = _FakturaGraniceGore
        _NarudzbenicaGraniceTop = _FakturaGraniceTop
        _NarudzbenicaGraniceRubovi = _FakturaGraniceRubovi
        _NarudzbenicaGraniceDole = _FakturaGraniceDole
        _NarudzbenicaGraniceArtikli = _FakturaGraniceArtikli

        _NarudzbenicaIspisBanka = _FakturaIspisBanka
        ' The payment-due heading is copied by this function and by the Ponuda copy. The
        ' Otpremnica copy leaves it untouched.
        _NarudzbenicaNaslovValutaPlacanja = _FakturaNaslovValutaPlacanja
        _NarudzbenicaArtikliSirina = _FakturaArtikliSirina
        _NarudzbenicaDonjaSirina = _FakturaDonjaSirina
        _NarudzbenicaRuboviSirina = _FakturaRuboviSirina
        _NarudzbenicaVrhSirina = _FakturaVrhSirina
        _NarudzbenicaArtikliRazmak = _FakturaArtikliRazmak
        _NarudzbenicaGornjaSirina = _FakturaGornjaSirina
        _NarudzbenicaLogoSirina = _FakturaLogoSirina
        _NarudzbenicaLogoVisina = _FakturaLogoVisina
        _NarudzbenicaRazmakNaslov = _FakturaRazmakNaslov
        _NarudzbenicaRazmakNakonContent = _FakturaRazmakNakonContent

        _IspisNarudzbenicaBojaRubovi = _IspisFakturaBojaRubovi
        _IspisNarudzbenicaBojaArtikli = _IspisFakturaBojaArtikli
        _IspisNarudzbenicaBojaDole = _IspisFakturaBojaDole
        ' As in the Otpremnica copy, the source is a _FakturaBojaGore field without the Ispis
        ' prefix, unlike the four colour lines around it.
        _IspisNarudzbenicaBojaGore = _FakturaBojaGore
        _IspisNarudzbenicaBojaVrh = _IspisFakturaBojaVrh
        _NarudzbenicaBojaHeader = _FakturaBojaHeader
        _NarudzbenicaBojaFooter = _FakturaBojaFooter
        _NarudzbenicaBojaContent = _FakturaBojaContent
        _NarudzbenicaBojaNaslov = _FakturaBojaNaslov
        _NarudzbenicaArtikliSifra = _FakturaArtikliSifra
        ' Unlike the other two copies, this one sets the unit and catalogue-column flags earlier,
        ' next to the quantity decimals, rather than after the row-number flag.
        _NarudzbenicaArtikliRbr = _RedniBrojeviArtikliFaktura

        ' Faktura does supply the director signature flag, so after this copy the order form
        ' matches the invoice on that setting.
        _NarudzbenicaPotpisDirektora = _FakturaPotpisDirektora
        _NarudzbenicaFooterImeTvrtke = _FakturaFooterImeTvrtke
        _NarudzbenicaFooterAdresa = _FakturaFooterAdresa
        _NarudzbenicaFooterSjediste = _FakturaFooterSjediste
        _NarudzbenicaFooterTelefon = _FakturaFooterTelefon
        _NarudzbenicaFooterMobitel = _FakturaFooterMobitel
        _NarudzbenicaFooterEmail = _FakturaFooterEmail
        _NarudzbenicaFooterDrzava = _FakturaFooterDrzava
        _NarudzbenicaFooterWeb = _FakturaFooterWeb
        _NarudzbenicaFooterFax = _FakturaFooterFax
        ' The extra font is copied first here, but last in the Ponuda copy. The position does not
        ' matter because each font field is assigned independently.
        _NarudzbenicaFontDodatno = _FakturaFontDodatno
        _NarudzbenicaFontNaslov = _FakturaFontNaslov
        _NarudzbenicaFontV = _FakturaFontV
        _NarudzbenicaFontVNaziv = _FakturaFontVNaziv
        _NarudzbenicaFontM = _FakturaFontM
        _NarudzbenicaFontF = _FakturaFontF

        _NarudzbenicaPECAT = _FakturaPECAT
        _NarudzbenicaPecatSirina = _FakturaPecatSirina
        _NarudzbenicaPecatVisina = _FakturaPecatVisina
        _NarudzbenicaAutoPecatSize = _FakturaAutoPecatSize
        _NarudzbenicaPecatPozicija = _FakturaPecatPozicija

        ' This runs only after the whole Faktura set has been copied. If a step above throws, the
        ' call is never reached.
        SpremiSettings(Nothing)
    End Function


    ''' <summary>
    ''' Makes the order-form layout follow the Ponuda layout. Of the three sources, only this one
    ''' copies both the partner OIB placement and the payment-due heading, and it skips the director
    ''' signature and the line above the footer.
    ''' </summary>
    Public Function NarudzbenicaUcitajPonudu() As Byte
        ' Item-picture settings are copied in the order flag, height, position, auto-size, which
        ' matches the Faktura copy rather than the Otpremnica one.
        _NarudzbenicaFooterDodatniRazmak = _PonudaFooterDodatniRazmak
        _NarudzbenicaArtikliSlika = _PonudaArtikliSlika
        _NarudzbenicaArtikliSlikaVisina = _PonudaArtikliSlikaVisina
        _NarudzbenicaArtikliSlikaPozicija = _PonudaArtikliSlikaPozicija
        _NarudzbenicaArtikliSlikaAutoSize = _PonudaArtikliSlikaAutoSize
        _NarudzbenicaLOGO_DOLE = _PonudaLOGO_DOLE
        _NarudzbenicaDoleAutoLogoSize = _PonudaDoleAutoLogoSize
        _NarudzbenicaLogoDoleSirina = _PonudaLogoDoleSirina
        _NarudzbenicaLogoDoleVisina = _PonudaLogoDoleVisina

        _NarudzbeniceTekstIznadDatuma = _PonudeTekstIznadDatuma
        _NarudzbeniceTekstIznadDatumaTekst = _PonudeTekstIznadDatumaTekst
        _NarudzbenicaMargineDesno = _PonudaMargineDesno
        _NarudzbenicaMargineLijevo = _PonudaMargineLijevo
        _NarudzbeniceIzradio = _PonudeIzradio
        _NarudzbenicaIspisMobitel = _PonudaIspisMobitel
        _NarudzbenicaIspisFax = _PonudaIspisFax
        _NarudzbenicaIspisMail = _PonudaIspisMail
        _NarudzbenicaIspisTelefon = _PonudaIspisTelefon
        _NarudzbenicaRedosljedNazivSifra = _PonudaRedosljedNazivSifra
        _NarudzbenicaMargine = _PonudaMargine
        _NarudzbenicaLOGO = _PonudaLOGO
        _NarudzbenicaFooterAlign = _PonudaFooterAlign
        _NarudzbenicaFooterDodatniTekst = _PonudaFooterDodatniTekst
        _NarudzbenicaFooterDodatniTekstAlign = _PonudaFooterDodatniTekstAlign
        _NarudzbenicaKolicinaDecimala = _PonudaKolicinaDecimala
        _NarudzbenicaUkupnoBold = _PonudaUkupnoBold
        _NarudzbenicaHeaderLinijaIspodWidth = _PonudaHeaderLinijaIspodWidth
        _NarudzbenicaHeaderLinijaIspodBoja = _PonudaHeaderLinijaIspodBoja
        _NarudzbenicaHeaderLinijaIspod = _PonudaHeaderLinijaIspod
        _SjedisteDatumNarudzbenica = _SjedisteDatumPonuda
        _NarudzbenicaPrimateljAlajn = _PonudaPrimateljAlajn
        _NarudzbenicaZaglavljeTekst = _PonudaZaglavljeTekst
        _NarudzbenicaAutoLogoSize = _PonudaAutoLogoSize
        _NarudzbenicaIspisNazivTvrtka = _PonudaIspisNazivTvrtka
        ' As in the Otpremnica copy, the partner OIB position is taken over from the source
        ' document.
        _NarudzbenicaOIBPartnerLijevo = _PonudaOIBPartnerLijevo
        _NarudzbenicaIspisAdresaTvrtka = _PonudaIspisAdresaTvrtka
        _NarudzbenicaIspisSjedisteTvrtka = _PonudaIspisSjedisteTvrtka
        _NarudzbenicaIspisSjedisteDrzava = _PonudaIspisSjedisteDrzava
        _NarudzbenicaIspisMBTvrtke = _PonudaIspisMBTvrtke
        _NarudzbenicaIspisZiroTvrtka = _PonudaIspisZiroTvrtka
        _NarudzbenicaIspisKontaktTvrtka = _PonudaIspisKontaktTvrtka
        _NarudzbenicaZaglavljeLogo = _PonudaZaglavljeLogo
        _NarudzbenicaFooterLogo = _PonudaFooterLogo
        _NarudzbenicaGraniceGore = _PonudaGraniceGore
        _NarudzbenicaGraniceTop = _PonudaGraniceTop
        _NarudzbenicaGraniceRubovi = _PonudaGraniceRubovi
        _NarudzbenicaGraniceDole = _PonudaGraniceDole
        _NarudzbenicaGraniceArtikli = _PonudaGraniceArtikli
        _NarudzbenicaIspisBanka = _PonudaIspisBanka
        ' The payment-due heading comes from Ponuda, which is the same group of settings the
        ' Faktura copy fills.
        _NarudzbenicaNaslovValutaPlacanja = _PonudaNaslovValutaPlacanja
        _NarudzbenicaArtikliSirina = _PonudaArtikliSirina
        _NarudzbenicaDonjaSirina = _PonudaDonjaSirina
        _NarudzbenicaRuboviSirina = _PonudaRuboviSirina
        _NarudzbenicaVrhSirina = _PonudaVrhSirina
        _NarudzbenicaArtikliRazmak = _PonudaArtikliRazmak
        _NarudzbenicaGornjaSirina = _PonudaGornjaSirina
        _NarudzbenicaLogoSirina = _PonudaLogoSirina
        _NarudzbenicaLogoVisina = _PonudaLogoVisina
        _NarudzbenicaRazmakNaslov = _PonudaRazmakNaslov
        _NarudzbenicaRazmakNakonContent = _PonudaRazmakNakonContent

        _IspisNarudzbenicaBojaRubovi = _IspisPonudaBojaRubovi
        _IspisNarudzbenicaBojaArtikli = _IspisPonudaBojaArtikli
        _IspisNarudzbenicaBojaDole = _IspisPonudaBojaDole
        ' Unlike the Otpremnica and Faktura copies, the upper colour comes from an
        ' _IspisPonudaBojaGore field, so all five Ispis colour sources share one naming pattern.
        _IspisNarudzbenicaBojaGore = _IspisPonudaBojaGore
        _IspisNarudzbenicaBojaVrh = _IspisPonudaBojaVrh
        _NarudzbenicaBojaHeader = _PonudaBojaHeader
        _NarudzbenicaBojaFooter = _PonudaBojaFooter
        _NarudzbenicaBojaContent = _PonudaBojaContent
        _NarudzbenicaBojaNaslov = _PonudaBojaNaslov
        _NarudzbenicaArtikliSifra = _PonudaArtikliSifra
        ' The row-number flag comes from _RedniBrojeviArtikliPonuda. It is followed by the unit
        ' and catalogue flags, in the same order as the Otpremnica copy.
        _NarudzbenicaArtikliRbr = _RedniBrojeviArtikliPonuda
        _NarudzbenicaArtikliMjera = _PonudaArtikliMjera
        _NarudzbenicaArtikliKataloski = _PonudaArtikliKataloski


        ' The footer block starts straight at the company name. No signature assignment comes
        ' before it, so _NarudzbenicaPotpisDirektora is left as it was.
        _NarudzbenicaFooterImeTvrtke = _PonudaFooterImeTvrtke
        _NarudzbenicaFooterAdresa = _PonudaFooterAdresa
        _NarudzbenicaFooterSjediste = _PonudaFooterSjediste
        _NarudzbenicaFooterTelefon = _PonudaFooterTelefon
        _NarudzbenicaFooterMobitel = _PonudaFooterMobitel
        _NarudzbenicaFooterEmail = _PonudaFooterEmail
        _NarudzbenicaFooterDrzava = _PonudaFooterDrzava
        _NarudzbenicaFooterWeb = _PonudaFooterWeb
        _NarudzbenicaFooterFax = _PonudaFooterFax
        _NarudzbenicaFontNaslov = _PonudaFontNaslov
        _NarudzbenicaFontV = _PonudaFontV
        _NarudzbenicaFontVNaziv = _PonudaFontVNaziv
        _NarudzbenicaFontM = _PonudaFontM
        _NarudzbenicaFontF = _PonudaFontF
        ' The extra font is copied last among the fonts, so after this function all six order-form
        ' fonts, including FontDodatno, match the offer.
        _NarudzbenicaFontDodatno = _PonudaFontDodatno

        _NarudzbenicaPECAT = _PonudaPECAT
        _NarudzbenicaPecatSirina = _PonudaPecatSirina
        _NarudzbenicaPecatVisina = _PonudaPecatVisina
        _NarudzbenicaAutoPecatSize = _PonudaAutoPecatSize
        _NarudzbenicaPecatPozicija = _PonudaPecatPozicija

        ' This persists or applies the order form in its Ponuda-derived state. Fields this
        ' function skipped go along with their earlier values.
        SpremiSettings(Nothing)
    End Function

End Class
