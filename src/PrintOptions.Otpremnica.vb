' Exposes the Otpremnica group of PrintOptions settings as public read/write properties over
' backing fields. The settings are fonts, colors, Decimal sizes and margins, Int32 and Byte
' values, strings, and many on/off switches. Each switch is stored as the number 1 or 0, and its
' getter and setter convert between that number and a Boolean on every access. Only some setters
' call NotifyPropertyChanged, so a bound view learns of changes only through those properties; the
' rest update their field silently. No property validates, clamps or cross-checks its value, and
' the properties can be read or written in any order.
Partial Public Class PrintOptions : Implements System.ComponentModel.INotifyPropertyChanged
#Region "Otpremnica"
#Region "Font"
    ''' <summary>
    ''' The setter stores the caller's Font instance itself, because Font is a reference type. Code
    ''' that later disposes or changes that Font affects these settings too. Nothing is accepted,
    ''' and so are the three other Font properties below. None of the four raises a change
    ''' notification.
    ''' </summary>
    Public Property OtpremnicaFontF As Drawing.Font
        Get
            Return _OtpremnicaFontF
        End Get
        Set(value As Drawing.Font)
            _OtpremnicaFontF = value
        End Set
    End Property

    Public Property OtpremnicaFontM As Drawing.Font
        Get
            Return _OtpremnicaFontM
        End Get
        Set(value As Drawing.Font)
            _OtpremnicaFontM = value
        End Set
    End Property

    Public Property OtpremnicaFontV As Drawing.Font
        Get
            Return _OtpremnicaFontV
        End Get
        Set(value As Drawing.Font)
            _OtpremnicaFontV = value
        End Set
    End Property

    Public Property OtpremnicaFontVNaziv As Drawing.Font
        Get
            Return _OtpremnicaFontVNaziv
        End Get
        Set(value As Drawing.Font)
            _OtpremnicaFontVNaziv = value
        End Set
    End Property

    ''' <summary>
    ''' Color is a structure, so the getter and setter copy the value and nothing is shared with the
    ''' caller. This setter, like the other Color setters in this file, raises no notification.
    ''' </summary>
    Public Property IspisOtpremnicaBojaVrh As Color
        Get
            Return _IspisOtpremnicaBojaVrh
        End Get
        Set(value As Color)
            _IspisOtpremnicaBojaVrh = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' The string is stored exactly as given. Nothing stays Nothing and is not replaced by an empty
    ''' string, so readers must handle both.
    ''' </summary>
    Public Property OtpremnicaTXTDodatni As String
        Get
            Return _OtpremnicaTXTDodatni
        End Get
        Set(value As String)
            _OtpremnicaTXTDodatni = value
        End Set
    End Property

    ''' <summary>
    ''' Any Integer is accepted and stored unchanged. The setter checks no range, so code that reads
    ''' the value decides what each number means and must handle values it does not expect.
    ''' </summary>
    Public Property OtpremnicaZaglavljeTekst As Integer
        Get
            Return _OtpremnicaZaglavljeTekst
        End Get
        Set(value As Integer)
            _OtpremnicaZaglavljeTekst = value
        End Set
    End Property

    ''' <summary>
    ''' This getter tests the stored value against 0, so every non-zero value reads as True. For
    ''' example, a stored 2 reads True here but would read False in OtpremnicaIspisMobitel, which
    ''' tests for exactly 1.
    ''' </summary>
    Public Property OtpremnicaAutoLogoSize As Boolean
        Get
            If Me._OtpremnicaAutoLogoSize = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
        Set(value As Boolean)
            ' The setter writes only 1 or 0. After any assignment through the property, both
            ' getter styles in this file agree on the result.
            If value = True Then
                Me._OtpremnicaAutoLogoSize = 1
            Else
                Me._OtpremnicaAutoLogoSize = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' The getter is True only when the stored value is exactly 1. Any other number, such as 2 or
    ''' -1, reads as False. Most switches in this file follow this rule.
    ''' </summary>
    Public Property OtpremnicaIspisMobitel As Boolean
        Get
            If Me._OtpremnicaIspisMobitel = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            ' Normalizes the Boolean to 1 or 0 so the field always holds one of the two values the
            ' getters expect. This setter raises no PropertyChanged event.
            If value = True Then
                Me._OtpremnicaIspisMobitel = 1
            Else
                Me._OtpremnicaIspisMobitel = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaIspisMail As Boolean
        Get
            If Me._OtpremnicaIspisMail = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaIspisMail = 1
            Else
                Me._OtpremnicaIspisMail = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaIspisTelefon As Boolean
        Get
            If Me._OtpremnicaIspisTelefon = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaIspisTelefon = 1
            Else
                Me._OtpremnicaIspisTelefon = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaIspisFax As Boolean
        Get
            If Me._OtpremnicaIspisFax = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaIspisFax = 1
            Else
                Me._OtpremnicaIspisFax = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' The company-detail switches from here to OtpremnicaIspisZiroTvrtka share the exact-1 read
    ''' rule. Of these, only OtpremnicaIspisMBTvrtke raises a change notification.
    ''' </summary>
    Public Property OtpremnicaIspisNazivTvrtka As Boolean
        Get
            If Me._OtpremnicaIspisNazivTvrtka = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaIspisNazivTvrtka = 1
            Else
                Me._OtpremnicaIspisNazivTvrtka = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaIspisAdresaTvrtka As Boolean
        Get
            If Me._OtpremnicaIspisAdresaTvrtka = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaIspisAdresaTvrtka = 1
            Else
                Me._OtpremnicaIspisAdresaTvrtka = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaIspisSjedisteDrzava As Boolean
        Get
            If Me._OtpremnicaIspisSjedisteDrzava = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaIspisSjedisteDrzava = 1
            Else
                Me._OtpremnicaIspisSjedisteDrzava = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaIspisSjedisteTvrtka As Boolean
        Get
            If Me._OtpremnicaIspisSjedisteTvrtka = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaIspisSjedisteTvrtka = 1
            Else
                Me._OtpremnicaIspisSjedisteTvrtka = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaIspisKontaktTvrtka As Boolean
        Get
            If Me._OtpremnicaIspisKontaktTvrtka = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaIspisKontaktTvrtka = 1
            Else
                Me._OtpremnicaIspisKontaktTvrtka = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Its setter is the only one in this first run of switches that calls NotifyPropertyChanged. A
    ''' binding on it refreshes, while bindings on its neighbours do not refresh when they are set
    ''' in code.
    ''' </summary>
    Public Property OtpremnicaIspisMBTvrtke As Boolean
        Get
            If Me._OtpremnicaIspisMBTvrtke = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaIspisMBTvrtke = 1
            Else
                Me._OtpremnicaIspisMBTvrtke = 0
            End If
            ' Called after the field is written, so a handler that reads the property sees the new
            ' value. There is no equality check, so the event fires even when the value did not
            ' change.
            NotifyPropertyChanged("OtpremnicaIspisMBTvrtke")
        End Set
    End Property

    ''' <summary>
    ''' The OtpremnicaPartnerIspis switches use the same 1/0 storage and exact-1 read rule, and
    ''' raise no notification.
    ''' </summary>
    Public Property OtpremnicaPartnerIspisKontakt As Boolean
        Get
            If Me._OtpremnicaPartnerIspisKontakt = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaPartnerIspisKontakt = 1
            Else
                Me._OtpremnicaPartnerIspisKontakt = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaPartnerIspisMail As Boolean
        Get
            If Me._OtpremnicaPartnerIspisMail = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaPartnerIspisMail = 1
            Else
                Me._OtpremnicaPartnerIspisMail = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaPartnerIspisTelefon As Boolean
        Get
            If Me._OtpremnicaPartnerIspisTelefon = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaPartnerIspisTelefon = 1
            Else
                Me._OtpremnicaPartnerIspisTelefon = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaIspisZiroTvrtka As Boolean
        Get
            If Me._OtpremnicaIspisZiroTvrtka = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaIspisZiroTvrtka = 1
            Else
                Me._OtpremnicaIspisZiroTvrtka = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Any Int32 is stored unchanged, despite the AutoSize name. No mapping to a Boolean happens
    ''' here, unlike OtpremnicaAutoLogoSize above.
    ''' </summary>
    Public Property OtpremnicaArtikliSlikaAutoSize As Int32
        Get
            Return Me._OtpremnicaArtikliSlikaAutoSize
        End Get
        Set(value As Int32)
            Me._OtpremnicaArtikliSlikaAutoSize = value
        End Set
    End Property

    Public Property OtpremnicaArtikliSlikaPozicija As Int32
        Get
            Return Me._OtpremnicaArtikliSlikaPozicija
        End Get
        Set(value As Int32)
            Me._OtpremnicaArtikliSlikaPozicija = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same non-zero-means-True read rule as OtpremnicaAutoLogoSize, not the exact-1 rule
    ''' of most other switches.
    ''' </summary>
    Public Property OtpremnicaDoleAutoLogoSize As Boolean
        Get
            If Me._OtpremnicaDoleAutoLogoSize = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaDoleAutoLogoSize = 1
            Else
                Me._OtpremnicaDoleAutoLogoSize = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Both logo selector properties pass any Int32 through with no range check.
    ''' </summary>
    Public Property OtpremnicaFooterLogo As Int32
        Get
            Return _OtpremnicaFooterLogo
        End Get
        Set(value As Int32)
            _OtpremnicaFooterLogo = value
        End Set
    End Property

    Public Property OtpremnicaZaglavljeLogo As Int32
        Get
            Return _OtpremnicaZaglavljeLogo
        End Get
        Set(value As Int32)
            _OtpremnicaZaglavljeLogo = value
        End Set
    End Property

    ''' <summary>
    ''' The four Granice switches and OtpremnicaGraniceArtikli follow the exact-1 read rule and 1/0
    ''' write rule, and raise no notification.
    ''' </summary>
    Public Property OtpremnicaGraniceGore As Boolean
        Get
            If Me._OtpremnicaGraniceGore = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaGraniceGore = 1
            Else
                Me._OtpremnicaGraniceGore = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaGraniceTop As Boolean
        Get
            If Me._OtpremnicaGraniceTop = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaGraniceTop = 1
            Else
                Me._OtpremnicaGraniceTop = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaGraniceRubovi As Boolean
        Get
            If Me._OtpremnicaGraniceRubovi = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaGraniceRubovi = 1
            Else
                Me._OtpremnicaGraniceRubovi = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaGraniceDole As Boolean
        Get
            If Me._OtpremnicaGraniceDole = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaGraniceDole = 1
            Else
                Me._OtpremnicaGraniceDole = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaGraniceArtikli As Boolean
        Get
            If Me._OtpremnicaGraniceArtikli = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaGraniceArtikli = 1
            Else
                Me._OtpremnicaGraniceArtikli = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaIspisBanka As Boolean
        Get
            If Me._OtpremnicaIspisBanka = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaIspisBanka = 1
            Else
                Me._OtpremnicaIspisBanka = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' None of the Decimal size, width and margin properties from here on rejects zero or negative
    ''' values. Anything assigned is stored and returned as is.
    ''' </summary>
    Public Property OtpremnicaRuboviSirina As Decimal
        Get
            Return _OtpremnicaRuboviSirina
        End Get
        Set(value As Decimal)
            _OtpremnicaRuboviSirina = value
        End Set
    End Property

    Public Property OtpremnicaMargineDesno As Decimal
        Get
            Return _OtpremnicaMargineDesno
        End Get
        Set(value As Decimal)
            _OtpremnicaMargineDesno = value
        End Set
    End Property

    Public Property OtpremnicaMargineLijevo As Decimal
        Get
            Return _OtpremnicaMargineLijevo
        End Get
        Set(value As Decimal)
            _OtpremnicaMargineLijevo = value
        End Set
    End Property

    Public Property OtpremnicaBojaGore As Color
        Get
            Return _OtpremnicaBojaGore
        End Get
        Set(value As Color)
            _OtpremnicaBojaGore = value
        End Set
    End Property

    ''' <summary>
    ''' The top-logo and bottom-logo width and height are four independent values. Setting one does
    ''' not change or check the others.
    ''' </summary>
    Public Property OtpremnicaLogoSirina As Decimal
        Get
            Return _OtpremnicaLogoSirina
        End Get
        Set(value As Decimal)
            _OtpremnicaLogoSirina = value
        End Set
    End Property

    Public Property OtpremnicaLogoVisina As Decimal
        Get
            Return _OtpremnicaLogoVisina
        End Get
        Set(value As Decimal)
            _OtpremnicaLogoVisina = value
        End Set
    End Property

    Public Property OtpremnicaLogoDoleSirina As Decimal
        Get
            Return _OtpremnicaLogoDoleSirina
        End Get
        Set(value As Decimal)
            _OtpremnicaLogoDoleSirina = value
        End Set
    End Property

    Public Property OtpremnicaLogoDoleVisina As Decimal
        Get
            Return _OtpremnicaLogoDoleVisina
        End Get
        Set(value As Decimal)
            _OtpremnicaLogoDoleVisina = value
        End Set
    End Property

    Public Property OtpremnicaArtikliSirina As Decimal
        Get
            Return _OtpremnicaArtikliSirina
        End Get
        Set(value As Decimal)
            _OtpremnicaArtikliSirina = value
        End Set
    End Property

    Public Property OtpremnicaVrhSirina As Decimal
        Get
            Return _OtpremnicaVrhSirina
        End Get
        Set(value As Decimal)
            _OtpremnicaVrhSirina = value
        End Set
    End Property

    Public Property OtpremnicaArtikliRazmak As Decimal
        Get
            Return _OtpremnicaArtikliRazmak
        End Get
        Set(value As Decimal)
            _OtpremnicaArtikliRazmak = value
        End Set
    End Property

    Public Property OtpremnicaGornjaSirina As Decimal
        Get
            Return _OtpremnicaGornjaSirina
        End Get
        Set(value As Decimal)
            _OtpremnicaGornjaSirina = value
        End Set
    End Property

    ''' <summary>
    ''' The Rubovi, Dole and Artikli colors are plain copies of the value passed in, with no
    ''' notification, like OtpremnicaBojaGore above.
    ''' </summary>
    Public Property IspisOtpremnicaBojaRubovi As Color
        Get
            Return _IspisOtpremnicaBojaRubovi
        End Get
        Set(value As Color)
            _IspisOtpremnicaBojaRubovi = value
        End Set
    End Property

    Public Property IspisOtpremnicaBojaDole As Color
        Get
            Return _IspisOtpremnicaBojaDole
        End Get
        Set(value As Color)
            _IspisOtpremnicaBojaDole = value
        End Set
    End Property

    Public Property IspisOtpremnicaBojaArtikli As Color
        Get
            Return _IspisOtpremnicaBojaArtikli
        End Get
        Set(value As Color)
            _IspisOtpremnicaBojaArtikli = value
        End Set
    End Property

    Public Property OtpremnicaDonjaSirina As Decimal
        Get
            Return _OtpremnicaDonjaSirina
        End Get
        Set(value As Decimal)
            _OtpremnicaDonjaSirina = value
        End Set
    End Property

    ''' <summary>
    ''' These footer switches use the exact-1 read rule and raise no notification. Unlike the footer
    ''' switches further down, they do not refresh bindings when set in code.
    ''' </summary>
    Public Property OtpremnicaFooterDrzava As Boolean
        Get
            If Me._OtpremnicaFooterDrzava = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaFooterDrzava = 1
            Else
                Me._OtpremnicaFooterDrzava = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaFooterMobitel As Boolean
        Get
            If Me._OtpremnicaFooterMobitel = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaFooterMobitel = 1
            Else
                Me._OtpremnicaFooterMobitel = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaFooterTelefon As Boolean
        Get
            If Me._OtpremnicaFooterTelefon = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaFooterTelefon = 1
            Else
                Me._OtpremnicaFooterTelefon = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaFooterSjediste As Boolean
        Get
            If Me._OtpremnicaFooterSjediste = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaFooterSjediste = 1
            Else
                Me._OtpremnicaFooterSjediste = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' The line width is any Int32, including zero or negative. The Boolean
    ''' OtpremnicaFooterLinijaIznad is a separate setting and does not change when the width
    ''' changes.
    ''' </summary>
    Public Property OtpremnicaFooterLinijaIznadWidth As Int32
        Get
            Return _OtpremnicaFooterLinijaIznadWidth
        End Get
        Set(value As Int32)
            _OtpremnicaFooterLinijaIznadWidth = value
        End Set
    End Property

    Public Property OtpremnicaFooterLinijaIznadBoja As Color
        Get
            Return _OtpremnicaFooterLinijaIznadBoja
        End Get
        Set(value As Color)
            _OtpremnicaFooterLinijaIznadBoja = value
        End Set
    End Property

    Public Property OtpremnicaFooterLinijaIznad As Boolean
        Get
            If Me._OtpremnicaFooterLinijaIznad = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaFooterLinijaIznad = 1
            Else
                Me._OtpremnicaFooterLinijaIznad = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaFooterAdresa As Boolean
        Get
            If Me._OtpremnicaFooterAdresa = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaFooterAdresa = 1
            Else
                Me._OtpremnicaFooterAdresa = 0
            End If
        End Set
    End Property

    Public Property OtpremnicaFooterImeTvrtke As Boolean
        Get
            If Me._OtpremnicaFooterImeTvrtke = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value = True Then
                Me._OtpremnicaFooterImeTvrtke = 1
            Else
                Me._OtpremnicaFooterImeTvrtke = 0
            End If
        End Set
    End Property
