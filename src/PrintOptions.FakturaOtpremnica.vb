' Exposes print-layout options for invoices, advance invoices, offers, orders and delivery notes
' as typed properties over the class's backing fields, so forms and print code can bind to them.
' Most on/off options are stored as 1 or 0 and shown as Boolean, and the rest pass Decimal sizes,
' Integer positions, colours, fonts, Bytes and strings straight through. Only some setters call
' NotifyPropertyChanged, so only those properties refresh bound controls by themselves. Two
' functions count the table columns an invoice print will need from the same flags these
' properties write. NotOtpremnicaMargine is derived from OtpremnicaMargine and is refreshed
' through that property's setter.
Option Explicit On

Imports System.ComponentModel

Partial Public Class PrintOptions
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Binds a stored 1/0 flag as a Boolean and raises PropertyChanged on every assignment, even
    ''' when the value does not change, so a bound check box and other listeners always see the new
    ''' state.
    ''' </summary>
    Public Property DokumentUnosRbr() As Boolean
        Get
            ' Only the exact value 1 reads as True, so any other stored number, such as 2 or -1
            ' from older data, reads as False here.
            If Me._DokumentUnosRbr = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' The setter writes only 0 or 1, so one round trip through the property turns any
            ' other stored number into a clean flag.
            If Value = True Then Me._DokumentUnosRbr = 1 Else Me._DokumentUnosRbr = 0
            ' The name passed must match the property name exactly, or binding listeners that
            ' filter on PropertyName will not update.
            NotifyPropertyChanged("DokumentUnosRbr")
        End Set
    End Property

    ''' <summary>
    ''' Same 1/0 flag pattern with change notification, so any UI bound to it refreshes when it is
    ''' toggled in code.
    ''' </summary>
    Public Property DokumentUnosPopust() As Boolean
        Get
            If Me._DokumentUnosPopust = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._DokumentUnosPopust = 1 Else Me._DokumentUnosPopust = 0
            NotifyPropertyChanged("DokumentUnosPopust")
        End Set
    End Property


    'FAKTURA ISPISI

    Public Property FakturaArtikliRabatKN() As Boolean
        Get
            ' This flag also adds one column in FakturaBrojKolona, so toggling it changes the
            ' invoice table's column count.
            If Me._FakturaArtikliRabatKN = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' Unlike DokumentUnosRbr, this setter raises no PropertyChanged, so bound controls
            ' keep their old state until they read the value again.
            If Value = True Then Me._FakturaArtikliRabatKN = 1 Else Me._FakturaArtikliRabatKN = 0
        End Set
    End Property
    ''' <summary>
    ''' Also counted in FakturaBrojKolona, where a stored 1 adds one column to the invoice table.
    ''' </summary>
    Public Property FakturaArtikliPopust() As Boolean
        Get
            If Me._FakturaArtikliPopust = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaArtikliPopust = 1 Else Me._FakturaArtikliPopust = 0
        End Set
    End Property
    ''' <summary>
    ''' Adds one column in FakturaBrojKolona when its field is 1, on top of the column added by
    ''' FakturaArtikliPopust.
    ''' </summary>
    Public Property FakturaArtikliPopustPosto() As Boolean
        Get
            If Me._FakturaArtikliPopustPosto = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaArtikliPopustPosto = 1 Else Me._FakturaArtikliPopustPosto = 0
        End Set
    End Property
    ''' <summary>
    ''' Shared by both column counters: a stored 1 adds a column to FakturaBrojKolona and to
    ''' FakturaPredujamBrojKolona alike.
    ''' </summary>
    Public Property FakturaArtikliPoreznaStopa() As Boolean
        Get
            If Me._FakturaArtikliPoreznaStopa = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaArtikliPoreznaStopa = 1 Else Me._FakturaArtikliPoreznaStopa = 0
        End Set
    End Property
    ''' <summary>
    ''' Plain 1/0 flag with no notification, read together with the picture height, position and
    ''' auto-size settings below.
    ''' </summary>
    Public Property FakturaArtikliSlika() As Boolean
        Get
            If Me._FakturaArtikliSlika = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaArtikliSlika = 1 Else Me._FakturaArtikliSlika = 0
        End Set
    End Property
    ''' <summary>
    ''' Stored as given with no range check, so zero or negative heights reach the print code
    ''' unchanged.
    ''' </summary>
    Public Property FakturaArtikliSlikaVisina() As Decimal
        Get
            Return Me._FakturaArtikliSlikaVisina
        End Get
        Set(ByVal Value As Decimal)
            Me._FakturaArtikliSlikaVisina = Value
        End Set
    End Property
    ''' <summary>
    ''' Counted in both FakturaBrojKolona and FakturaPredujamBrojKolona, so turning it on widens
    ''' both tables by one column.
    ''' </summary>
    Public Property FakturaArtikliMjera() As Boolean
        Get
            If Me._FakturaArtikliMjera = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaArtikliMjera = 1 Else Me._FakturaArtikliMjera = 0
        End Set
    End Property
    ''' <summary>
    ''' Another flag shared by both column counters, each adding exactly one column when the stored
    ''' value is 1.
    ''' </summary>
    Public Property FakturaArtikliKataloski() As Boolean
        Get
            If Me._FakturaArtikliKataloski = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaArtikliKataloski = 1 Else Me._FakturaArtikliKataloski = 0
        End Set
    End Property
    ''' <summary>
    ''' Adds one column to each of the two column counts when stored as 1, like the other shared
    ''' column flags.
    ''' </summary>
    Public Property FakturaArtikliSifra() As Boolean
        Get
            If Me._FakturaArtikliSifra = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaArtikliSifra = 1 Else Me._FakturaArtikliSifra = 0
        End Set
    End Property
    ''' <summary>
    ''' Offer price flag, kept apart from the invoice flags; it is not read by either column
    ''' counter.
    ''' </summary>
    Public Property PonudaArtikliCijena() As Boolean
        Get
            If Me._PonudaArtikliCijena = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._PonudaArtikliCijena = 1 Else Me._PonudaArtikliCijena = 0
        End Set
    End Property
    Public Property PonudaArtikliIznos() As Boolean
        Get
            If Me._PonudaArtikliIznos = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._PonudaArtikliIznos = 1 Else Me._PonudaArtikliIznos = 0
        End Set
    End Property
    ''' <summary>
    ''' FakturaBrojKolona subtracts one column only when this field is exactly 0, so turning it off
    ''' narrows the invoice table.
    ''' </summary>
    Public Property FakturaArtikliCijena() As Boolean
        Get
            If Me._FakturaArtikliCijena = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaArtikliCijena = 1 Else Me._FakturaArtikliCijena = 0
        End Set
    End Property
    ''' <summary>
    ''' Like FakturaArtikliCijena, a stored 0 makes FakturaBrojKolona drop one column from its base
    ''' of six.
    ''' </summary>
    Public Property FakturaArtikliIznos() As Boolean
        Get
            If Me._FakturaArtikliIznos = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaArtikliIznos = 1 Else Me._FakturaArtikliIznos = 0
        End Set
    End Property
    ''' <summary>
    ''' Header and footer flags from here on raise PropertyChanged after storing, so bound options
    ''' controls stay in step.
    ''' </summary>
    Public Property FakturaFooterTemeljniKapital() As Boolean
        Get
            If Me._FakturaFooterTemeljniKapital = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaFooterTemeljniKapital = 1 Else Me._FakturaFooterTemeljniKapital = 0
            NotifyPropertyChanged("FakturaFooterTemeljniKapital")
        End Set
    End Property
    Public Property FakturaFooterOdgovornaOsoba() As Boolean
        Get
            If Me._FakturaFooterOdgovornaOsoba = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaFooterOdgovornaOsoba = 1 Else Me._FakturaFooterOdgovornaOsoba = 0
            NotifyPropertyChanged("FakturaFooterOdgovornaOsoba")
        End Set
    End Property
    ''' <summary>
    ''' Notifies under its own property name after storing 1 or 0, like the other header and footer
    ''' flags.
    ''' </summary>
    Public Property FakturaHeaderPDV_ID() As Boolean
        Get
            If Me._FakturaHeaderPDV_ID = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaHeaderPDV_ID = 1 Else Me._FakturaHeaderPDV_ID = 0
            NotifyPropertyChanged("FakturaHeaderPDV_ID")
        End Set
    End Property
    Public Property FakturaHeaderOIB() As Boolean
        Get
            If Me._FakturaHeaderOIB = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaHeaderOIB = 1 Else Me._FakturaHeaderOIB = 0
            NotifyPropertyChanged("FakturaHeaderOIB")
        End Set
    End Property
    Public Property FakturaFooterOIB() As Boolean
        Get
            If Me._FakturaFooterOIB = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaFooterOIB = 1 Else Me._FakturaFooterOIB = 0
            NotifyPropertyChanged("FakturaFooterOIB")
        End Set
    End Property
    ''' <summary>
    ''' The header and footer IBAN options are separate fields, so each can be shown or hidden on
    ''' its own.
    ''' </summary>
    Public Property FakturaHeaderIBAN() As Boolean
        Get
            If Me._FakturaHeaderIBAN = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaHeaderIBAN = 1 Else Me._FakturaHeaderIBAN = 0
            NotifyPropertyChanged("FakturaHeaderIBAN")
        End Set
    End Property
    Public Property FakturaFooterIBAN() As Boolean
        Get
            If Me._FakturaFooterIBAN = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaFooterIBAN = 1 Else Me._FakturaFooterIBAN = 0
            NotifyPropertyChanged("FakturaFooterIBAN")
        End Set
    End Property
    Public Property FakturaFooterMBS() As Boolean
        Get
            If Me._FakturaFooterMBS = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaFooterMBS = 1 Else Me._FakturaFooterMBS = 0
            NotifyPropertyChanged("FakturaFooterMBS")
        End Set
    End Property
    ''' <summary>
    ''' Raises PropertyChanged, which lets controls that depend on extra item lines react at once.
    ''' </summary>
    Public Property FakturaArtikliDodatno() As Boolean
        Get
            If Me._FakturaArtikliDodatno = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaArtikliDodatno = 1 Else Me._FakturaArtikliDodatno = 0
            NotifyPropertyChanged("FakturaArtikliDodatno")
        End Set
    End Property

    ''' <summary>
    ''' Notifying flag stored as 1 or 0; any other stored number reads as False.
    ''' </summary>
    Public Property FakturaArtikliRUC() As Boolean
        Get
            If Me._FakturaArtikliRUC = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaArtikliRUC = 1 Else Me._FakturaArtikliRUC = 0
            NotifyPropertyChanged("FakturaArtikliRUC")
        End Set
    End Property

    ''' <summary>
    ''' Currency display flags for invoices and offers are kept in separate fields and raise no
    ''' notification.
    ''' </summary>
    Public Property FakturaPrikazValuta() As Boolean
        Get
            If Me._FakturaPrikazValuta = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaPrikazValuta = 1 Else Me._FakturaPrikazValuta = 0
        End Set
    End Property
    Public Property PonudaPrikazValuta() As Boolean
        Get
            If Me._PonudaPrikazValuta = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._PonudaPrikazValuta = 1 Else Me._PonudaPrikazValuta = 0
        End Set
    End Property
    ''' <summary>
    ''' System.Drawing.Color is a structure, so the getter hands back a copy and changing that copy
    ''' does not change the stored colour.
    ''' </summary>
    Public Property FakturaBojaGore() As System.Drawing.Color
        Get
            Return Me._FakturaBojaGore
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._FakturaBojaGore = Value
        End Set
    End Property
    Public Property IspisFakturaBojaVrh() As System.Drawing.Color
        Get
            Return Me._IspisFakturaBojaVrh
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._IspisFakturaBojaVrh = Value
        End Set
    End Property
    ''' <summary>
    ''' Decimal sizes and margins in this block are stored without checks; keeping them in a
    ''' sensible range is left to whoever sets or reads them.
    ''' </summary>
    Public Property FakturaRuboviSirina() As Decimal
        Get
            Return Me._FakturaRuboviSirina
        End Get
        Set(ByVal Value As Decimal)
            Me._FakturaRuboviSirina = Value
        End Set
    End Property
    Public Property FakturaArtikliDodatnoCrtaSirina() As Decimal
        Get
            Return Me._FakturaArtikliDodatnoCrtaSirina
        End Get
        Set(ByVal Value As Decimal)
            Me._FakturaArtikliDodatnoCrtaSirina = Value
        End Set
    End Property
    Public Property FakturaMargineDesno() As Decimal
        Get
            Return Me._FakturaMargineDesno
        End Get
        Set(ByVal Value As Decimal)
            Me._FakturaMargineDesno = Value
        End Set
    End Property
    Public Property FakturaMargineLijevo() As Decimal
        Get
            Return Me._FakturaMargineLijevo
        End Get
        Set(ByVal Value As Decimal)
            Me._FakturaMargineLijevo = Value
        End Set
    End Property
    Public Property FakturaLogoSirina() As Decimal
        Get
            Return Me._FakturaLogoSirina
        End Get
        Set(ByVal Value As Decimal)
            Me._FakturaLogoSirina = Value
        End Set
    End Property
    Public Property FakturaLogoVisina() As Decimal
        Get
            Return Me._FakturaLogoVisina
        End Get
        Set(ByVal Value As Decimal)
            Me._FakturaLogoVisina = Value
        End Set
    End Property
    ''' <summary>
    ''' The bottom logo keeps its own width and height, independent of FakturaLogoSirina and
    ''' FakturaLogoVisina.
    ''' </summary>
    Public Property FakturaLogoDoleSirina() As Decimal
        Get
            Return Me._FakturaLogoDoleSirina
        End Get
        Set(ByVal Value As Decimal)
            Me._FakturaLogoDoleSirina = Value
        End Set
    End Property
    Public Property FakturaLogoDoleVisina() As Decimal
        Get
            Return Me._FakturaLogoDoleVisina
        End Get
        Set(ByVal Value As Decimal)
            Me._FakturaLogoDoleVisina = Value
        End Set
    End Property
    Public Property FakturaArtikliSirina() As Decimal
        Get
            Return Me._FakturaArtikliSirina
        End Get
        Set(ByVal Value As Decimal)
            Me._FakturaArtikliSirina = Value
        End Set
    End Property
    Public Property FakturaVrhSirina() As Decimal
        Get
            Return Me._FakturaVrhSirina
        End Get
        Set(ByVal Value As Decimal)
            Me._FakturaVrhSirina = Value
        End Set
    End Property
    Public Property FakturaArtikliRazmak() As Decimal
        Get
            Return Me._FakturaArtikliRazmak
        End Get
        Set(ByVal Value As Decimal)
            Me._FakturaArtikliRazmak = Value
        End Set
    End Property
    Public Property FakturaGornjaSirina() As Decimal
        Get
            Return Me._FakturaGornjaSirina
        End Get
        Set(ByVal Value As Decimal)
            Me._FakturaGornjaSirina = Value
        End Set
    End Property
    ''' <summary>
    ''' Colours for edges, bottom and item area are separate fields, so each part of the invoice can
    ''' be coloured on its own.
    ''' </summary>
    Public Property IspisFakturaBojaRubovi() As System.Drawing.Color
        Get
            Return Me._IspisFakturaBojaRubovi
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._IspisFakturaBojaRubovi = Value
        End Set
    End Property
    Public Property IspisFakturaBojaDole() As System.Drawing.Color
        Get
            Return Me._IspisFakturaBojaDole
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._IspisFakturaBojaDole = Value
        End Set
    End Property
    Public Property IspisFakturaBojaArtikli() As System.Drawing.Color
        Get
            Return Me._IspisFakturaBojaArtikli
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._IspisFakturaBojaArtikli = Value
        End Set
    End Property
    Public Property FakturaDonjaSirina() As Decimal
        Get
            Return Me._FakturaDonjaSirina
        End Get
        Set(ByVal Value As Decimal)
            Me._FakturaDonjaSirina = Value
        End Set
    End Property
    ''' <summary>
    ''' Plain 1/0 flag without notification, converted to Boolean with the same exact-1 check.
    ''' </summary>
    Public Property FakturaIspisBanka() As Boolean
        Get
            If Me._FakturaIspisBanka = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaIspisBanka = 1 Else Me._FakturaIspisBanka = 0
        End Set
    End Property
    ''' <summary>
    ''' The Granice flags each switch one border region on their own; setting one leaves the others
    ''' unchanged.
    ''' </summary>
    Public Property FakturaGraniceArtikli() As Boolean
        Get
            If Me._FakturaGraniceArtikli = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaGraniceArtikli = 1 Else Me._FakturaGraniceArtikli = 0
        End Set
    End Property
    Public Property FakturaGraniceDole() As Boolean
        Get
            If Me._FakturaGraniceDole = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaGraniceDole = 1 Else Me._FakturaGraniceDole = 0
        End Set
    End Property
    Public Property FakturaGraniceRubovi() As Boolean
        Get
            If Me._FakturaGraniceRubovi = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaGraniceRubovi = 1 Else Me._FakturaGraniceRubovi = 0
        End Set
    End Property

    Public Property FakturaGraniceTop() As Boolean
        Get
            If Me._FakturaGraniceTop = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaGraniceTop = 1 Else Me._FakturaGraniceTop = 0
        End Set
    End Property
    Public Property FakturaGraniceGore() As Boolean
        Get
            If Me._FakturaGraniceGore = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaGraniceGore = 1 Else Me._FakturaGraniceGore = 0
        End Set
    End Property
    ''' <summary>
    ''' Stored as a raw Integer with no range check, so its meaning depends on the print code that
    ''' reads it.
    ''' </summary>
    Public Property FakturaArtikliSlikaPozicija() As Integer
        Get
            Return Me._FakturaArtikliSlikaPozicija
        End Get
        Set(ByVal Value As Integer)
            Me._FakturaArtikliSlikaPozicija = Value
        End Set
    End Property
    ''' <summary>
    ''' Exposed as an Integer, not a Boolean, so values other than 0 and 1 survive here unchanged.
    ''' </summary>
    Public Property FakturaArtikliSlikaAutoSize() As Integer
        Get
            Return Me._FakturaArtikliSlikaAutoSize
        End Get
        Set(ByVal Value As Integer)
            Me._FakturaArtikliSlikaAutoSize = Value
        End Set
    End Property
    ''' <summary>
    ''' Raw Integer selection for the footer logo, passed through without conversion or checks.
    ''' </summary>
    Public Property FakturaFooterLogo() As Integer
        Get
            Return Me._FakturaFooterLogo
        End Get
        Set(ByVal Value As Integer)
            Me._FakturaFooterLogo = Value
        End Set
    End Property
    Public Property FakturaZaglavljeLogo() As Integer
        Get
            Return Me._FakturaZaglavljeLogo
        End Get
        Set(ByVal Value As Integer)
            Me._FakturaZaglavljeLogo = Value
        End Set
    End Property
    ''' <summary>
    ''' The company detail flags below use the exact-1 check and, except FakturaIspisMBTvrtke, raise
    ''' no notification.
    ''' </summary>
    Public Property FakturaIspisZiroTvrtka() As Boolean
        Get
            If Me._FakturaIspisZiroTvrtka = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaIspisZiroTvrtka = 1 Else Me._FakturaIspisZiroTvrtka = 0
        End Set
    End Property
    Public Property FakturaIspisMBTvrtke() As Boolean
        Get
            If Me._FakturaIspisMBTvrtke = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaIspisMBTvrtke = 1 Else Me._FakturaIspisMBTvrtke = 0
            ' The only flag in this company detail group that notifies, so only its bound control
            ' refreshes by itself.
            NotifyPropertyChanged("FakturaIspisMBTvrtke")
        End Set
    End Property
    Public Property FakturaIspisFax() As Boolean
        Get
            If Me._FakturaIspisFax = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaIspisFax = 1 Else Me._FakturaIspisFax = 0
        End Set
    End Property
    Public Property FakturaIspisTelefon() As Boolean
        Get
            If Me._FakturaIspisTelefon = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaIspisTelefon = 1 Else Me._FakturaIspisTelefon = 0
        End Set
    End Property
    Public Property FakturaIspisMail() As Boolean
        Get
            If Me._FakturaIspisMail = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaIspisMail = 1 Else Me._FakturaIspisMail = 0
        End Set
    End Property
    Public Property FakturaIspisMobitel() As Boolean
        Get
            If Me._FakturaIspisMobitel = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaIspisMobitel = 1 Else Me._FakturaIspisMobitel = 0
        End Set
    End Property
    Public Property FakturaIspisKontaktTvrtka() As Boolean
        Get
            If Me._FakturaIspisKontaktTvrtka = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaIspisKontaktTvrtka = 1 Else Me._FakturaIspisKontaktTvrtka = 0
        End Set
    End Property
    Public Property FakturaIspisSjedisteTvrtka() As Boolean
        Get
            If Me._FakturaIspisSjedisteTvrtka = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaIspisSjedisteTvrtka = 1 Else Me._FakturaIspisSjedisteTvrtka = 0
        End Set
    End Property
    Public Property FakturaIspisSjedisteDrzava() As Boolean
        Get
            If Me._FakturaIspisSjedisteDrzava = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaIspisSjedisteDrzava = 1 Else Me._FakturaIspisSjedisteDrzava = 0
        End Set
    End Property
    Public Property FakturaIspisAdresaTvrtka() As Boolean
        Get
            If Me._FakturaIspisAdresaTvrtka = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaIspisAdresaTvrtka = 1 Else Me._FakturaIspisAdresaTvrtka = 0
        End Set
    End Property
    Public Property FakturaIspisNazivTvrtka() As Boolean
        Get
            If Me._FakturaIspisNazivTvrtka = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaIspisNazivTvrtka = 1 Else Me._FakturaIspisNazivTvrtka = 0
        End Set
    End Property

    ''' <summary>
    ''' The OIB position flags for invoice, offer, order and delivery note each use their own field,
    ''' so one document type can differ from the others.
    ''' </summary>
    Public Property FakturaOIBPartnerLijevo() As Boolean
        Get
            If Me._FakturaOIBPartnerLijevo = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaOIBPartnerLijevo = 1 Else Me._FakturaOIBPartnerLijevo = 0
        End Set
    End Property

    Public Property PonudaOIBPartnerLijevo() As Boolean
        Get
            If Me._PonudaOIBPartnerLijevo = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._PonudaOIBPartnerLijevo = 1 Else Me._PonudaOIBPartnerLijevo = 0
        End Set
    End Property
    Public Property NarudzbenicaOIBPartnerLijevo() As Boolean
        Get
            If Me._NarudzbenicaOIBPartnerLijevo = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._NarudzbenicaOIBPartnerLijevo = 1 Else Me._NarudzbenicaOIBPartnerLijevo = 0
        End Set
    End Property
    Public Property OtpremnicaOIBPartnerLijevo() As Boolean
        Get
            If Me._OtpremnicaOIBPartnerLijevo = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._OtpremnicaOIBPartnerLijevo = 1 Else Me._OtpremnicaOIBPartnerLijevo = 0
        End Set
    End Property

    ''' <summary>
    ''' This getter and the ones like it test for 0 instead of 1: only a stored 0 reads as False, so
    ''' a stored 2 reads as True here, while the exact-1 getters above would read it as False.
    ''' </summary>
    Public Property FakturaAutoLogoSize() As Boolean
        Get
            If Me._FakturaAutoLogoSize = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaAutoLogoSize = 1 Else Me._FakturaAutoLogoSize = 0
        End Set
    End Property
    Public Property FakturaAutoPecatSize() As Boolean
        Get
            If Me._FakturaAutoPecatSize = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaAutoPecatSize = 1 Else Me._FakturaAutoPecatSize = 0
        End Set
    End Property
    ''' <summary>
    ''' Same zero-means-False rule as FakturaAutoLogoSize, so any non-zero stored value reads as
    ''' True.
    ''' </summary>
    Public Property FakturaIspisNakonUnosa() As Boolean
        Get
            If Me._FakturaIspisNakonUnosa = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaIspisNakonUnosa = 1 Else Me._FakturaIspisNakonUnosa = 0
        End Set
    End Property
    ''' <summary>
    ''' Raw Integer choice for the header text, stored and returned unchanged.
    ''' </summary>
    Public Property FakturaZaglavljeTekst() As Integer
        Get
            Return Me._FakturaZaglavljeTekst
        End Get
        Set(ByVal Value As Integer)
            Me._FakturaZaglavljeTekst = Value
        End Set
    End Property


    ''' <summary>
    ''' Byte keeps the value within 0 to 255; assigning an Integer outside that range raises an
    ''' overflow error on conversion.
    ''' </summary>
    Public Property RacunR1() As Byte
        Get
            Return Me._RacunR1
        End Get
        Set(ByVal Value As Byte)
            Me._RacunR1 = Value
        End Set
    End Property
    ''' <summary>
    ''' Strings are stored as given, including Nothing, so readers must allow for a missing text.
    ''' </summary>
    Public Property RacunTXTDodatni() As String
        Get
            Return Me._RacunTXTDodatni
        End Get
        Set(ByVal Value As String)
            Me._RacunTXTDodatni = Value
        End Set
    End Property
    ''' <summary>
    ''' The texts before and after the items are separate fields, so either can be empty while the
    ''' other is set.
    ''' </summary>
    Public Property FakturaPredujamTekstPrijeArtikala() As String
        Get
            Return Me._FakturaPredujamTekstPrijeArtikala
        End Get
        Set(ByVal Value As String)
            Me._FakturaPredujamTekstPrijeArtikala = Value
        End Set
    End Property
    Public Property FakturaPredujamTekstPoslijeArtikala() As String
        Get
            Return Me._FakturaPredujamTekstPoslijeArtikala
        End Get
        Set(ByVal Value As String)
            Me._FakturaPredujamTekstPoslijeArtikala = Value
        End Set
    End Property

    ''' <summary>
    ''' Counts the advance invoice table's columns: a fixed four plus one for each of four optional
    ''' column flags, giving a result from 4 to 8.
    ''' </summary>
    Public Function FakturaPredujamBrojKolona() As Integer
        ' Four columns are always present whatever the flags say; only the optional ones below are
        ' added.
        Dim intBrojKolona As Integer = 4
        ' Each test reads the backing field directly and counts only an exact 1. Example:
        ' catalogue 1, unit 1, tax rate 0, code 1 gives 4 + 3 = 7.
        If Me._FakturaArtikliKataloski = 1 Then intBrojKolona += 1
        If Me._FakturaArtikliMjera = 1 Then intBrojKolona += 1
        If Me._FakturaArtikliPoreznaStopa = 1 Then intBrojKolona += 1
        If Me._FakturaArtikliSifra = 1 Then intBrojKolona += 1
        Return intBrojKolona
    End Function

    ''' <summary>
    ''' Counts the invoice item table's columns from eleven flags: starts at six, drops up to two
    ''' when price or amount is off, adds up to nine optional columns, so the result lies between 4
    ''' and 15.
    ''' </summary>
    Public Function FakturaBrojKolona() As Integer
        Dim intBrojKolona As Integer = 6
        ' The two subtractions test for 0 while the additions test for 1, so the flags are
        ' expected to hold 0 or 1, which is what the property setters write.
        If Me._FakturaArtikliCijena = 0 Then intBrojKolona -= 1
        If Me._FakturaArtikliIznos = 0 Then intBrojKolona -= 1
        ' This and the percentage rebate flag below are read only from their backing fields, since
        ' neither has a property in this class.
        If Me._FakturaArtikliCijenaRabat = 1 Then intBrojKolona += 1
        If Me._FakturaArtikliKataloski = 1 Then intBrojKolona += 1
        If Me._FakturaArtikliMjera = 1 Then intBrojKolona += 1
        If Me._FakturaArtikliRabatKN = 1 Then intBrojKolona += 1
        If Me._FakturaArtikliRabatPosto = 1 Then intBrojKolona += 1
        If Me._FakturaArtikliPopust = 1 Then intBrojKolona += 1
        If Me._FakturaArtikliPopustPosto = 1 Then intBrojKolona += 1
        If Me._FakturaArtikliPoreznaStopa = 1 Then intBrojKolona += 1
        If Me._FakturaArtikliSifra = 1 Then intBrojKolona += 1
        ' Example: price 1, amount 0, catalogue 1, unit 1, all others 0 gives 6 - 1 + 1 + 1 = 7
        ' columns.
        Return intBrojKolona
    End Function

    ''' <summary>
    ''' Uses the zero-means-False rule, so the top logo is on for any non-zero stored value.
    ''' </summary>
    Public Property FakturaLOGO() As Boolean
        Get
            If Me._FakturaLOGO = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaLOGO = 1 Else Me._FakturaLOGO = 0
        End Set
    End Property

    Public Property FakturaIspisSatMinuta() As Boolean
        Get
            If Me._FakturaIspisSatMinuta = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaIspisSatMinuta = 1 Else Me._FakturaIspisSatMinuta = 0
        End Set
    End Property

    ''' <summary>
    ''' Stored as 1 or 0 with no notification, and read with the zero-means-False rule.
    ''' </summary>
    Public Property FakturaIspisFiskal() As Boolean
        Get
            If Me._FakturaIspisFiskal = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaIspisFiskal = 1 Else Me._FakturaIspisFiskal = 0
        End Set
    End Property

    Public Property FakturaLOGO_DOLE() As Boolean
        Get
            If Me._FakturaLOGO_DOLE = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaLOGO_DOLE = 1 Else Me._FakturaLOGO_DOLE = 0
        End Set
    End Property

    Public Property FakturaDoleAutoLogoSize() As Boolean
        Get
            If Me._FakturaDoleAutoLogoSize = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaDoleAutoLogoSize = 1 Else Me._FakturaDoleAutoLogoSize = 0
        End Set
    End Property

    Public Property FakturaPECAT() As Boolean
        Get
            If Me._FakturaPECAT = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaPECAT = 1 Else Me._FakturaPECAT = 0
        End Set
    End Property

    Public Property FakturaDatumOtprema() As Boolean
        Get
            If Me._FakturaDatumOtprema = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaDatumOtprema = 1 Else Me._FakturaDatumOtprema = 0
        End Set
    End Property
    ''' <summary>
    ''' Stamp position is a raw Integer with no conversion, stored as given.
    ''' </summary>
    Public Property FakturaPecatPozicija() As Integer
        Get
            Return Me._FakturaPecatPozicija
        End Get
        Set(ByVal Value As Integer)
            Me._FakturaPecatPozicija = Value
        End Set
    End Property
    ''' <summary>
    ''' The stamp size setters raise PropertyChanged, unlike the logo size setters above, so bound
    ''' size fields refresh when they change.
    ''' </summary>
    Public Property FakturaPecatSirina() As Decimal
        Get
            Return Me._FakturaPecatSirina
        End Get
        Set(ByVal Value As Decimal)
            Me._FakturaPecatSirina = Value
            ' Notification comes after the field is written, so a listener that reads
            ' FakturaPecatSirina sees the new width.
            NotifyPropertyChanged("FakturaPecatSirina")
        End Set
    End Property
    Public Property FakturaPecatVisina() As Decimal
        Get
            Return Me._FakturaPecatVisina
        End Get
        Set(ByVal Value As Decimal)
            Me._FakturaPecatVisina = Value
            NotifyPropertyChanged("FakturaPecatVisina")
        End Set
    End Property
    Public Property FakturaNacinPlacanjaPozicija() As Integer
        Get
            Return Me._FakturaNacinPlacanjaPozicija
        End Get
        Set(ByVal Value As Integer)
            Me._FakturaNacinPlacanjaPozicija = Value
        End Set
    End Property
    ''' <summary>
    ''' The payment method flag and its position are stored separately; the position is kept even
    ''' while the flag is off.
    ''' </summary>
    Public Property FakturaNacinPlacanja() As Boolean
        Get
            If Me._FakturaNacinPlacanja = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaNacinPlacanja = 1 Else Me._FakturaNacinPlacanja = 0
        End Set
    End Property
    Public Property FakturaUkupnoBold() As Boolean
        Get
            If Me._FakturaUkupnoBold = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._FakturaUkupnoBold = 1 Else Me._FakturaUkupnoBold = 0
        End Set
    End Property
    ''' <summary>
    ''' Colour of the extra item line, separate from the line width stored in
    ''' FakturaArtikliDodatnoCrtaSirina.
    ''' </summary>
    Public Property FakturaArtikliDodatnoCrtaBoja() As System.Drawing.Color
        Get
            Return Me._FakturaArtikliDodatnoCrtaBoja
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._FakturaArtikliDodatnoCrtaBoja = Value
        End Set
    End Property
    ''' <summary>
    ''' Byte field holding the name/code order choice for delivery notes; values are not checked
    ''' here.
    ''' </summary>
    Public Property OtpremnicaRedosljedNazivSifra() As Byte
        Get
            Return Me._OtpremnicaRedosljedNazivSifra
        End Get
        Set(ByVal Value As Byte)
            Me._OtpremnicaRedosljedNazivSifra = Value
        End Set
    End Property

    ''' <summary>
    ''' Uses the zero-means-False rule and is the source for NotOtpremnicaMargine.
    ''' </summary>
    Public Property OtpremnicaMargine() As Boolean
        Get
            If Me._OtpremnicaMargine = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' The field must be written before the next line, because the notification it triggers
            ' makes listeners read NotOtpremnicaMargine, which is worked out from this field.
            If Value = True Then Me._OtpremnicaMargine = 1 Else Me._OtpremnicaMargine = 0
            ' The assigned value does not matter: assigning only runs the NotOtpremnicaMargine
            ' setter, which raises PropertyChanged for the negated property. OtpremnicaMargine
            ' itself raises no notification.
            NotOtpremnicaMargine = True
        End Set
    End Property
    ''' <summary>
    ''' Derived property with no field of its own: it always returns the opposite of
    ''' OtpremnicaMargine, so a control can be enabled exactly when margins are off.
    ''' </summary>
    Public Property NotOtpremnicaMargine() As Boolean
        Get
            ' Example: stored margin field 0 makes OtpremnicaMargine False, so this returns True.
            Return Not OtpremnicaMargine
        End Get
        Set(ByVal Value As Boolean)
            ' The incoming Value is ignored, so assigning False does not change OtpremnicaMargine;
            ' the setter only raises the change notification.
            NotifyPropertyChanged("NotOtpremnicaMargine")
        End Set
    End Property


    ''' <summary>
    ''' Font is a reference type, so the getter returns the stored instance itself, and callers that
    ''' dispose of it affect every later reader.
    ''' </summary>
    Public Property OtpremnicaFontNaslov() As Font
        Get
            Return Me._OtpremnicaFontNaslov
        End Get
        Set(ByVal Value As Font)
            Me._OtpremnicaFontNaslov = Value
        End Set
    End Property
    ''' <summary>
    ''' Title colour for delivery notes, kept apart from the invoice colours above.
    ''' </summary>
    Public Property OtpremnicaBojaNaslov() As Color
        Get
            Return Me._OtpremnicaBojaNaslov
        End Get
        Set(ByVal Value As Color)
            Me._OtpremnicaBojaNaslov = Value
        End Set
    End Property
    ''' <summary>
    ''' Line width is an Integer with no range check, unlike the Decimal widths used for invoices.
    ''' </summary>
    Public Property OtpremnicaHeaderLinijaIspodWidth() As Integer
        Get
            Return Me._OtpremnicaHeaderLinijaIspodWidth
        End Get
        Set(ByVal Value As Integer)
            Me._OtpremnicaHeaderLinijaIspodWidth = Value
        End Set
    End Property
    Public Property OtpremnicaHeaderLinijaIspodBoja() As System.Drawing.Color
        Get
            Return Me._OtpremnicaHeaderLinijaIspodBoja
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._OtpremnicaHeaderLinijaIspodBoja = Value
        End Set
    End Property

    ''' <summary>
    ''' On/off flag for the header underline; width and colour are stored in the two properties
    ''' above whatever this flag holds.
    ''' </summary>
    Public Property OtpremnicaHeaderLinijaIspod() As Boolean
        Get
            If Me._OtpremnicaHeaderLinijaIspod = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._OtpremnicaHeaderLinijaIspod = 1 Else Me._OtpremnicaHeaderLinijaIspod = 0
        End Set
    End Property
    Public Property OtpremnicaDatumSatMinuta() As Boolean
        Get
            If Me._OtpremnicaDatumSatMinuta = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._OtpremnicaDatumSatMinuta = 1 Else Me._OtpremnicaDatumSatMinuta = 0
        End Set
    End Property
    Public Property SjedisteDatumOtpremnica() As Boolean
        Get
            If Me._SjedisteDatumOtpremnica = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._SjedisteDatumOtpremnica = 1 Else Me._SjedisteDatumOtpremnica = 0
        End Set
    End Property
    ''' <summary>
    ''' Raw Integer alignment value, stored and returned unchanged.
    ''' </summary>
    Public Property OtpremnicaPrimateljAlajn() As Integer
        Get
            Return Me._OtpremnicaPrimateljAlajn
        End Get
        Set(ByVal Value As Integer)
            Me._OtpremnicaPrimateljAlajn = Value
        End Set
    End Property
    Public Property OtpremnicaFooterZiro() As Boolean
        Get
            If Me._OtpremnicaFooterZiro = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._OtpremnicaFooterZiro = 1 Else Me._OtpremnicaFooterZiro = 0
        End Set
    End Property
    Public Property OtpremnicaFooterBanka() As Boolean
        Get
            If Me._OtpremnicaFooterBanka = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._OtpremnicaFooterBanka = 1 Else Me._OtpremnicaFooterBanka = 0
        End Set
    End Property
    ''' <summary>
    ''' The three delivery note spacing values are Decimals with no checks, so negative values reach
    ''' the layout code as they are.
    ''' </summary>
    Public Property OtpremnicaRazmakZaglavljePrimatelj() As Decimal
        Get
            Return Me._OtpremnicaRazmakZaglavljePrimatelj
        End Get
        Set(ByVal Value As Decimal)
            Me._OtpremnicaRazmakZaglavljePrimatelj = Value
        End Set
    End Property
    Public Property OtpremnicaRazmakNaslov() As Decimal
        Get
            Return Me._OtpremnicaRazmakNaslov
        End Get
        Set(ByVal Value As Decimal)
            Me._OtpremnicaRazmakNaslov = Value
        End Set
    End Property
    Public Property OtpremnicaRazmakNakonContent() As Decimal
        Get
            Return Me._OtpremnicaRazmakNakonContent
        End Get
        Set(ByVal Value As Decimal)
            Me._OtpremnicaRazmakNakonContent = Value
        End Set
    End Property

    ''' <summary>
    ''' String passed through unchanged; Nothing is stored as given.
    ''' </summary>
    Public Property NaslovOtpremnicaMalo() As String
        Get
            Return Me._NaslovOtpremnicaMalo
        End Get
        Set(ByVal Value As String)
            Me._NaslovOtpremnicaMalo = Value
        End Set
    End Property

    Public Property OtpremnicaFooterFax() As Boolean
        Get
            If Me._OtpremnicaFooterFax = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._OtpremnicaFooterFax = 1 Else Me._OtpremnicaFooterFax = 0
        End Set
    End Property
    ''' <summary>
    ''' Content colour is a Color structure, so readers always receive a copy of the stored value.
    ''' </summary>
    Public Property OtpremnicaBojaContent() As System.Drawing.Color
        Get
            Return Me._OtpremnicaBojaContent
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._OtpremnicaBojaContent = Value
        End Set
    End Property

    Public Property OtpremnicaFooterWeb() As Boolean
        Get
            If Me._OtpremnicaFooterWeb = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._OtpremnicaFooterWeb = 1 Else Me._OtpremnicaFooterWeb = 0
        End Set
    End Property
    ''' <summary>
    ''' The footer contact flags for delivery notes all use the exact-1 check and raise no
    ''' notification.
    ''' </summary>
    Public Property OtpremnicaFooterEmail() As Boolean
        Get
            If Me._OtpremnicaFooterEmail = 1 Then Return True
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then Me._OtpremnicaFooterEmail = 1 Else Me._OtpremnicaFooterEmail = 0
        End Set
    End Property

End Class
