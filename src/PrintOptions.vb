Partial Public Class PrintOptions
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Until assigned, fields keep their type defaults. Integer, Byte and Decimal fields start at
    ''' 0, Boolean at False, and String, Font and XmlDocument at Nothing. Date starts at
    ''' Date.MinValue and Color at Color.Empty. Any reader that runs before the settings are filled
    ''' in sees these values, not the user's choices.
    ''' </summary>
    Private _DatumZaOdrzavanje As Date
    ''' <summary>
    ''' This Integer accepts negative values, and nothing in its declaration bounds it, so code that
    ''' treats it as a count must reject anything below zero itself. A fresh instance reports 0
    ''' here, which cannot be told apart from a count that really is zero.
    ''' </summary>
    Private _OdrzavanjeCount As Integer
    ''' <summary>
    ''' Converting a Byte flag to Boolean tests for nonzero, so 2 or 255 act as True just like 1,
    ''' and only 0 is False. In the other direction, CByte(True) gives 255, not 1. A Byte holds only
    ''' 0 to 255, and converting a larger Integer into one raises OverflowException.
    ''' </summary>
    Private _DirektSlanjeMail As Byte
    ''' <summary>
    ''' Not on a Byte flips all eight bits: Not 1 gives 254 and Not 0 gives 255. Both are nonzero,
    ''' so toggling a 1/0 Byte with Not turns True into another True and never returns it to 0. If(x
    ''' = 0, 1, 0) keeps the value inside 0 and 1.
    ''' </summary>
    Private _ProvjeraUnosKolicina As Byte
    ''' <summary>
    ''' Byte is unsigned, so a marker such as -1 cannot be stored: CByte(-1) raises
    ''' OverflowException. Because 0 is both the default and the lowest value, a switch never set
    ''' and one deliberately set off read the same.
    ''' </summary>
    Private _ProvjeraUnosCijena As Byte
    ''' <summary>
    ''' Unlike the Byte and Integer switches around it, this is a real Boolean. It holds only True
    ''' or False and can be tested with If ucitavam Then, with no conversion and no comparison
    ''' against a number.
    ''' </summary>
    Private ucitavam As Boolean
    ''' <summary>
    ''' Under Option Strict On, a Byte does not convert implicitly to Boolean, so handing this to a
    ''' Boolean property needs CBool written out. Under Option Strict Off the same conversion
    ''' happens silently, and a stored 2 passes as True.
    ''' </summary>
    Private _SlanjeMail_SSL As Byte
    Private _SlanjeMail_AutoBcc As Byte
    ''' <summary>
    ''' In VB, = treats Nothing and "" as equal, so _SlanjeMail_From = "" is True while the field is
    ''' still unassigned, yet _SlanjeMail_From.Length throws NullReferenceException at that point.
    ''' String.IsNullOrEmpty, or Len, which returns 0 for Nothing, covers both cases.
    ''' </summary>
    Private _SlanjeMail_From As String 'string
    ''' <summary>
    ''' A String keeps leading and trailing spaces exactly as assigned, so " x" and "x" compare
    ''' unequal. The field does no trimming itself, so any trimming has to happen where the value is
    ''' written or read.
    ''' </summary>
    Private _SlanjeMail_Host As String 'string
    ''' <summary>
    ''' A TCP port must be a whole number from 1 to 65535, so this text has to be parsed before it
    ''' is used as a port. Text that is not a whole number, or lies outside that range, fails that
    ''' step.
    ''' </summary>
    Private _SlanjeMail_Port As String

    ''' <summary>
    ''' String comparison with = follows Option Compare, which is Binary unless the file or project
    ''' sets Text. Under Binary, two texts that differ only in letter case compare unequal.
    ''' </summary>
    Private _SlanjeMail_Adresa As String 'string
    Private _SlanjeMail_Lozinka As String 'string
    ''' <summary>
    ''' Not on an Integer is bitwise as well: Not 1 is -2 and Not 0 is -1. Both are nonzero, so
    ''' flipping a 1/0 Integer flag with Not never yields 0, and a later test written as = 1 fails
    ''' for either result.
    ''' </summary>
    Private _UnosViseProzora As Integer
    Private _ProvjeraZaNadogranje As Integer
    Private _ViseTvrtkiSinkro As Integer
    ''' <summary>
    ''' Comparing two flags of different types with = compares their numbers, not their truth. An
    ''' Integer holding -1 and a Byte holding 255 both read as True through CBool, yet -1 = 255 is
    ''' False.
    ''' </summary>
    Private _PartneriNazivUnique As Integer
    ''' <summary>
    ''' If either of these two is used as a Windows Forms list or combo index, its 0 default selects
    ''' the first entry, while -1 is the value those controls use for no selection. A value never
    ''' set and a deliberate first choice therefore look identical.
    ''' </summary>
    Private _SifreProizvodaOdabraniLink As Integer
    Private _SifreProizvodaOdabranaGrupa As Integer
    ''' <summary>
    ''' Nothing here limits this String to one character. Reading its first character with (0) or
    ''' .Chars(0) throws NullReferenceException while it is Nothing and IndexOutOfRangeException
    ''' when it is "", so check both before indexing.
    ''' </summary>
    Private _SifreProizvodaOdabranoSlovo As String
    Private _SifreProizvodaNazivCheckiran As Integer
    Private _SastavniceIspisDodatno As Integer
    Private _SastavniceIspisDodatnoKolicina As Integer
    ''' <summary>
    ''' _FaktureBrojOdobrenje and _FaktureBrojOdobrenjeTekst are separate fields, like the two
    ''' Ponude fields beside them. Assigning one never touches the other, so a switch set to 1 can
    ''' sit next to text that is still Nothing.
    ''' </summary>
    Private _FaktureBrojOdobrenje As Integer
    Private _PonudeBrojOdobrenjeTekst As String
    Private _FaktureBrojOdobrenjeTekst As String
    Private _PonudeBrojOdobrenje As Integer
    ''' <summary>
    ''' Because this is an Integer, CBool treats any nonzero value as True. A Boolean True converted
    ''' into it becomes -1, not 1, so a test written as "= 1" would miss it.
    ''' </summary>
    Private _PonudaVrijediDo As Integer 'boolean odnosno 1/0
    ''' <summary>
    ''' If this is added to a date through Date.AddDays, the Integer widens to Double without loss.
    ''' A negative value moves the date backwards, and a result beyond Date.MaxValue makes AddDays
    ''' throw ArgumentOutOfRangeException.
    ''' </summary>
    Private _RacunRokPlacanja As Integer
    Private _UslugeNazivUnique As Integer
    Private _ArtikliNazivUnique As Integer
    Private _SifrePartneriView As Integer
    ''' <summary>
    ''' New Size(_SifrePartneriWidth, _SifrePartneriHeight) equals Size.Empty while both are still
    ''' 0. Size.IsEmpty is True only when width and height are both 0, so a width of 0 with a height
    ''' of 300 is not reported as empty.
    ''' </summary>
    Private _SifrePartneriWidth As Integer
    Private _SifrePartneriHeight As Integer
    Private _SifreArtikliView As Integer
    ''' <summary>
    ''' Color is a structure, so an unassigned colour field is Color.Empty, not Black. Test IsEmpty
    ''' to tell a colour never set from a chosen one. Color equality also compares the colour's
    ''' name: Color.FromArgb(255, 0, 0) does not equal Color.Red, so compare ToArgb() values when
    ''' only the shade matters.
    ''' </summary>
    Private _pnlBojaTop As System.Drawing.Color
    ''' <summary>
    ''' Color.Empty.ToArgb() returns 0, the same as Color.FromArgb(0, 0, 0, 0).ToArgb(). A ToArgb
    ''' comparison therefore cannot tell a colour never set from a deliberately chosen fully
    ''' transparent black; only IsEmpty separates them.
    ''' </summary>
    Private _pnlBojaPnl As System.Drawing.Color
    Private _BojaProdaja As System.Drawing.Color
    Private _BojaNabava As System.Drawing.Color

    ''' <summary>
    ''' Strings are immutable, so copying one of these into another variable shares the text. A
    ''' later assignment to either one leaves the other with its old value.
    ''' </summary>
    Private _GUserName As String
    Private _PIme As String
    ''' <summary>
    ''' Each Byte switch in this group sits beside its own String. Joining text with &amp; treats
    ''' Nothing as "", so if a switch is 1 and its text was never assigned, "Label: " &amp; text
    ''' yields "Label: " with nothing after it rather than an error.
    ''' </summary>
    Private _OtpremniceTekstIznadDatuma As Byte
    Private _OtpremniceTekstIznadDatumaTekst As String
    Private _PonudeTekstIznadDatuma As Byte
    Private _PonudeTekstIznadDatumaTekst As String
    Private _FaktureTekstIznadDatuma As Byte
    Private _FaktureTekstIznadDatumaTekst As String
    Private _NarudzbeniceTekstIznadDatuma As Byte
    Private _NarudzbeniceTekstIznadDatumaTekst As String

    ''' <summary>
    ''' A Short holds at most 32,767, so converting one of these Integer counts into a Short, the
    ''' type of PrinterSettings.Copies, raises OverflowException above that. At its 0 default the
    ''' count asks for no copies at all.
    ''' </summary>
    Private _OtpremniceIspisBrojKopija As Integer
    Private _OtpremniceIzradio As Byte
    Private _OtpremniceIzradioTekst As String
    Private _PonudeIspisBrojKopija As Integer
    ''' <summary>
    ''' Each of these Byte switches holds any value from 0 to 255 and is read on its own. Nothing
    ''' here makes them exclusive, so both can be nonzero at once.
    ''' </summary>
    Private _DokumentiIspisBrojKopijaPovezi As Byte
    Private _DokumentiIspisBrojKopijaProgram As Byte
    Private _DokumentiPDFIspisBrojStranice As Byte
    Private _PonudeIzradio As Byte
    Private _PonudeIzradioTekst As String
    Private _FaktureIspisBrojKopija As Integer
    Private _FaktureIzradio As Byte
    Private _FaktureIzradioTekst As String
    Private _FakturePoslovnaJedinica As Byte
    Private _FakturePoslovnaJedinicaTekst As String
    Private _NarudzbeniceIspisBrojKopija As Integer
    Private _NarudzbeniceIzradio As Byte
    Private _NarudzbeniceIzradioTekst As String
    Private _DostavniceDostavljac As Byte
    Private _UracunajOvisneUNabavnuCijenu As Byte
    Private _InozemniPitajJezik As Byte
    Private _SkladisteManipulacijaVidljiva As Byte
    Private _UslugeManipulacijaVidljiva As Byte
    Private _SkladisteKomboSlova As Integer
    Private _UslugeKomboSlova As Integer
    Private _SkladisteAktivniArtikli As Integer
    Private _SkladisteOdabranoSkladiste As Integer
    Private _ProzorFaktureStatistika As Byte
    Private _ProzorPonudeStatistika As Byte
    Private _ProzorOtpremniceStatistika As Byte
    Private _ProzorUlazneFaktureStatistika As Byte
    ''' <summary>
    ''' These four Integer heights are independent fields, and at 0 each describes an area of zero
    ''' height. Code that sizes a panel from one must decide what 0 means, since 0 is also the value
    ''' every fresh instance holds.
    ''' </summary>
    Private _ProzorFaktureArtikliVisina As Integer
    Private _ProzorPonudeArtikliVisina As Integer
    Private _ProzorOtpremniceArtikliVisina As Integer
    Private _ProzorUlazneFaktureArtikliVisina As Integer
    Private _GlavnaLayoutOsnovno As Byte
    Private _GlavnaLayoutNabava As Byte
    Private _GlavnaLayoutProdaja As Byte
    Private _StriktnoRacunanje As Byte
    Private _NacinZaokruzivanje As Byte
    ''' <summary>
    ''' The prefix and suffix fields are Nothing until assigned, and &amp; treats Nothing as "".
    ''' With both unset, prefix &amp; "17" &amp; suffix gives just "17"; with a prefix of "A-" it
    ''' gives "A-17".
    ''' </summary>
    Private _AutoSifraArtikliPrefiks As String
    Private _AutoSifraUslugePrefiks As String
    Private _AutoSifraArtikliSufiks As String
    Private _AutoSifraUslugeSufiks As String
    Private _AutoSifreNacin As Byte
    Private _PeriodicniOpcijaFilterDatum As Byte
    ''' <summary>
    ''' These texts may run over several lines. vbCrLf is two characters, so "A" &amp; vbCrLf &amp;
    ''' "B" has Length 4, and any character count over these texts includes two for each line break.
    ''' </summary>
    Private _OpomenaTekstPrije As String
    Private _OpomenaTekstPoslije As String
    Private _OpomenaTekstPotpis As String
    Private _OpomenaNaslov As String
    Private _OpomenaPotpis As Byte
    Private _OpomenaMailNaslov As String
    Private _OpomenaMailPoruka As String
    ''' <summary>
    ''' Decimal keeps values such as 1.5 exactly. Converting to Integer rounds halves to even, so
    ''' CInt(2.5D) is 2 and CInt(3.5D) is 4. Converting to Single or Double can also lose digits.
    ''' </summary>
    Private _FakturaMargineLijevo As Decimal
    ''' <summary>
    ''' The left and right values are stored apart, and nothing here checks them against each other
    ''' or against any width. Code that lays out content between them must itself ensure that the
    ''' space left over stays above zero.
    ''' </summary>
    Private _FakturaMargineDesno As Decimal
    Private _FakturaRedosljedNazivSifra As Byte
    Private _FakturaIspisSlovima As Byte
    Private _FakturaInozemniTecaj As Byte
    Private _FakturaInozemniSWIFT As Byte
    Private _FakturaInozemniIBAN As Byte
    Private _FakturaInozemniDevizniRacun As Byte
    Private _FakturaInozemniIspisSlovima As Byte
    Private _FakturaMargine As Byte
    Private _FakturaPECAT As Byte
    ''' <summary>
    ''' Width and height are separate Decimals, so changing one never rescales the other. Keeping an
    ''' image's proportions means deriving one from the other: for a picture twice as wide as tall,
    ''' a width of 60 calls for a height of 30.
    ''' </summary>
    Private _FakturaPecatSirina As Decimal
    Private _FakturaPecatVisina As Decimal
    Private _FakturaAutoPecatSize As Integer
    Private _FakturaPecatPozicija As Integer
    Private _FakturaDatumOtprema As Byte
    Private _FakturaTekstPrijeArtikala As String
    Private _FakturaMaloprodajniNacin As Byte
    ''' <summary>
    ''' If one of these is passed to Math.Round(Decimal, Integer), the decimal count must lie
    ''' between 0 and 28. Math.Round throws ArgumentOutOfRangeException beyond that range, while a
    ''' Byte can still hold values up to 255.
    ''' </summary>
    Private _FakturaKolicinaDecimala As Byte
    Private _FakturaCijenaDecimala As Byte
    Private _FakturaTesktIspredDatumaBool As Byte
    Private _FakturaTesktIspredDatuma As String
    Private _FakturaNacinPlacanja As Byte
    Private _FakturaNacinPlacanjaPozicija As Integer
    Private _FakturaArtikliDodatnoCrta As Byte
    ''' <summary>
    ''' Color.Empty has an alpha of 0, so a Pen built from this colour while it is still unset draws
    ''' an invisible line, even when the switch beside it is 1.
    ''' </summary>
    Private _FakturaArtikliDodatnoCrtaBoja As System.Drawing.Color
    Private _FakturaArtikliDodatnoCrtaSirina As Decimal
    Private _FakturaUkupnoBold As Byte
    Private _IspisRekapitulacijaPoreza As Byte
    Private _IspisRekapitulacijaPorezaPonude As Byte
    Private _ToolStripDockDesno As Byte
    Private _FakturaNabCijenaExcel As Byte
    Private _FakturaFooterMBS As Byte
    Private _FakturaFooterOIB As Byte
    Private _FakturaFooterTemeljniKapital As Byte
    Private _FakturaFooterOdgovornaOsoba As Byte
    Private _FakturaHeaderOIB As Byte
    Private _FakturaHeaderPDV_ID As Byte
    Private _FakturaHeaderIBAN As Byte
    Private _FakturaFooterIBAN As Byte
    Private _PonudaHeaderIBAN As Byte
    Private _PonudaFooterIBAN As Byte
    Private _OtpremnicaHeaderIBAN As Byte
    Private _OtpremnicaFooterIBAN As Byte
    Private _FakturaNabCijenaExcelMetoda As Byte
    Private _FakturaNaslovValutaPlacanja As Byte
    Private _NaslovFaktura As String
    Private _NaslovFakturaMalo As String
    ''' <summary>
    ''' Converting an Integer to an enum with CType never checks the value. Passing 7 as a
    ''' StringAlignment, whose members are 0 to 2, yields an undefined member without any error;
    ''' [Enum].IsDefined is the check for that.
    ''' </summary>
    Private _FakturaPrimateljAlajn As Integer
    Private _FakturaR1Alajn As Integer
    Private _FakturaOIBPartnerLijevo As Byte
    Private _NarudzbenicaOIBPartnerLijevo As Byte
    Private _PonudaOIBPartnerLijevo As Byte
    Private _OtpremnicaOIBPartnerLijevo As Byte
    ''' <summary>
    ''' Decimal admits negative values, so a negative spacing can be stored here. Nothing in these
    ''' three declarations keeps them at zero or above.
    ''' </summary>
    Private _FakturaRazmakZaglavljePrimatelj As Decimal
    Private _FakturaRazmakNaslov As Decimal
    Private _FakturaRazmakNakonContent As Decimal
    Private _RacunTXTDodatni As String
    Private _FakturaAutoLogoSize As Integer
    Private _RacunR1 As Byte
    Private _FakturaZaglavljeTekst As Integer
    Private _FakturaIspisNazivTvrtka As Byte
    Private _FakturaIspisAdresaTvrtka As Byte
    Private _FakturaIspisSjedisteTvrtka As Byte
    Private _FakturaIspisSjedisteDrzava As Byte
    Private _FakturaIspisMBTvrtke As Byte
    Private _FakturaIspisZiroTvrtka As Byte
    Private _FakturaIspisKontaktTvrtka As Byte
    Private _FakturaIspisMail As Byte
    Private _FakturaIspisTelefon As Byte
    Private _FakturaIspisFax As Byte
    Private _FakturaIspisMobitel As Byte
    Private _FakturaZaglavljeLogo As Integer
    Private _FakturaGraniceGore As Byte
    Private _FakturaGraniceTop As Byte
    Private _FakturaGraniceRubovi As Byte
    Private _FakturaGraniceDole As Byte
    Private _FakturaGraniceArtikli As Byte
    Private _FakturaIspisBanka As Byte
    Private _FakturaDonjaSirina As Decimal
    Private _FakturaGornjaSirina As Decimal
    Private _FakturaArtikliRazmak As Decimal
    Private _FakturaVrhSirina As Decimal
    Private _FakturaArtikliSirina As Decimal
    Private _FakturaRuboviSirina As Decimal
    ''' <summary>
    ''' Each of these five colours is its own field, so a document whose borders should share one
    ''' colour needs all five set. Any left unassigned stays Color.Empty while the rest hold real
    ''' colours.
    ''' </summary>
    Private _IspisFakturaBojaVrh As System.Drawing.Color
    Private _FakturaBojaGore As System.Drawing.Color
    Private _IspisFakturaBojaArtikli As System.Drawing.Color
    Private _IspisFakturaBojaDole As System.Drawing.Color
    Private _IspisFakturaBojaRubovi As System.Drawing.Color
    Private _FakturaArtikliSifra As Byte
    Private _FakturaArtikliDodatno As Byte
    Private _FakturaArtikliRUC As Byte
    Private _FakturaArtikliMjera As Byte
    Private _FakturaArtikliKataloski As Byte
    Private _FakturaArtikliRabatKN As Byte
    Private _FakturaArtikliRabatPosto As Byte
    Private _FakturaArtikliPopust As Byte
    Private _FakturaArtikliPopustPosto As Byte
    Private _FakturaArtikliPoreznaStopa As Byte
    Private _FakturaPrikazValuta As Byte
    Private _PonudaPrikazValuta As Byte
    Private _FakturaArtikliCijena As Byte
    Private _FakturaArtikliIznos As Byte
    Private _PonudaArtikliCijena As Byte
    Private _PonudaArtikliIznos As Byte
    Private _DokumentUnosRabat As Byte
    Private _DokumentUnosRbr As Byte
    Private _DokumentUnosPopust As Byte
    Private _FakturaArtikliCijenaRabat As Byte
    Private _FakturaArtikliSlika As Byte
    Private _FakturaArtikliSlikaVisina As Decimal
    Private _FakturaArtikliSlikaPozicija As Integer
    Private _FakturaArtikliSlikaAutoSize As Integer
    Private _FakturaFooterLogo As Integer
    Private _FakturaLOGO_DOLE As Byte
    Private _FakturaLogoDoleSirina As Decimal
    Private _FakturaLogoDoleVisina As Decimal
    Private _FakturaDoleAutoLogoSize As Integer
    Private _FakturaPotpisDirektora As Byte
    ''' <summary>
    ''' Font is a reference type that implements IDisposable and holds a GDI+ handle. An unassigned
    ''' font field is Nothing, so code that measures or draws with it must handle Nothing until a
    ''' font is set.
    ''' </summary>
    Private _FakturaFontV As System.Drawing.Font
    ''' <summary>
    ''' Font properties such as Size and Style are read-only, so a different size or style needs a
    ''' new object, for example New Font(oldFont, FontStyle.Bold). The replaced Font keeps its
    ''' handle until it is disposed or collected.
    ''' </summary>
    Private _FakturaFontVNaziv As System.Drawing.Font
    Private _FakturaFontM As System.Drawing.Font
    Private _FakturaFontDodatno As System.Drawing.Font
    Private _FakturaFontF As System.Drawing.Font
    Private _FakturaFontNaslov As System.Drawing.Font
    Private _FakturaFontDodatnoBoja As System.Drawing.Color
    Private _FakturaBojaNaslov As System.Drawing.Color
    Private _FakturaBojaContent As System.Drawing.Color
    Private _FakturaBojaHeader As System.Drawing.Color
    Private _FakturaBojaFooter As System.Drawing.Color
    Private _FakturaLOGO As Byte
    Private _FakturaLogoSirina As Decimal
    Private _FakturaLogoVisina As Decimal
    Private _FakturaIspisSatMinuta As Byte
    Private _FakturaIspisFiskal As Byte
    Private _FakturaNazivPoslovneVeleprodaja As String
    Private _FakturaNazivPoslovneMaloprodaja As String
    Private _FakturaNazivPoslovnePredujmovi As String
    Private _FakturaBrojUredjajaVeleprodaja As String
    Private _FakturaBrojUredjajaMaloprodaja As String
    Private _FakturaBrojUredjajaPredujmovi As String
    ''' <summary>
    ''' Each footer item here is an Integer, whereas the matching header switches above are Bytes.
    ''' These fields therefore accept negative numbers and values above 255, and nothing in their
    ''' declarations restricts them to 1/0.
    ''' </summary>
    Private _FakturaFooterImeTvrtke As Integer
    Private _FakturaFooterAdresa As Integer
    Private _FakturaFooterSjediste As Integer
    Private _FakturaFooterTelefon As Integer
    Private _FakturaFooterMobitel As Integer
    Private _FakturaFooterEmail As Integer
    Private _FakturaFooterDrzava As Integer
    Private _FakturaFooterWeb As Integer
    Private _FakturaFooterFax As Integer
    Private _FakturaFooterZiro As Integer
    Private _FakturaFooterBanka As Integer
    Private _FakturaHeaderLinijaIspod As Byte
    Private _FakturaHeaderLinijaIspodBoja As System.Drawing.Color
    ''' <summary>
    ''' Pen widths are Single, and this Integer widens to one without loss, so 2 becomes 2.0. The
    ''' width and the colour beside it are stored apart, and neither is checked against the switch
    ''' above them.
    ''' </summary>
    Private _FakturaHeaderLinijaIspodWidth As Integer
    Private _FakturaRobuPreuzeo As Byte
    Private _RedniBrojeviArtikliFaktura As Byte
    Private _SjedisteDatumRacun As Byte
    Private _FakturaFooterDodatniTekst As String
    Private _FakturaFooterAlign As Integer
    Private _FakturaFooterDodatniRazmak As Decimal
    Private _FakturaFooterDodatniTekstAlign As Integer
    Private _FakturaFooterLinijaIznad As Byte
    Private _FakturaFooterLinijaIznadBoja As System.Drawing.Color
    Private _FakturaFooterLinijaIznadWidth As Integer
    Private _FakturaPredujamTekstPrijeArtikala As String
    Private _FakturaPredujamTekstPoslijeArtikala As String
    Private _FakturaPredujamMaloprodajniNacin As Byte
    Private _NaslovFakturaPredujam As String
    Private _NaslovFakturaPredujamStorno As String
    Private _OtpremnicaIspisSlovima As Byte
    Private _OtpremnicaDvostrukiIspis As Byte
    Private _OtpremnicaDvostrukiIspisCrta As Byte
    Private _OtpremnicaDvostrukiIspisHeader As Byte
    Private _OtpremnicaDvostrukiIspisFooter As Byte
    Private _OtpremnicaIspisDostavljac As Byte
    Private _OtpremnicaIspisDostavljacLinija As Byte
    Private _OtpremnicaIspisDostavljacBold As Byte
    Private _OtpremnicaIspisVozilo As Byte
    Private _OtpremnicaIspisVoziloLinija As Byte
    Private _OtpremnicaIspisVoziloBold As Byte
    Private _OtpremnicaRedosljedNazivSifra As Byte
    Private _OtpremnicaMargine As Byte
    Private _OtpremnicaTekstPrijeArtikala As String
    Private _OtpremnicaFooterMBS As Byte
    Private _OtpremnicaFooterOIB As Byte
    Private _OtpremnicaFooterTemeljniKapital As Byte
    Private _OtpremnicaFooterOdgovornaOsoba As Byte
    Private _OtpremnicaHeaderOIB As Byte
    Private _OtpremnicaKolicinaDecimala As Byte
    Private _OtpremnicaCijenaDecimala As Byte
    Private _OtpremnicaArtikliDodatno As Byte
    Private _OtpremnicaArtikliDodatnoCrta As Byte
    Private _OtpremnicaArtikliRUC As Byte
    Private _OtpremnicaArtikliDodatnoCrtaBoja As System.Drawing.Color
    Private _OtpremnicaArtikliDodatnoCrtaSirina As Decimal
    Private _OtpremnicaTesktIspredDatumaBool As Byte
    Private _OtpremnicaTesktIspredDatuma As String
    Private _OtpremnicaUkupnoBold As Byte
    Private _NaslovOtpremnicaMalo As String
    Private _OtpremnicaPrimateljAlajn As Integer
    Private _OtpremnicaRazmakZaglavljePrimatelj As Decimal
    Private _OtpremnicaRazmakNaslov As Decimal
    Private _OtpremnicaRazmakNakonContent As Decimal
    Private _OtpremnicaTXTDodatni As String
    Private _OtpremnicaAutoLogoSize As Integer
    Private _OtpremnicaZaglavljeTekst As Integer
    Private _OtpremnicaIspisNazivTvrtka As Byte
    Private _OtpremnicaIspisAdresaTvrtka As Byte
    Private _OtpremnicaIspisSjedisteTvrtka As Byte
    Private _OtpremnicaIspisSjedisteDrzava As Byte
    Private _OtpremnicaIspisMBTvrtke As Byte
    Private _OtpremnicaIspisZiroTvrtka As Byte
    Private _OtpremnicaPartnerIspisKontakt As Byte
    Private _OtpremnicaPartnerIspisMail As Byte
    Private _OtpremnicaPartnerIspisTelefon As Byte
    Private _OtpremnicaIspisKontaktTvrtka As Byte
    Private _OtpremnicaIspisMail As Byte
    Private _OtpremnicaIspisTelefon As Byte
    Private _OtpremnicaIspisFax As Byte
    Private _OtpremnicaIspisMobitel As Byte
    Private _OtpremnicaZaglavljeLogo As Integer
    Private _OtpremnicaGraniceGore As Byte
    Private _OtpremnicaGraniceTop As Byte
    Private _OtpremnicaGraniceRubovi As Byte
    Private _OtpremnicaGraniceDole As Byte
    Private _OtpremnicaGraniceArtikli As Byte
    Private _OtpremnicaIspisBanka As Byte
    Private _OtpremnicaDonjaSirina As Decimal
    Private _OtpremnicaGornjaSirina As Decimal
    Private _OtpremnicaArtikliRazmak As Decimal
    Private _OtpremnicaVrhSirina As Decimal
    Private _OtpremnicaArtikliSirina As Decimal
    Private _OtpremnicaRuboviSirina As Decimal
    Private _IspisOtpremnicaBojaVrh As System.Drawing.Color
    Private _OtpremnicaBojaGore As System.Drawing.Color
    Private _IspisOtpremnicaBojaArtikli As System.Drawing.Color
    Private _IspisOtpremnicaBojaDole As System.Drawing.Color
    Private _IspisOtpremnicaBojaRubovi As System.Drawing.Color
    Private _OtpremnicaArtikliSifra As Byte
    Private _OtpremnicaArtikliMjera As Byte
    Private _OtpremnicaArtikliKataloski As Byte
    Private _OtpremnicaArtikliRabatKN As Byte
    Private _OtpremnicaArtikliRabatPosto As Byte
    Private _OtpremnicaArtikliCijenaRabat As Byte
    Private _OtpremnicaArtikliPopust As Byte
    Private _OtpremnicaArtikliPopustPosto As Byte
    Private _OtpremnicaArtikliPoreznaStopa As Byte
    Private _OtpremnicaPotpisDirektora As Byte
    Private _OtpremnicaArtikliSlika As Byte
    Private _OtpremnicaArtikliSlikaVisina As Decimal
    ''' <summary>
    ''' These two names, spelt Otpremica rather than Otpremnica, are distinct from
    ''' _OtpremnicaArtikliSlikaPozicija and _OtpremnicaArtikliSlikaAutoSize declared further down. A
    ''' value written to one pair is not visible through the other.
    ''' </summary>
    Private _OtpremicaArtikliSlikaAutoSize As Integer
    Private _OtpremicaArtikliSlikaPozicija As Integer
    ''' <summary>
    ''' Assigning the same Font object to two of these fields copies only the reference. Disposing
    ''' it through one field leaves the other holding a disposed font, and drawing with that font
    ''' then fails.
    ''' </summary>
    Private _OtpremnicaFontV As System.Drawing.Font
    Private _OtpremnicaFontVNaziv As System.Drawing.Font
    Private _OtpremnicaFontM As System.Drawing.Font
    Private _OtpremnicaFontF As System.Drawing.Font
    Private _OtpremnicaFontDodatno As System.Drawing.Font
    Private _OtpremnicaFontNaslov As System.Drawing.Font
    Private _OtpremnicaFontDodatnoBoja As System.Drawing.Color
    Private _OtpremnicaBojaNaslov As System.Drawing.Color
    Private _OtpremnicaBojaContent As System.Drawing.Color
    Private _OtpremnicaBojaHeader As System.Drawing.Color
    Private _OtpremnicaBojaFooter As System.Drawing.Color
    Private _OtpremnicaLOGO As Byte
    Private _OtpremnicaLogoSirina As Decimal
    Private _OtpremnicaMargineLijevo As Decimal
    Private _OtpremnicaMargineDesno As Decimal
    Private _OtpremnicaLogoVisina As Decimal
    Private _OtpremnicaFooterLogo As Integer
    Private _OtpremnicaArtikliSlikaPozicija As Integer
    Private _OtpremnicaArtikliSlikaAutoSize As Integer
    Private _OtpremnicaLOGO_DOLE As Byte
    Private _OtpremnicaLogoDoleSirina As Decimal
    Private _OtpremnicaLogoDoleVisina As Decimal
    Private _OtpremnicaDoleAutoLogoSize As Integer
    Private _OtpremnicaFooterImeTvrtke As Integer
    Private _OtpremnicaFooterAdresa As Integer
    Private _OtpremnicaFooterSjediste As Integer
    Private _OtpremnicaFooterTelefon As Integer
    Private _OtpremnicaFooterMobitel As Integer
    Private _OtpremnicaFooterEmail As Integer
    Private _OtpremnicaFooterDrzava As Integer
    Private _OtpremnicaFooterWeb As Integer
    Private _OtpremnicaFooterFax As Integer
    Private _OtpremnicaFooterZiro As Integer
    Private _OtpremnicaFooterBanka As Integer
    Private _OtpremnicaHeaderLinijaIspod As Byte
    Private _OtpremnicaHeaderLinijaIspodBoja As System.Drawing.Color
    Private _OtpremnicaHeaderLinijaIspodWidth As Integer
    Private _OtpremnicaFooterLinijaIznad As Byte
    Private _OtpremnicaFooterLinijaIznadBoja As System.Drawing.Color
    Private _OtpremnicaFooterLinijaIznadWidth As Integer
    Private _OtpremnicaRobuPreuzeo As Byte
    Private _OtpremnicaDatumSatMinuta As Byte
    Private _RedniBrojeviArtikliOtpremnica As Byte
    Private _SjedisteDatumOtpremnica As Byte
    Private _OtpremnicaFooterDodatniTekst As String
    Private _OtpremnicaFooterDodatniRazmak As Decimal
    Private _OtpremnicaFooterAlign As Integer
    Private _OtpremnicaFooterDodatniTekstAlign As Integer
    Private _OtpremnicaPECAT As Byte
    Private _OtpremnicaPecatSirina As Decimal
    Private _OtpremnicaPecatVisina As Decimal
    Private _OtpremnicaAutoPecatSize As Integer
    Private _OtpremnicaPecatPozicija As Integer
    Private _NarudzbenicaMargineLijevo As Decimal
    Private _NarudzbenicaMargineDesno As Decimal
    Private _NarudzbenicaRedosljedNazivSifra As Byte
    Private _NarudzbenicaMargine As Byte
    Private _NarudzbenicaPECAT As Byte
    Private _NarudzbenicaPecatSirina As Decimal
    Private _NarudzbenicaPecatVisina As Decimal
    Private _NarudzbenicaAutoPecatSize As Integer
    Private _NarudzbenicaPecatPozicija As Integer
    Private _NarudzbenicaFooterMBS As Byte
    Private _NarudzbenicaFooterOIB As Byte
    Private _NarudzbenicaFooterTemeljniKapital As Byte
    Private _NarudzbenicaFooterOdgovornaOsoba As Byte
    Private _NarudzbenicaHeaderOIB As Byte
    Private _NarudzbenicaHeaderIBAN As Byte
    Private _NarudzbenicaKolicinaDecimala As Byte
    Private _NarudzbenicaArtikliDodatnoCrta As Byte
    Private _NarudzbenicaArtikliDodatnoCrtaBoja As System.Drawing.Color
    Private _NarudzbenicaArtikliDodatnoCrtaSirina As Decimal
    ''' <summary>
    ''' _NarudzbenicaTesktIspredDatumaBool is a Byte despite its suffix, so it follows the Byte flag
    ''' rules rather than Boolean ones. Its text partner is a separate String that may still be
    ''' Nothing.
    ''' </summary>
    Private _NarudzbenicaTesktIspredDatumaBool As Byte
    Private _NarudzbenicaTesktIspredDatuma As String
    Private _NarudzbenicaUkupnoBold As Byte
    Private _NaslovNarudzbenica As String
    Private _NarudzbenicaPrimateljAlajn As Integer
    Private _NarudzbenicaRazmakZaglavljePrimatelj As Decimal
    Private _NarudzbenicaRazmakNaslov As Decimal
    Private _NarudzbenicaRazmakNakonContent As Decimal
    Private _NarudzbenicaAutoLogoSize As Integer
    Private _NarudzbenicaZaglavljeTekst As Integer
    Private _NarudzbenicaIspisNazivTvrtka As Byte
    Private _NarudzbenicaIspisAdresaTvrtka As Byte
    Private _NarudzbenicaIspisSjedisteTvrtka As Byte
    Private _NarudzbenicaIspisSjedisteDrzava As Byte
    Private _NarudzbenicaIspisMBTvrtke As Byte
    Private _NarudzbenicaIspisZiroTvrtka As Byte
    Private _NarudzbenicaIspisKontaktTvrtka As Byte
    Private _NarudzbenicaIspisMail As Byte
    Private _NarudzbenicaIspisTelefon As Byte
    Private _NarudzbenicaIspisFax As Byte
    Private _NarudzbenicaIspisMobitel As Byte
    Private _SlanjeMailVertikalno As Byte
    Private _NarudzbenicaZaglavljeLogo As Integer
    Private _NarudzbenicaGraniceGore As Byte
    Private _NarudzbenicaGraniceTop As Byte
    Private _NarudzbenicaGraniceRubovi As Byte
    Private _NarudzbenicaGraniceDole As Byte
    Private _NarudzbenicaGraniceArtikli As Byte
    Private _NarudzbenicaIspisBanka As Byte
    Private _NarudzbenicaDonjaSirina As Decimal
    Private _NarudzbenicaGornjaSirina As Decimal
    Private _NarudzbenicaArtikliRazmak As Decimal
    Private _NarudzbenicaVrhSirina As Decimal
    Private _NarudzbenicaArtikliSirina As Decimal
    Private _NarudzbenicaRuboviSirina As Decimal
    Private _IspisNarudzbenicaBojaVrh As System.Drawing.Color
    Private _NarudzbenicaBojaGore As System.Drawing.Color
    ''' <summary>
    ''' _IspisNarudzbenicaBojaGore and _NarudzbenicaBojaGore just above are two separate Color
    ''' fields, and assigning one leaves the other at Color.Empty. Of the four document types here,
    ''' only this one declares both names.
    ''' </summary>
    Private _IspisNarudzbenicaBojaGore As System.Drawing.Color
    Private _IspisNarudzbenicaBojaArtikli As System.Drawing.Color
    Private _IspisNarudzbenicaBojaDole As System.Drawing.Color
    Private _IspisNarudzbenicaBojaRubovi As System.Drawing.Color
    Private _NarudzbenicaArtikliDodatno As Byte
    Private _NarudzbenicaArtikliSifra As Byte
    Private _NarudzbenicaArtikliNabavnaCijena As Byte
    Private _NarudzbenicaArtikliIznos As Byte
    Private _NarudzbenicaArtikliRbr As Byte
    Private _NarudzbenicaArtikliMjera As Byte
    Private _NarudzbenicaArtikliKataloski As Byte
    ''' <summary>
    ''' These two column texts are Nothing until set, and = "" is True for them just as for an
    ''' assigned empty string. A caption saved as "" therefore cannot be told apart from one that
    ''' was never saved.
    ''' </summary>
    Private _NarudzbenicaArtikliKolonaNaziv As String
    Private _NarudzbenicaArtikliKolonaNabavnaCijena As String
    Private _NarudzbenicaPotpisDirektora As Byte
    Private _NarudzbenicaFontV As System.Drawing.Font
    Private _NarudzbenicaFontVNaziv As System.Drawing.Font
    Private _NarudzbenicaFontM As System.Drawing.Font
    Private _NarudzbenicaFontF As System.Drawing.Font
    Private _NarudzbenicaFontDodatno As System.Drawing.Font
    Private _NarudzbenicaFontNaslov As System.Drawing.Font
    Private _NarudzbenicaFontDodatnoBoja As System.Drawing.Color
    Private _NarudzbenicaBojaNaslov As System.Drawing.Color
    Private _NarudzbenicaBojaContent As System.Drawing.Color
    Private _NarudzbenicaBojaHeader As System.Drawing.Color
    Private _NarudzbenicaBojaFooter As System.Drawing.Color
    Private _NarudzbenicaFooterLogo As Integer
    Private _NarudzbenicaArtikliSlika As Byte
    Private _NarudzbenicaArtikliSlikaVisina As Decimal
    Private _NarudzbenicaArtikliSlikaPozicija As Integer
    Private _NarudzbenicaArtikliSlikaAutoSize As Integer
    Private _NarudzbenicaLOGO As Byte
    Private _NarudzbenicaLogoSirina As Decimal
    Private _NarudzbenicaLogoVisina As Decimal
    Private _NarudzbenicaLOGO_DOLE As Byte
    Private _NarudzbenicaLogoDoleSirina As Decimal
    Private _NarudzbenicaLogoDoleVisina As Decimal
    Private _NarudzbenicaDoleAutoLogoSize As Integer
    Private _NarudzbenicaFooterImeTvrtke As Integer
    Private _NarudzbenicaFooterAdresa As Integer
    Private _NarudzbenicaFooterSjediste As Integer
    Private _NarudzbenicaFooterDrzava As Integer
    Private _NarudzbenicaFooterTelefon As Integer
    Private _NarudzbenicaFooterMobitel As Integer
    Private _NarudzbenicaFooterEmail As Integer
    Private _NarudzbenicaFooterWeb As Integer
    Private _NarudzbenicaFooterFax As Integer
    Private _NarudzbenicaFooterZiro As Integer
    Private _NarudzbenicaFooterBanka As Integer
    Private _NarudzbenicaHeaderLinijaIspod As Byte
    Private _NarudzbenicaHeaderLinijaIspodBoja As System.Drawing.Color
    Private _NarudzbenicaHeaderLinijaIspodWidth As Integer
    Private _NarudzbenicaFooterLinijaIznad As Byte
    Private _NarudzbenicaFooterLinijaIznadBoja As System.Drawing.Color
    Private _NarudzbenicaFooterLinijaIznadWidth As Integer
    Private _NarudzbenicaRobuPreuzeo As Byte
    Private _SjedisteDatumNarudzbenica As Byte
    Private _NarudzbenicaNaslovValutaPlacanja As Byte
    Private _NarudzbenicaFooterDodatniTekst As String
    Private _NarudzbenicaFooterAlign As Integer
    Private _NarudzbenicaFooterDodatniTekstAlign As Integer
    Private _NarudzbenicaFooterDodatniRazmak As Decimal
    Private _PonudaMargineLijevo As Decimal
    Private _PonudaMargineDesno As Decimal
    Private _PonudeIspisMaloprodaja As Byte
    Private _PonudeCijeneMaloprodaja As Byte
    Private _PonudaRedosljedNazivSifra As Byte
    Private _PonudaIspisSlovima As Byte
    Private _PonudaInozemniTecaj As Byte
    Private _PonudaInozemniSWIFT As Byte
    Private _PonudaInozemniIBAN As Byte
    Private _PonudaInozemniDevizniRacun As Byte
    Private _PonudaInozemniIspisSlovima As Byte
    Private _PonudaMargine As Byte
    Private _PonudaTekstPrijeArtikala As String
    Private _PonudaPECAT As Byte
    Private _PonudaPecatSirina As Decimal
    Private _PonudaPecatVisina As Decimal
    Private _PonudaAutoPecatSize As Integer
    Private _PonudaPecatPozicija As Integer
    Private _PonudaFooterMBS As Byte
    Private _PonudaFooterOIB As Byte
    Private _PonudaFooterTemeljniKapital As Byte
    Private _PonudaFooterOdgovornaOsoba As Byte
    Private _PonudaHeaderOIB As Byte
    Private _PonudaKolicinaDecimala As Byte
    Private _PonudaCijenaDecimala As Byte
    Private _PonudaArtikliDodatnoCrta As Byte
    Private _PonudaArtikliDodatnoCrtaBoja As System.Drawing.Color
    Private _PonudaArtikliDodatnoCrtaSirina As Decimal
    Private _PonudaTesktIspredDatumaBool As Byte
    Private _PonudaTesktIspredDatuma As String
    Private _PonudaUkupnoBold As Byte
    Private _PonudaNaslovValutaPlacanja As Byte
    Private _NaslovPonuda As String
    Private _PonudaPrimateljAlajn As Integer
    Private _PonudaRazmakZaglavljePrimatelj As Decimal
    Private _PonudaRazmakNaslov As Decimal
    Private _PonudaRazmakNakonContent As Decimal
    Private _PonudaFooterLogo As Integer
    Private _PonudaArtikliSlikaPozicija As Integer
    Private _PonudaArtikliSlikaAutoSize As Integer
    Private _PonudaLOGO As Byte
    Private _PonudaLOGO_DOLE As Byte
    Private _PonudaLogoDoleSirina As Decimal
    Private _PonudaLogoDoleVisina As Decimal
    Private _PonudaDoleAutoLogoSize As Integer
    Private _PonudaTXTDodatni As String
    Private _PonudaZaglavljeTekst As Integer
    Private _PonudaAutoLogoSize As Integer
    Private _PonudaIspisNazivTvrtka As Byte
    Private _PonudaIspisAdresaTvrtka As Byte
    Private _PonudaIspisSjedisteTvrtka As Byte
    Private _PonudaIspisSjedisteDrzava As Byte
    Private _PonudaIspisKontaktTvrtka As Byte
    Private _PonudaIspisMBTvrtke As Byte
    Private _PonudaIspisZiroTvrtka As Byte
    Private _PonudaIspisMail As Byte
    Private _PonudaIspisMobitel As Byte
    Private _PonudaIspisTelefon As Byte
    Private _PonudaIspisFax As Byte
    Private _PonudaZaglavljeLogo As Integer
    Private _PonudaGraniceGore As Byte
    Private _PonudaGraniceTop As Byte
    Private _PonudaGraniceRubovi As Byte
    Private _PonudaGraniceDole As Byte
    Private _PonudaGraniceArtikli As Byte
    Private _PonudaIspisBanka As Byte
    Private _PonudaArtikliSirina As Decimal
    Private _PonudaDonjaSirina As Decimal
    Private _PonudaRuboviSirina As Decimal
    Private _PonudaVrhSirina As Decimal
    Private _PonudaArtikliRazmak As Decimal
    Private _PonudaGornjaSirina As Decimal
    Private _PonudaLogoSirina As Decimal
    Private _PonudaLogoVisina As Decimal
    Private _IspisPonudaBojaRubovi As System.Drawing.Color
    Private _IspisPonudaBojaArtikli As System.Drawing.Color
    Private _IspisPonudaBojaDole As System.Drawing.Color
    Private _IspisPonudaBojaGore As System.Drawing.Color
    Private _IspisPonudaBojaVrh As System.Drawing.Color
    Private _PonudaArtikliDodatno As Byte
    Private _PonudaArtikliRUC As Byte
    Private _PonudaArtikliSifra As Byte
    Private _PonudaArtikliMjera As Byte
    Private _PonudaArtikliKataloski As Byte
    Private _PonudaArtikliRabatKN As Byte
    Private _PonudaArtikliRabatPosto As Byte
    Private _PonudaArtikliPopust As Byte
    Private _PonudaArtikliPopustPosto As Byte
    Private _PonudaArtikliPoreznaStopa As Byte
    Private _PonudaArtikliCijenaRabat As Byte
    Private _PonudaPotpisDirektora As Byte
    Private _PonudaArtikliSlika As Byte
    Private _PonudaFooterDodatniRazmak As Decimal
    Private _PonudaArtikliSlikaVisina As Decimal
    ''' <summary>
    ''' Graphics.DrawString and MeasureString need a real Font object and throw
    ''' ArgumentNullException when given Nothing. Text cannot be measured or drawn with one of these
    ''' until it has been assigned.
    ''' </summary>
    Private _PonudaFontV As System.Drawing.Font
    Private _PonudaFontVNaziv As System.Drawing.Font
    Private _PonudaFontM As System.Drawing.Font
    Private _PonudaFontF As System.Drawing.Font
    Private _PonudaFontDodatno As System.Drawing.Font
    Private _PonudaFontNaslov As System.Drawing.Font
    Private _PonudaFontDodatnoBoja As System.Drawing.Color
    Private _PonudaBojaNaslov As System.Drawing.Color
    Private _PonudaBojaHeader As System.Drawing.Color
    Private _PonudaBojaFooter As System.Drawing.Color
    Private _PonudaBojaContent As System.Drawing.Color
    Private _PonudaFooterImeTvrtke As Integer
    Private _PonudaFooterAdresa As Integer
    Private _PonudaFooterSjediste As Integer
    Private _PonudaFooterTelefon As Integer
    Private _PonudaFooterMobitel As Integer
    Private _PonudaFooterEmail As Integer
    Private _PonudaFooterDrzava As Integer
    Private _PonudaFooterWeb As Integer
    Private _PonudaFooterFax As Integer
    Private _PonudaFooterZiro As Integer
    Private _PonudaFooterBanka As Integer
    Private _PonudaHeaderLinijaIspod As Byte
    Private _PonudaHeaderLinijaIspodBoja As System.Drawing.Color
    Private _PonudaHeaderLinijaIspodWidth As Integer
    Private _PonudaFooterLinijaIznad As Byte
    Private _PonudaFooterLinijaIznadBoja As System.Drawing.Color
    Private _PonudaFooterLinijaIznadWidth As Integer
    Private _RedniBrojeviArtikliPonuda As Byte
    Private _SjedisteDatumPonuda As Byte
    Private _PonudaFooterDodatniTekst As String
    Private _PonudaFooterAlign As Integer
    Private _PonudaFooterDodatniTekstAlign As Integer
    ''' <summary>
    ''' These are Integers, so if any of them is used as a grid column index, it must stay from 0 up
    ''' to one less than the column count. DataGridView.Columns(i) throws
    ''' ArgumentOutOfRangeException for an index outside that range.
    ''' </summary>
    Private _FaktureKolonaRazlika As Integer
    Private _FaktureKolonaPlaceno As Integer
    Private _UlazneFaktureKolonaRazlika As Integer
    Private _UlazneFaktureKolonaPlaceno As Integer
    Private _UlazneFaktureKolonaProdaja As Integer
    Private _PartnerIspisDodatno As Integer
    Private _PartnerIspisPDV_ID As Integer
    Private _PartnerIspisMBOIB As Integer
    Private _SlanjeMail As Byte
    Private _FaktureSortDirection As Byte 'ASC DESC
    ''' <summary>
    ''' A Byte column number can address at most 256 columns, from 0 to 255.
    ''' </summary>
    Private _FaktureSortKolona As Byte 'broj kolone prema kojoj se sortira
    ''' <summary>
    ''' Only two directions are noted beside these Byte fields, yet each can hold 256 values. The
    ''' field rejects none of them, so any value other than the two written must be handled by the
    ''' code that reads it.
    ''' </summary>
    Private _PonudeSortDirection As Byte 'ASC DESC
    ''' <summary>
    ''' A column index of -1, the common marker for no column, cannot be stored in a Byte: CByte(-1)
    ''' raises OverflowException. A state with no sort column therefore needs a different encoding
    ''' here.
    ''' </summary>
    Private _PonudeSortKolona As Byte 'broj kolone prema kojoj se sortira
    Private _OtpremniceSortDirection As Byte 'ASC DESC
    Private _OtpremniceSortKolona As Byte 'broj kolone prema kojoj se sortira
    Private _NarudzbeniceSortDirection As Byte 'ASC DESC
    Private _NarudzbeniceSortKolona As Byte 'broj kolone prema kojoj se sortira
    Private _UlazniRacuniSortDirection As Byte 'ASC DESC
    Private _UlazniRacuniSortKolona As Byte 'broj kolone prema kojoj se sortira
    Private _PartneriSortDirection As Byte 'ASC DESC
    Private _PartneriSortKolona As Byte 'broj kolone prema kojoj se sortira
    Private _DostavniceDobavljacaSortDirection As Byte 'ASC DESC
    Private _DostavniceDobavljacaSortKolona As Byte 'broj kolone prema kojoj se sortira
    Private _ArtikliSortKolona As Byte 'broj kolone prema kojoj se sortira
    Private _ArtikliSortDirection As Byte 'ASC DESC
    Private _UslugeSortKolona As Byte 'broj kolone prema kojoj se sortira
    Private _UslugeSortDirection As Byte 'ASC DESC
    Private _InventuraKoloneAuto As Byte
    ''' <summary>
    ''' These account texts are kept exactly as entered, spaces included, so "AB 12" and "AB12"
    ''' compare unequal with =. Any comparison or check must strip spacing first.
    ''' </summary>
    Private _SWIFT As String
    Private _IBAN As String
    Private _IBAN1 As String
    Private _DevizniRacun As String
    Private _AutoZatvaranjePanela As Byte
    Private _PartneriDetailView As Byte
    ''' <summary>
    ''' Each colour name in this group appears both with and without a trailing F, and each pair is
    ''' two independent fields. Setting one leaves its partner at Color.Empty.
    ''' </summary>
    Private _BojaRate As System.Drawing.Color
    Private _BojaInozemni As System.Drawing.Color
    Private _BojaInozemniF As System.Drawing.Color
    Private _BojaPeriodicni As System.Drawing.Color
    Private _BojaRateF As System.Drawing.Color
    Private _BojaPeriodicniF As System.Drawing.Color
    Private _BojaStorno As System.Drawing.Color
    Private _BojaStornoF As System.Drawing.Color
    Private _BojaDostavnice As System.Drawing.Color
    Private _BojaDostavniceF As System.Drawing.Color
    Private _PlacanjeDetaljno As Integer
    Private _PlacanjeUlazneDetaljno As Integer 'Boolean
    ''' <summary>
    ''' This Integer sits at its 0 default until assigned. If it is used as a key, 0 reads like any
    ''' other number, so without a separate check code cannot tell a value never set from a record
    ''' numbered 0.
    ''' </summary>
    Private _IDFirme As Integer
    Private _NaslovDostavnica As String
    Private _UlazneFakturePrintajLogo As Byte 'Boolean
    Private _FarbanjeMode As Byte
    ''' <summary>
    ''' Each of these texts is Nothing until assigned. &amp; turns Nothing into "", so joining unset
    ''' parts with separators leaves only the separators: Nothing &amp; ", " &amp; Nothing gives ",
    ''' ".
    ''' </summary>
    Private _Banka As String
    Private _Ziro As String
    Private _Banka1 As String
    Private _Ziro1 As String
    Private _Posta As String
    Private _Kontakt As String
    Private _Telefon As String
    Private _Mobitel As String
    Private _Fax As String
    Private _Mail As String
    Private _Web As String
    Private _OIB As String
    Private _MBS As String
    Private _TemeljniKapital As String
    Private _OdgovornaOsoba As String
    Private _MB As String
    Private _Dodatno As String
    Private _Dodatno1 As String
    Private _Sjediste As String
    Private _Drzava As String
    Private _Adresa As String
    Private _PDV_ID As String
    ''' <summary>
    ''' _NumeriranjeRacuna and _NumeriranjeInterval are Byte switches, while
    ''' _NumeriranjeCustomString and _NumeriranjeStart hold text and a number. None of the four
    ''' depends on another, so each must be set on its own.
    ''' </summary>
    Private _NumeriranjeRacuna As Byte 'Boolean
    Private _NumeriranjeCustomString As String
    ''' <summary>
    ''' VB checks Integer arithmetic for overflow by default. A number derived from this by adding
    ''' throws OverflowException past 2,147,483,647 instead of wrapping to a negative value.
    ''' </summary>
    Private _NumeriranjeStart As Integer
    Private _NumeriranjeInterval As Byte 'Boolean
    Private _UslugeAutoVer As Byte 'Boolean
    Private _UslugeAutoHor As Byte 'Boolean
    Private _ArtikliAutoVer As Byte 'Boolean
    Private _ArtikliAutoHor As Byte 'Boolean
    Private _ArtikliBojanje As Byte 'Boolean
    Private _PartneriAutoHor As Byte 'Boolean
    Private _PartneriAutoVer As Byte 'Boolean
    Private _BACK As Byte 'Boolean
    Private _Boja1 As System.Drawing.Color
    Private _Boja2 As System.Drawing.Color
    ''' <summary>
    ''' Path text is stored unchecked. IO.Path.Combine throws ArgumentNullException when either part
    ''' is Nothing, while an empty first part simply returns the second: Path.Combine("", "a.bak")
    ''' gives "a.bak", which is a path relative to the current directory.
    ''' </summary>
    Private _BazaBackPath As String
    Private _BazaBackFormat As Integer
    Private _PotpisDirektor As String
    Private _DodajUArtikalNazivTekst As String
    Private _IzvjestajFontM As System.Drawing.Font
    Private _IzvjestajFontV As System.Drawing.Font
    Private _ArtikliGridLock As Integer
    Private _PartneriGridLock As Integer
    Private _UslugeGridLock As Integer
    Private _BackupPath As String
    ''' <summary>
    ''' _BackupIndex and _AutoBackupIndex are separate Integers that start at 0. If either is used
    ''' to pick an item from a list, 0 selects the first item, and a value at or beyond the list's
    ''' count raises ArgumentOutOfRangeException.
    ''' </summary>
    Private _BackupIndex As Integer
    Private _AutoBackupIndex As Integer
    Private _SpremanjePdfPath As String
    Private _PartneriLogoPath As String
    Private _IzvodiPath As String
    Private _SkladistePanelUkupno As Byte 'BOOLEAN
    Private _FaktureSustav As Integer
    Private _DostavniceSustav As Integer
    ''' <summary>
    ''' Both fields are marked Boolean but declared Byte, so they can also hold 2 to 255. Nothing
    ''' ties the second to the first, so code that should only ask when the first is set has to test
    ''' both.
    ''' </summary>
    Private _DostavnicaIspisSamoKolicina As Byte 'Boolean
    Private _DostavnicaIspisSamoKolicinaPitaj As Byte 'Boolean
    ''' <summary>
    ''' Each grid has one String for widths and one for visibility, so several values must be packed
    ''' into a single text. The code that writes these and the code that reads them must agree on
    ''' separator and order, and Nothing here means nothing was ever stored.
    ''' </summary>
    Private _PartneriGridKolonaSirine As String
    Private _PartneriGridKolonaVidljive As String
    Private _ArtikliGridKolonaSirine As String
    Private _ArtikliGridKolonaVidljive As String
    Private _UslugeGridKolonaSirine As String
    Private _UslugeGridKolonaVidljive As String
    Private _PovratniceDobavljacuGridKolonaSirine As String
    Private _PovratniceDobavljacuGridKolonaVidljive As String
    Private _PovratniceKupcaGridKolonaSirine As String
    Private _PovratniceKupcaGridKolonaVidljive As String
    Private _NarudzbeniceGridKolonaSirine As String
    Private _NarudzbeniceGridKolonaVidljive As String
    Private _UlazniRacuniGridKolonaSirine As String
    Private _UlazniRacuniGridKolonaVidljive As String
    Private _PonudeGridKolonaSirine As String
    Private _PonudeGridKolonaVidljive As String
    Private _OtpremniceGridKolonaSirine As String
    Private _OtpremniceGridKolonaVidljive As String
    Private _FaktureGridKolonaSirine As String
    Private _FaktureGridKolonaVidljive As String
    Private _FakturePredujamGridKolonaSirine As String
    Private _FakturePredujamGridKolonaVidljive As String
    Private _NarudzbenicaTekstPrijeArtikala As String
    Private _NarudzbenicaTekstPoslijeArtikala As String
    Private _DostavniceDobavljacaGridKolonaSirine As String
    Private _DostavniceDobavljacaGridKolonaVidljive As String
    Private _SifreProizvodaKolonaVidljive As String
    Private _SifreProizvodaKolonaSirine As String
    Private _OdobrenjeNaslov As String
    Private _OdobrenjeBrojRacun As String
    Private _OdobrenjeTekstPrije As String
    Private _OdobrenjeTekstPoslije As String
    Private _OdobrenjeTekstKupac As String
    Private _OdobrenjeTekstOdgovornaOsoba As String
    ''' <summary>
    ''' These grid texts are plain Strings with no length limit. A value of Nothing and a value of
    ''' "" compare equal with =, so both should be read as meaning nothing was saved.
    ''' </summary>
    Private _FaktureGrid As String
    Private _FakturePredujamGrid As String
    Private _OtpremniceGrid As String
    Private _PonudeGrid As String
    Private _UlazniRacuniGrid As String
    Private _DostavniceDobavljacaGrid As String
    Private _NarudzbeniceGrid As String
    Private _PovratniceKupcaGrid As String
    Private _PovratniceDobavljacuGrid As String
    Private _UslugeGrid As String
    Private _ArtikliGrid As String
    Private _PartneriGrid As String
    ''' <summary>
    ''' If this is assigned to PrinterSettings.PrinterName, a name that matches no installed printer
    ''' does not throw. PrinterSettings.IsValid turns False instead, so the check has to be made
    ''' after the assignment.
    ''' </summary>
    Private _IspisPOSPrinter As String
    Private _IspisPOSVrsta As Integer
    Private _IspisPOS As Byte
    Private _IspisPosSirinaSlova As Integer
    Private _IspisPosHrvatskaSlova As Byte
    Private _FakturaIspisNakonUnosa As Byte
    Private _FakturaMaloprodajnaRekapitulacijaPitaj As Integer
    ''' <summary>
    ''' A Date holds a time of day as well as a calendar day. Comparing it with a date-only value
    ''' also compares the time, so use .Date on both sides when only the day matters.
    ''' </summary>
    Private _FiskalizacijaPocetakNumeracijaDatum As Date
    ''' <summary>
    ''' These four are true Booleans, unlike the Byte and Integer flags around them. In VB,
    ''' CInt(True) is -1, so code that mixes them with the 1/0 flags must compare with True/False
    ''' rather than with 1.
    ''' </summary>
    Private _FiskalizacijaPocetakNumeracijaOdJedan As Boolean
    ''' <summary>
    ''' Convert.ToInt32(True) returns 1, while CInt(True) returns -1. How these Booleans are turned
    ''' into numbers therefore decides whether they match the 1/0 flags elsewhere in the class.
    ''' </summary>
    Private _FiskalizacijaNumeracijaMaloprodaja As Boolean
    Private _FiskalizacijaNumeracijaVeleprodaja As Boolean
    Private _FiskalizacijaNumeracijaAvans As Boolean
    ''' <summary>
    ''' _BlagajnickiZajednickoNumeriranje is an Integer, not a Boolean like the four fields above
    ''' it. A test with If on it therefore uses the nonzero rule, and a value of 2 counts as set.
    ''' </summary>
    Private _BlagajnickiZajednickoNumeriranje As Integer
    ''' <summary>
    ''' mAppPath has no initializer and is the only field that New assigns. It therefore already
    ''' holds the folder text before any other member of a newly built instance can run.
    ''' </summary>
    Private mAppPath As String
    ''' <summary>
    ''' This starts as Nothing, so using it before assignment throws NullReferenceException.
    ''' </summary>
    Private _xmlDocument As System.Xml.XmlDocument

    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so raising this event needs no check
    ''' for Nothing. Windows Forms data binding matches the name passed in PropertyChangedEventArgs
    ''' against the public property names, so a misspelt name leaves bound controls showing the old
    ''' value.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The default settings location is the program folder.
    ''' </summary>
    Public Sub New()
        ' A new AssemblyPathInfo is created on each construction, and its DirectoryPath is stored
        ' as returned. If that call throws, the exception leaves New and no PrintOptions instance
        ' is produced.
        mAppPath = New AssemblyPathInfo().DirectoryPath
    End Sub
End Class