#Region "Footer"
    ''' <summary>
    ''' Only the two colors sit in this region, and neither setter raises a notification.
    ''' </summary>
    Public Property OtpremnicaBojaFooter As Color
        Get
            Return _OtpremnicaBojaFooter
        End Get
        Set(value As Color)
            _OtpremnicaBojaFooter = value
        End Set
    End Property

    Public Property OtpremnicaBojaHeader As Color
        Get
            Return _OtpremnicaBojaHeader
        End Get
        Set(value As Color)
            _OtpremnicaBojaHeader = value
        End Set
    End Property
#End Region
#Region "Header"
    ''' <summary>
    ''' The properties in this region use the one-line If form. This still reads True only for
    ''' exactly 1 and writes only 1 or 0, so its behaviour matches the longer If blocks above.
    ''' </summary>
    Public Property OtpremnicaHeaderOIB As Boolean
        Get
            Return If(_OtpremnicaHeaderOIB = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaHeaderOIB = If(value = True, 1, 0)
            ' The string passed must match the property name exactly. Renaming the property
            ' without changing this literal leaves bindings listening for a name that is never
            ' raised.
            NotifyPropertyChanged("OtpremnicaHeaderOIB")
        End Set
    End Property

    Public Property OtpremnicaHeaderIBAN As Boolean
        Get
            Return If(_OtpremnicaHeaderIBAN = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaHeaderIBAN = If(value = True, 1, 0)
            NotifyPropertyChanged("OtpremnicaHeaderIBAN")
        End Set
    End Property

    Public Property OtpremnicaIspisVozilo As Boolean
        Get
            Return If(_OtpremnicaIspisVozilo = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaIspisVozilo = If(value = True, 1, 0)
            NotifyPropertyChanged("OtpremnicaIspisVozilo")
        End Set
    End Property

    Public Property OtpremnicaIspisVoziloBold As Boolean
        Get
            Return If(_OtpremnicaIspisVoziloBold = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaIspisVoziloBold = If(value = True, 1, 0)
            NotifyPropertyChanged("OtpremnicaIspisVoziloBold")
        End Set
    End Property

    Public Property OtpremnicaIspisVoziloLinija As Boolean
        Get
            Return If(_OtpremnicaIspisVoziloLinija = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaIspisVoziloLinija = If(value = True, 1, 0)
            NotifyPropertyChanged("OtpremnicaIspisVoziloLinija")
        End Set
    End Property

    ''' <summary>
    ''' These four DvostrukiIspis switches are stored and notified on their own. Setting
    ''' OtpremnicaDvostrukiIspis does not change the Crta, Footer or Header values.
    ''' </summary>
    Public Property OtpremnicaDvostrukiIspis As Boolean
        Get
            Return If(_OtpremnicaDvostrukiIspis = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaDvostrukiIspis = If(value = True, 1, 0)
            NotifyPropertyChanged("OtpremnicaDvostrukiIspis")
        End Set
    End Property

    Public Property OtpremnicaDvostrukiIspisCrta As Boolean
        Get
            Return If(_OtpremnicaDvostrukiIspisCrta = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaDvostrukiIspisCrta = If(value = True, 1, 0)
            NotifyPropertyChanged("OtpremnicaDvostrukiIspisCrta")
        End Set
    End Property

    Public Property OtpremnicaDvostrukiIspisFooter As Boolean
        Get
            Return If(_OtpremnicaDvostrukiIspisFooter = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaDvostrukiIspisFooter = If(value = True, 1, 0)
            NotifyPropertyChanged("OtpremnicaDvostrukiIspisFooter")
        End Set
    End Property

    Public Property OtpremnicaDvostrukiIspisHeader As Boolean
        Get
            Return If(_OtpremnicaDvostrukiIspisHeader = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaDvostrukiIspisHeader = If(value = True, 1, 0)
            NotifyPropertyChanged("OtpremnicaDvostrukiIspisHeader")
        End Set
    End Property

    Public Property OtpremnicaIspisSlovima As Boolean
        Get
            Return If(_OtpremnicaIspisSlovima = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaIspisSlovima = If(value = True, 1, 0)
            NotifyPropertyChanged("OtpremnicaIspisSlovima")
        End Set
    End Property

    Public Property OtpremnicaIspisDostavljac As Boolean
        Get
            Return If(_OtpremnicaIspisDostavljac = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaIspisDostavljac = If(value = True, 1, 0)
            NotifyPropertyChanged("OtpremnicaIspisDostavljac")
        End Set
    End Property

    Public Property OtpremnicaIspisDostavljacBold As Boolean
        Get
            Return If(_OtpremnicaIspisDostavljacBold = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaIspisDostavljacBold = If(value = True, 1, 0)
            NotifyPropertyChanged("OtpremnicaIspisDostavljacBold")
        End Set
    End Property

    Public Property OtpremnicaIspisDostavljacLinija As Boolean
        Get
            Return If(_OtpremnicaIspisDostavljacLinija = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaIspisDostavljacLinija = If(value = True, 1, 0)
            NotifyPropertyChanged("OtpremnicaIspisDostavljacLinija")
        End Set
    End Property

    Public Property OtpremnicaFooterMBS As Boolean
        Get
            Return If(_OtpremnicaFooterMBS = 1, True, False)
        End Get
        Set(value As Boolean)
            ' If(value, 1, 0) gives the same 1 or 0 as the If(value = True, ...) form used by the
            ' other setters.
            _OtpremnicaFooterMBS = If(value, 1, 0)
            NotifyPropertyChanged("OtpremnicaFooterMBS")
        End Set
    End Property

#End Region
    ''' <summary>
    ''' From here the Artikli switches are back to silent setters: the field changes but no
    ''' PropertyChanged is raised.
    ''' </summary>
    Public Property OtpremnicaArtikliDodatno As Boolean
        Get
            Return If(_OtpremnicaArtikliDodatno = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaArtikliDodatno = If(value = True, 1, 0)
        End Set
    End Property

    Public Property OtpremnicaArtikliRUC As Boolean
        Get
            Return If(_OtpremnicaArtikliRUC = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaArtikliRUC = If(value = True, 1, 0)
        End Set
    End Property

    ''' <summary>
    ''' The Byte type limits the stored count to 0 through 255. Assigning a larger or negative
    ''' Integer fails with an OverflowException during conversion, before the setter body runs.
    ''' </summary>
    Public Property OtpremnicaKolicinaDecimala() As Byte
        Get
            Return _OtpremnicaKolicinaDecimala
        End Get
        Set(value As Byte)
            _OtpremnicaKolicinaDecimala = value
        End Set
    End Property

    Public Property OtpremnicaCijenaDecimala() As Byte
        Get
            Return _OtpremnicaCijenaDecimala
        End Get
        Set(value As Byte)
            _OtpremnicaCijenaDecimala = value
        End Set
    End Property

    ''' <summary>
    ''' This getter uses a greater-than-zero test. A stored 2 reads True, but a stored -1 reads
    ''' False, which differs from both the exact-1 and the non-zero rules elsewhere in this file.
    ''' </summary>
    Public Property OtpremnicaTesktIspredDatumaBool As Boolean
        Get
            Return If(_OtpremnicaTesktIspredDatumaBool > 0, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaTesktIspredDatumaBool = If(value = True, 1, 0)
        End Set
    End Property

    ''' <summary>
    ''' The text is stored independently of OtpremnicaTesktIspredDatumaBool. Turning that switch off
    ''' does not clear this string, and setting the string does not turn the switch on.
    ''' </summary>
    Public Property OtpremnicaTesktIspredDatuma() As String
        Get
            Return _OtpremnicaTesktIspredDatuma
        End Get
        Set(value As String)
            _OtpremnicaTesktIspredDatuma = value
        End Set
    End Property

    ''' <summary>
    ''' The property is spelled Alajn, but its backing field is _OtpremnicaFooterAlign. A search for
    ''' either spelling alone finds only half of the links.
    ''' </summary>
    Public Property OtpremnicaFooterAlajn() As Int32
        Get
            Return _OtpremnicaFooterAlign
        End Get
        Set(value As Int32)
            _OtpremnicaFooterAlign = value
        End Set
    End Property

    Public Property OtpremnicaFooterDodatniRazmak() As Decimal
        Get
            Return _OtpremnicaFooterDodatniRazmak
        End Get
        Set(value As Decimal)
            _OtpremnicaFooterDodatniRazmak = value
        End Set
    End Property

    ''' <summary>
    ''' The same Alajn and Align spelling split applies here. The value is an unchecked Int32, like
    ''' OtpremnicaFooterAlajn.
    ''' </summary>
    Public Property OtpremnicaFooterDodatniTekstAlajn() As Int32
        Get
            Return _OtpremnicaFooterDodatniTekstAlign
        End Get
        Set(value As Int32)
            _OtpremnicaFooterDodatniTekstAlign = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given, so Nothing and the empty string are both possible. It is kept separate from
    ''' OtpremnicaTXTDodatni above.
    ''' </summary>
    Public Property OtpremnicaFooterDodatniTekst() As String
        Get
            Return _OtpremnicaFooterDodatniTekst
        End Get
        Set(value As String)
            _OtpremnicaFooterDodatniTekst = value
        End Set
    End Property

    ''' <summary>
    ''' The Rabat and Popust switches are independent flags. Nothing here stops several of them from
    ''' being on at once, or all of them from being off.
    ''' </summary>
    Public Property OtpremnicaArtikliCijenaRabat As Boolean
        Get
            Return If(_OtpremnicaArtikliCijenaRabat = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaArtikliCijenaRabat = If(value = True, 1, 0)
        End Set
    End Property

    Public Property OtpremnicaArtikliRabatPosto As Boolean
        Get
            Return If(_OtpremnicaArtikliRabatPosto = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaArtikliRabatPosto = If(value = True, 1, 0)
        End Set
    End Property

    Public Property OtpremnicaArtikliRabatKN As Boolean
        Get
            Return If(_OtpremnicaArtikliRabatKN = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaArtikliRabatKN = If(value = True, 1, 0)
        End Set
    End Property

    Public Property OtpremnicaArtikliPopust As Boolean
        Get
            Return If(_OtpremnicaArtikliPopust = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaArtikliPopust = If(value = True, 1, 0)
        End Set
    End Property

    Public Property OtpremnicaArtikliPopustPosto As Boolean
        Get
            Return If(_OtpremnicaArtikliPopustPosto = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaArtikliPopustPosto = If(value = True, 1, 0)
        End Set
    End Property

    Public Property OtpremnicaArtikliPoreznaStopa As Boolean
        Get
            Return If(_OtpremnicaArtikliPoreznaStopa = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaArtikliPoreznaStopa = If(value = True, 1, 0)
        End Set
    End Property

    Public Property OtpremnicaArtikliSlika As Boolean
        Get
            Return If(_OtpremnicaArtikliSlika = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaArtikliSlika = If(value = True, 1, 0)
        End Set
    End Property

    ''' <summary>
    ''' The image height is an unchecked Decimal. It does not depend on OtpremnicaArtikliSlika being
    ''' True.
    ''' </summary>
    Public Property OtpremnicaArtikliSlikaVisina As Decimal
        Get
            Return _OtpremnicaArtikliSlikaVisina
        End Get
        Set(value As Decimal)
            _OtpremnicaArtikliSlikaVisina = value
        End Set
    End Property

    Public Property OtpremnicaArtikliMjera As Boolean
        Get
            Return If(_OtpremnicaArtikliMjera = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaArtikliMjera = If(value = True, 1, 0)
        End Set
    End Property

    Public Property OtpremnicaArtikliKataloski As Boolean
        Get
            Return If(_OtpremnicaArtikliKataloski = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaArtikliKataloski = If(value = True, 1, 0)
        End Set
    End Property

    Public Property OtpremnicaArtikliSifra As Boolean
        Get
            Return If(_OtpremnicaArtikliSifra = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaArtikliSifra = If(value = True, 1, 0)
        End Set
    End Property

    ''' <summary>
    ''' These four footer switches raise PropertyChanged even though they sit outside the Header
    ''' region. The earlier footer switches, such as OtpremnicaFooterAdresa, do not.
    ''' </summary>
    Public Property OtpremnicaFooterIBAN As Boolean
        Get
            Return If(_OtpremnicaFooterIBAN = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaFooterIBAN = If(value = True, 1, 0)
            NotifyPropertyChanged("OtpremnicaFooterIBAN")
        End Set
    End Property

    Public Property OtpremnicaFooterOIB As Boolean
        Get
            Return If(_OtpremnicaFooterOIB = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaFooterOIB = If(value = True, 1, 0)
            NotifyPropertyChanged("OtpremnicaFooterOIB")
        End Set
    End Property

    Public Property OtpremnicaFooterOdgovornaOsoba As Boolean
        Get
            Return If(_OtpremnicaFooterOdgovornaOsoba = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaFooterOdgovornaOsoba = If(value = True, 1, 0)
            NotifyPropertyChanged("OtpremnicaFooterOdgovornaOsoba")
        End Set
    End Property

    Public Property OtpremnicaFooterTemeljniKapital As Boolean
        Get
            Return If(_OtpremnicaFooterTemeljniKapital = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaFooterTemeljniKapital = If(value = True, 1, 0)
            NotifyPropertyChanged("OtpremnicaFooterTemeljniKapital")
        End Set
    End Property

    ''' <summary>
    ''' The remaining switches down to RedniBrojeviArtikliOtpremnica use the exact-1 rule and raise
    ''' no notification.
    ''' </summary>
    Public Property OtpremnicaRobuPreuzeo As Boolean
        Get
            Return If(_OtpremnicaRobuPreuzeo = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaRobuPreuzeo = If(value = True, 1, 0)
        End Set
    End Property

    Public Property OtpremnicaUkupnoBold As Boolean
        Get
            Return If(_OtpremnicaUkupnoBold = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaUkupnoBold = If(value = True, 1, 0)
        End Set
    End Property

    Public Property OtpremnicaPotpisDirektora As Boolean
        Get
            Return If(_OtpremnicaPotpisDirektora = 1, True, False)
        End Get
        Set(value As Boolean)
            _OtpremnicaPotpisDirektora = If(value = True, 1, 0)
        End Set
    End Property

    ''' <summary>
    ''' The name does not start with Otpremnica, so a search for that prefix misses this property.
    ''' </summary>
    Public Property RedniBrojeviArtikliOtpremnica As Boolean
        Get
            Return If(_RedniBrojeviArtikliOtpremnica = 1, True, False)
        End Get
        Set(value As Boolean)
            _RedniBrojeviArtikliOtpremnica = If(value = True, 1, 0)
        End Set
    End Property

    ''' <summary>
    ''' The line color is stored and returned as a plain value copy. It does not depend on
    ''' OtpremnicaArtikliDodatnoCrta being on.
    ''' </summary>
    Public Property OtpremnicaArtikliDodatnoCrtaBoja As System.Drawing.Color
        Get
            Return _OtpremnicaArtikliDodatnoCrtaBoja
        End Get
        Set(value As System.Drawing.Color)
            _OtpremnicaArtikliDodatnoCrtaBoja = value
        End Set
    End Property

    ''' <summary>
    ''' Like the auto-logo switches, this getter treats every non-zero stored value as True. Its
    ''' setter still writes only 1 or 0.
    ''' </summary>
    Public Property OtpremnicaArtikliDodatnoCrta() As Boolean
        Get
            If _OtpremnicaArtikliDodatnoCrta = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
        Set(value As Boolean)
            _OtpremnicaArtikliDodatnoCrta = If(value = True, 1, 0)
        End Set
    End Property
#End Region

End Class
