' Holds the print-layout settings for the Otpremnica and Ponuda documents and works out how many
' item-table columns the Otpremnica layout needs. Most on/off options live in numeric backing
' fields, and Boolean properties translate them: the setters always write 0 or 1, but the getters
' read in one of two ways, some treating any nonzero value as True and others accepting only an
' exact 1. Fonts, colors, Decimal sizes, Byte counts and Integer codes pass through without
' validation. A few setters pass their own property name to NotifyPropertyChanged, and
' PonudaMargine also triggers the derived NotPonudaMargine; the rest change without any call.
' OtpremnicaBrojKolona reads the backing fields directly, so its result follows whatever they hold
' when it is called.
Partial Public Class PrintOptions
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Counts the Otpremnica item-table columns. It returns Single so that the quantity-only branch
    ''' can keep its 0.5. The branch depends on _DostavnicaIspisSamoKolicina: exactly 0 selects the
    ''' full layout, and any other stored value selects the reduced one. An optional column adds one
    ''' only when its flag field is exactly 1, so a stored 2 adds nothing. Nothing is cached, so
    ''' each call reflects the current field values.
    ''' </summary>
    Function OtpremnicaBrojKolona() As Single
        ' Full layout: six fixed columns plus up to nine optional ones, so the result always lies
        ' between 6 and 15. Example: with only _OtpremnicaArtikliMjera and _OtpremnicaArtikliSifra
        ' at 1, the result is 6 + 1 + 1 = 8. With all nine at 1, it is 15.
        If Me._DostavnicaIspisSamoKolicina = 0 Then
            ' Assigning to the function name sets the return value without leaving the function,
            ' and each check below adds to that running value.
            OtpremnicaBrojKolona = 6
            ' Each flag is tested on its own and adds exactly one, so the order of these checks
            ' does not change the total.
            If Me._OtpremnicaArtikliCijenaRabat = 1 Then
                OtpremnicaBrojKolona = OtpremnicaBrojKolona + 1
            End If
            If Me._OtpremnicaArtikliMjera = 1 Then
                OtpremnicaBrojKolona = OtpremnicaBrojKolona + 1
            End If
            If Me._OtpremnicaArtikliKataloski = 1 Then
                OtpremnicaBrojKolona = OtpremnicaBrojKolona + 1
            End If
            If Me._OtpremnicaArtikliRabatKN = 1 Then
                OtpremnicaBrojKolona = OtpremnicaBrojKolona + 1
            End If
            If Me._OtpremnicaArtikliRabatPosto = 1 Then
                OtpremnicaBrojKolona = OtpremnicaBrojKolona + 1
            End If
            If Me._OtpremnicaArtikliPopust = 1 Then
                OtpremnicaBrojKolona = OtpremnicaBrojKolona + 1
            End If
            If Me._OtpremnicaArtikliPopustPosto = 1 Then
                OtpremnicaBrojKolona = OtpremnicaBrojKolona + 1
            End If
            ' The tax-rate flag is counted only in the full layout; the quantity-only branch below
            ' never reads it.
            If Me._OtpremnicaArtikliPoreznaStopa = 1 Then
                OtpremnicaBrojKolona = OtpremnicaBrojKolona + 1
            End If
            If Me._OtpremnicaArtikliSifra = 1 Then
                OtpremnicaBrojKolona = OtpremnicaBrojKolona + 1
            End If


        Else
            ' Quantity-only layout: the base is 3.5 and only three flags are consulted, so the
            ' result lies between 3.5 and 6.5. The CijenaRabat, RabatKN, RabatPosto, Popust,
            ' PopustPosto and PoreznaStopa flags are ignored here even when they are 1. Example:
            ' with only _OtpremnicaArtikliSifra at 1, the result is 3.5 + 1 = 4.5.
            OtpremnicaBrojKolona = 3.5
            ' Mjera, Sifra and Kataloski are the only flags counted in both branches, so toggling
            ' them changes the count in either mode.
            If Me._OtpremnicaArtikliMjera = 1 Then
                OtpremnicaBrojKolona = OtpremnicaBrojKolona + 1
            End If
            If Me._OtpremnicaArtikliSifra = 1 Then
                OtpremnicaBrojKolona = OtpremnicaBrojKolona + 1
            End If
            If Me._OtpremnicaArtikliKataloski = 1 Then
                OtpremnicaBrojKolona = OtpremnicaBrojKolona + 1
            End If

        End If
    End Function
    ''' <summary>
    ''' Boolean face of the numeric _OtpremnicaLOGO field; the setter writes only 0 or 1, so a value
    ''' set here reads back unchanged.
    ''' </summary>
    Property OtpremnicaLOGO() As Boolean
        Get
            ' Any nonzero stored value reads as True here. The exact-1 properties further down
            ' work differently: for them a stored 2 reads as False.
            If Me._OtpremnicaLOGO = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' This setter does not call NotifyPropertyChanged, so code that depends on this flag
            ' has to read it again itself.
            If value Then
                Me._OtpremnicaLOGO = 1
            Else
                Me._OtpremnicaLOGO = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same 0/1 mapping as OtpremnicaLOGO but on its own field; setting one of the two never
    ''' changes the other.
    ''' </summary>
    Property OtpremnicaLOGO_DOLE() As Boolean
        Get
            If Me._OtpremnicaLOGO_DOLE = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._OtpremnicaLOGO_DOLE = 1
            Else
                Me._OtpremnicaLOGO_DOLE = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Font is a reference type, so the property stores and returns the very object it was given,
    ''' and Nothing is accepted. The caller and this object therefore share one Font instance.
    ''' </summary>
    Property OtpremnicaFontDodatno As System.Drawing.Font
        Get
            Return _OtpremnicaFontDodatno
        End Get
        Set(ByVal value As System.Drawing.Font)
            _OtpremnicaFontDodatno = value
        End Set
    End Property
    ''' <summary>
    ''' Color is a structure, so the value is copied in and out. Later changes to the caller's
    ''' variable do not affect the stored color.
    ''' </summary>
    Property OtpremnicaFontDodatnoBoja As System.Drawing.Color
        Get
            Return _OtpremnicaFontDodatnoBoja
        End Get
        Set(ByVal value As System.Drawing.Color)
            _OtpremnicaFontDodatnoBoja = value
        End Set
    End Property
    ''' <summary>
    ''' The title string is stored as given, with no trimming or null check, so Nothing and an empty
    ''' string both pass through unchanged.
    ''' </summary>
    Property NaslovDostavnica() As String
        Get
            Return _NaslovDostavnica
        End Get
        Set(ByVal value As String)
            _NaslovDostavnica = value
        End Set
    End Property
    ''' <summary>
    ''' Property face of the field that OtpremnicaBrojKolona uses to choose between its full and
    ''' quantity-only column counts.
    ''' </summary>
    Property DostavnicaIspisSamoKolicina() As Boolean
        Get
            ' Reads True only for an exact 1, whereas OtpremnicaBrojKolona takes its reduced
            ' branch for any nonzero value. The two agree for the 0 and 1 that this setter writes.
            If Me._DostavnicaIspisSamoKolicina = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._DostavnicaIspisSamoKolicina = 1
            Else
                Me._DostavnicaIspisSamoKolicina = 0
            End If
            ' Called after the field is written, so anything that reads the property in response
            ' sees the new value. The call happens on every assignment, with no comparison to the
            ' old value, so setting the same value again still triggers it. The string has to
            ' match the property name exactly.
            NotifyPropertyChanged("DostavnicaIspisSamoKolicina")
        End Set
    End Property

    ''' <summary>
    ''' Exact-1 flag that, like DostavnicaIspisSamoKolicina, passes its name to
    ''' NotifyPropertyChanged on every assignment, including one that repeats the current value.
    ''' </summary>
    Property FakturaMaloprodajnaRekapitulacijaPitaj() As Boolean
        Get
            If Me._FakturaMaloprodajnaRekapitulacijaPitaj = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._FakturaMaloprodajnaRekapitulacijaPitaj = 1
            Else
                Me._FakturaMaloprodajnaRekapitulacijaPitaj = 0
            End If
            NotifyPropertyChanged("FakturaMaloprodajnaRekapitulacijaPitaj")
        End Set
    End Property
    ''' <summary>
    ''' Stored in a separate field from DostavnicaIspisSamoKolicina, so setting either one never
    ''' changes the other; a caller that wants both changed has to set both.
    ''' </summary>
    Property DostavnicaIspisSamoKolicinaPitaj() As Boolean
        Get
            If Me._DostavnicaIspisSamoKolicinaPitaj = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._DostavnicaIspisSamoKolicinaPitaj = 1
            Else
                Me._DostavnicaIspisSamoKolicinaPitaj = 0
            End If
            NotifyPropertyChanged("DostavnicaIspisSamoKolicinaPitaj")
        End Set
    End Property
    ''' <summary>
    ''' Nonzero-means-True flag, read the same way as OtpremnicaLOGO, and it does not call
    ''' NotifyPropertyChanged.
    ''' </summary>
    Property OtpremnicaPECAT() As Boolean
        Get
            If Me._OtpremnicaPECAT = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._OtpremnicaPECAT = 1
            Else
                Me._OtpremnicaPECAT = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Integer code stored unchecked, so any Integer, including zero and negative values, is kept
    ''' as given.
    ''' </summary>
    Property OtpremnicaPecatPozicija() As Integer
        Get
            Return _OtpremnicaPecatPozicija
        End Get
        Set(ByVal value As Integer)
            _OtpremnicaPecatPozicija = value
        End Set
    End Property
    ''' <summary>
    ''' The width and height setters call NotifyPropertyChanged, but OtpremnicaPecatPozicija and
    ''' OtpremnicaAutoPecatSize do not. As a result, only changes to the two dimensions produce a
    ''' notification.
    ''' </summary>
    Property OtpremnicaPecatSirina() As Decimal
        Get
            Return _OtpremnicaPecatSirina
        End Get
        Set(ByVal value As Decimal)
            _OtpremnicaPecatSirina = value
            NotifyPropertyChanged("OtpremnicaPecatSirina")

        End Set
    End Property
    ''' <summary>
    ''' Height is stored independently of width. Nothing here keeps a ratio between them or rejects
    ''' zero or negative values.
    ''' </summary>
    Property OtpremnicaPecatVisina() As Decimal
        Get
            Return _OtpremnicaPecatVisina
        End Get
        Set(ByVal value As Decimal)
            _OtpremnicaPecatVisina = value
            NotifyPropertyChanged("OtpremnicaPecatVisina")
        End Set
    End Property
    ''' <summary>
    ''' Nonzero-means-True flag. Setting it leaves the stored width and height untouched, so they
    ''' are still there when it is switched back.
    ''' </summary>
    Property OtpremnicaAutoPecatSize() As Boolean
        Get
            If Me._OtpremnicaAutoPecatSize = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._OtpremnicaAutoPecatSize = 1
            Else
                Me._OtpremnicaAutoPecatSize = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nonzero-means-True flag with no notification, like the other Ponude flag that follows.
    ''' </summary>
    Property PonudeCijeneMaloprodaja() As Boolean
        Get
            If Me._PonudeCijeneMaloprodaja = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudeCijeneMaloprodaja = 1
            Else
                Me._PonudeCijeneMaloprodaja = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Independent of PonudeCijeneMaloprodaja; the two fields are never kept in step by this code.
    ''' </summary>
    Property PonudeIspisMaloprodaja() As Boolean
        Get
            If Me._PonudeIspisMaloprodaja = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudeIspisMaloprodaja = 1
            Else
                Me._PonudeIspisMaloprodaja = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Byte code stored without checks, so the type alone limits it to 0 through 255; which values
    ''' are meaningful is not enforced here.
    ''' </summary>
    Property PonudaRedosljedNazivSifra() As Byte
        Get
            Return Me._PonudaRedosljedNazivSifra
        End Get
        Set(ByVal value As Byte)
            Me._PonudaRedosljedNazivSifra = value
        End Set
    End Property
    ''' <summary>
    ''' Nonzero-means-True flag. PonudaInozemniIspisSlovima has its own field, so the plain and
    ''' Inozemni variants are set independently.
    ''' </summary>
    Property PonudaIspisSlovima() As Boolean
        Get
            If Me._PonudaIspisSlovima = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaIspisSlovima = 1
            Else
                Me._PonudaIspisSlovima = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Separate field from PonudaIspisSlovima, so turning one on does not change the other.
    ''' </summary>
    Property PonudaInozemniIspisSlovima() As Boolean
        Get
            If Me._PonudaInozemniIspisSlovima = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaInozemniIspisSlovima = 1
            Else
                Me._PonudaInozemniIspisSlovima = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' One of four Inozemni flags (DevizniRacun, IBAN, SWIFT, Tecaj) that share the
    ''' nonzero-means-True reading and do not call NotifyPropertyChanged.
    ''' </summary>
    Property PonudaInozemniDevizniRacun() As Boolean
        Get
            If Me._PonudaInozemniDevizniRacun = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaInozemniDevizniRacun = 1
            Else
                Me._PonudaInozemniDevizniRacun = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Set independently of PonudaInozemniDevizniRacun; nothing here makes one flag imply another.
    ''' </summary>
    Property PonudaInozemniIBAN() As Boolean
        Get
            If Me._PonudaInozemniIBAN = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaInozemniIBAN = 1
            Else
                Me._PonudaInozemniIBAN = 0
            End If
        End Set
    End Property
    Property PonudaInozemniSWIFT() As Boolean
        Get
            If Me._PonudaInozemniSWIFT = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaInozemniSWIFT = 1
            Else
                Me._PonudaInozemniSWIFT = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Last of the four Inozemni flags; like the others, it writes only 0 or 1.
    ''' </summary>
    Property PonudaInozemniTecaj() As Boolean
        Get
            If Me._PonudaInozemniTecaj = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaInozemniTecaj = 1
            Else
                Me._PonudaInozemniTecaj = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nonzero-means-True flag whose setter also triggers the derived NotPonudaMargine. It never
    ''' passes its own name to NotifyPropertyChanged, so only the inverse property's name is
    ''' reported.
    ''' </summary>
    Property PonudaMargine() As Boolean
        Get
            If Me._PonudaMargine = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaMargine = 1
            Else
                Me._PonudaMargine = 0
            End If
            ' NotPonudaMargine's setter ignores the True it receives; the assignment exists only
            ' to run that setter's NotifyPropertyChanged call. It runs after the field write, so
            ' the inverse already reflects the new flag. Without it, changing PonudaMargine would
            ' produce no notification for NotPonudaMargine.
            NotPonudaMargine = True
        End Set
    End Property
    ''' <summary>
    ''' Derived inverse with no field of its own; the getter negates PonudaMargine. Example: with
    ''' _PonudaMargine holding 2, PonudaMargine is True and this returns False.
    ''' </summary>
    Property NotPonudaMargine() As Boolean
        Get
            Return Not PonudaMargine
        End Get
        Set(ByVal value As Boolean)
            ' The incoming value is discarded: assigning False notifies exactly as True does, and
            ' the margin flag can never be changed through this property.
            NotifyPropertyChanged("NotPonudaMargine")
        End Set
    End Property
    ''' <summary>
    ''' Ponuda counterpart of OtpremnicaPECAT with its own field, so the two PECAT settings never
    ''' affect each other.
    ''' </summary>
    Property PonudaPECAT() As Boolean
        Get
            If Me._PonudaPECAT = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaPECAT = 1
            Else
                Me._PonudaPECAT = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Integer code stored unchecked, like OtpremnicaPecatPozicija.
    ''' </summary>
    Property PonudaPecatPozicija() As Integer
        Get
            Return _PonudaPecatPozicija
        End Get
        Set(ByVal value As Integer)
            _PonudaPecatPozicija = value
        End Set
    End Property
    ''' <summary>
    ''' Calls NotifyPropertyChanged on every set, with no comparison against the previous value and
    ''' no range check on the Decimal.
    ''' </summary>
    Property PonudaPecatSirina() As Decimal
        Get
            Return _PonudaPecatSirina
        End Get
        Set(ByVal value As Decimal)
            _PonudaPecatSirina = value
            NotifyPropertyChanged("PonudaPecatSirina")
        End Set
    End Property
    ''' <summary>
    ''' Like PonudaPecatSirina, but for the height; each dimension reports only its own name.
    ''' </summary>
    Property PonudaPecatVisina() As Decimal
        Get
            Return _PonudaPecatVisina
        End Get
        Set(ByVal value As Decimal)
            _PonudaPecatVisina = value
            NotifyPropertyChanged("PonudaPecatVisina")
        End Set
    End Property
    ''' <summary>
    ''' Nonzero-means-True flag with no notification, unlike the width and height next to it.
    ''' </summary>
    Property PonudaAutoPecatSize() As Boolean
        Get
            If Me._PonudaAutoPecatSize = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaAutoPecatSize = 1
            Else
                Me._PonudaAutoPecatSize = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Color copied by value, with no notification; changing it does not touch
    ''' PonudaArtikliDodatnoCrtaSirina.
    ''' </summary>
    Property PonudaArtikliDodatnoCrtaBoja As System.Drawing.Color     ' boja linije ispod artikla
    Get
        Return _PonudaArtikliDodatnoCrtaBoja
    End Get
    Set(ByVal value As System.Drawing.Color)
        _PonudaArtikliDodatnoCrtaBoja = value
    End Set
    End Property
    ''' <summary>
    ''' Byte count stored unchecked, so anything from 0 to 255 is accepted.
    ''' </summary>
    Property PonudaKolicinaDecimala As Byte
        Get
            Return _PonudaKolicinaDecimala
        End Get
        Set(ByVal value As Byte)
            _PonudaKolicinaDecimala = value
        End Set
    End Property

    ''' <summary>
    ''' Kept separate from PonudaKolicinaDecimala, so the two counts can differ.
    ''' </summary>
    Property PonudaCijenaDecimala As Byte
        Get
            Return _PonudaCijenaDecimala
        End Get
        Set(ByVal value As Byte)
            _PonudaCijenaDecimala = value
        End Set
    End Property


    Property PonudaBojaNaslov As System.Drawing.Color     ' boja naslova ponude 
    Get
        Return _PonudaBojaNaslov
    End Get
    Set(ByVal value As System.Drawing.Color)
        _PonudaBojaNaslov = value
    End Set
    End Property
    Property PonudaFontDodatnoBoja As System.Drawing.Color     ' boja sifra, mjera, i linija nakon cjelog artikla u pondui
    Get
        Return _PonudaFontDodatnoBoja
    End Get
    Set(ByVal value As System.Drawing.Color)
        _PonudaFontDodatnoBoja = value
    End Set
    End Property
    ''' <summary>
    ''' Stores the same Font object it is given rather than a copy; Nothing is accepted.
    ''' </summary>
    Property PonudaFontNaslov As System.Drawing.Font      ' naslov - Ponuda - font
    Get
        Return _PonudaFontNaslov
    End Get
    Set(ByVal value As System.Drawing.Font)
        _PonudaFontNaslov = value
    End Set
    End Property
    ''' <summary>
    ''' Integer width stored unchecked, so zero and negative values pass through. It and the
    ''' PonudaHeaderLinijaIspod flag are separate fields, and setting one does not change the other.
    ''' </summary>
    Property PonudaHeaderLinijaIspodWidth() As Integer
        Get
            Return Me._PonudaHeaderLinijaIspodWidth
        End Get
        Set(ByVal value As Integer)
            Me._PonudaHeaderLinijaIspodWidth = value
        End Set
    End Property
    Property PonudaHeaderLinijaIspodBoja() As System.Drawing.Color
        Get
            Return Me._PonudaHeaderLinijaIspodBoja
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._PonudaHeaderLinijaIspodBoja = value
        End Set
    End Property
    ''' <summary>
    ''' Exact-1 flag: unlike the nonzero-means-True flags above, a stored 2 reads as False.
    ''' </summary>
    Property PonudaHeaderLinijaIspod() As Boolean
        Get
            If Me._PonudaHeaderLinijaIspod = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaHeaderLinijaIspod = 1
            Else
                Me._PonudaHeaderLinijaIspod = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Exact-1 flag; since the setter writes only 0 or 1, a value set through it reads back
    ''' unchanged.
    ''' </summary>
    Property SjedisteDatumPonuda() As Boolean
        Get
            If Me._SjedisteDatumPonuda = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._SjedisteDatumPonuda = 1
            Else
                Me._SjedisteDatumPonuda = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Integer code stored unchecked; which values are valid is not enforced here.
    ''' </summary>
    Property PonudaPrimateljAlajn() As Integer
        Get
            Return Me._PonudaPrimateljAlajn
        End Get
        Set(ByVal value As Integer)
            Me._PonudaPrimateljAlajn = value
        End Set
    End Property
    ''' <summary>
    ''' Title string stored as given, in a field separate from NaslovDostavnica.
    ''' </summary>
    Property NaslovPonuda() As String
        Get
            Return _NaslovPonuda
        End Get
        Set(ByVal value As String)
            _NaslovPonuda = value
        End Set
    End Property
    ''' <summary>
    ''' Decimal spacing stored unchecked, including negative values.
    ''' </summary>
    Property PonudaRazmakZaglavljePrimatelj() As Decimal
        Get
            Return _PonudaRazmakZaglavljePrimatelj
        End Get
        Set(ByVal value As Decimal)
            _PonudaRazmakZaglavljePrimatelj = value
        End Set
    End Property
    ''' <summary>
    ''' The parameter here is spelled Value rather than value. Visual Basic is case-insensitive, so
    ''' it behaves exactly like the other setters.
    ''' </summary>
    Property PonudaArtikliDodatnoCrtaSirina As Decimal
        Get
            Return _PonudaArtikliDodatnoCrtaSirina
        End Get
        Set(ByVal Value As Decimal)
            _PonudaArtikliDodatnoCrtaSirina = Value
        End Set
    End Property
    ''' <summary>
    ''' Exact-1 flag with no notification.
    ''' </summary>
    Property PonudaUkupnoBold() As Boolean
        Get
            If Me._PonudaUkupnoBold = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaUkupnoBold = 1
            Else
                Me._PonudaUkupnoBold = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nonzero-means-True flag, read differently from the exact-1 footer flags that follow it.
    ''' </summary>
    Property PonudaNaslovValutaPlacanja() As Boolean
        Get
            If Me._PonudaNaslovValutaPlacanja = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaNaslovValutaPlacanja = 1
            Else
                Me._PonudaNaslovValutaPlacanja = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' First of the Ponuda footer flags. Each has its own field and an exact-1 reading, and none
    ''' calls NotifyPropertyChanged, so toggling several of them is just several independent writes.
    ''' </summary>
    Property PonudaFooterZiro() As Boolean
        Get
            If Me._PonudaFooterZiro = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaFooterZiro = 1
            Else
                Me._PonudaFooterZiro = 0
            End If
        End Set
    End Property
    Property PonudaFooterBanka() As Boolean
        Get
            If Me._PonudaFooterBanka = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaFooterBanka = 1
            Else
                Me._PonudaFooterBanka = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Decimal spacing stored unchecked; it is independent of PonudaRazmakNakonContent.
    ''' </summary>
    Property PonudaRazmakNaslov() As Decimal
        Get
            Return Me._PonudaRazmakNaslov
        End Get
        Set(ByVal value As Decimal)
            Me._PonudaRazmakNaslov = value
        End Set
    End Property
    Property PonudaRazmakNakonContent() As Decimal
        Get
            Return Me._PonudaRazmakNakonContent
        End Get
        Set(ByVal value As Decimal)
            Me._PonudaRazmakNakonContent = value
        End Set
    End Property
    Property PonudaFooterFax() As Boolean
        Get
            If Me._PonudaFooterFax = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaFooterFax = 1
            Else
                Me._PonudaFooterFax = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Color copied by value, with no notification.
    ''' </summary>
    Property PonudaBojaContent() As System.Drawing.Color
        Get
            Return Me._PonudaBojaContent
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._PonudaBojaContent = value
        End Set
    End Property
    Property PonudaFooterWeb() As Boolean
        Get
            If Me._PonudaFooterWeb = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaFooterWeb = 1
            Else
                Me._PonudaFooterWeb = 0
            End If
        End Set
    End Property
    Property PonudaFooterEmail() As Boolean
        Get
            If Me._PonudaFooterEmail = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaFooterEmail = 1
            Else
                Me._PonudaFooterEmail = 0
            End If
        End Set
    End Property
    Property PonudaFooterDrzava() As Boolean
        Get
            If Me._PonudaFooterDrzava = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaFooterDrzava = 1
            Else
                Me._PonudaFooterDrzava = 0
            End If
        End Set
    End Property
    Property PonudaFooterMobitel() As Boolean
        Get
            If Me._PonudaFooterMobitel = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaFooterMobitel = 1
            Else
                Me._PonudaFooterMobitel = 0
            End If
        End Set
    End Property
    Property PonudaFooterTelefon() As Boolean
        Get
            If Me._PonudaFooterTelefon = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaFooterTelefon = 1
            Else
                Me._PonudaFooterTelefon = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Exact-1 footer flag, independent of PonudaIspisSjedisteTvrtka further down.
    ''' </summary>
    Property PonudaFooterSjediste() As Boolean
        Get
            If Me._PonudaFooterSjediste = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaFooterSjediste = 1
            Else
                Me._PonudaFooterSjediste = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Integer width stored unchecked, in a field separate from the PonudaFooterLinijaIznad flag.
    ''' </summary>
    Property PonudaFooterLinijaIznadWidth() As Integer
        Get
            Return Me._PonudaFooterLinijaIznadWidth
        End Get
        Set(ByVal value As Integer)
            Me._PonudaFooterLinijaIznadWidth = value
        End Set
    End Property
    Property PonudaFooterLinijaIznadBoja() As System.Drawing.Color
        Get
            Return Me._PonudaFooterLinijaIznadBoja
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._PonudaFooterLinijaIznadBoja = value
        End Set
    End Property

    ''' <summary>
    ''' Exact-1 flag; it and the width and color above are three separate fields.
    ''' </summary>
    Property PonudaFooterLinijaIznad() As Boolean
        Get
            If Me._PonudaFooterLinijaIznad = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaFooterLinijaIznad = 1
            Else
                Me._PonudaFooterLinijaIznad = 0
            End If
        End Set
    End Property
    Property PonudaFooterAdresa() As Boolean
        Get
            If Me._PonudaFooterAdresa = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaFooterAdresa = 1
            Else
                Me._PonudaFooterAdresa = 0
            End If
        End Set
    End Property
    Property PonudaFooterImeTvrtke() As Boolean
        Get
            If Me._PonudaFooterImeTvrtke = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaFooterImeTvrtke = 1
            Else
                Me._PonudaFooterImeTvrtke = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' The footer and header colors are separate fields, copied by value.
    ''' </summary>
    Property PonudaBojaFooter() As System.Drawing.Color
        Get
            Return Me._PonudaBojaFooter
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._PonudaBojaFooter = value
        End Set
    End Property
    Property PonudaBojaHeader() As System.Drawing.Color
        Get
            Return Me._PonudaBojaHeader
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._PonudaBojaHeader = value
        End Set
    End Property
    ''' <summary>
    ''' The F, M and V fonts are three independent references; assigning one Font object to several
    ''' of them makes them share it.
    ''' </summary>
    Property PonudaFontF() As System.Drawing.Font
        Get
            Return Me._PonudaFontF
        End Get
        Set(ByVal value As System.Drawing.Font)
            Me._PonudaFontF = value
        End Set
    End Property
    Property PonudaFontM() As System.Drawing.Font
        Get
            Return Me._PonudaFontM
        End Get
        Set(ByVal value As System.Drawing.Font)
            Me._PonudaFontM = value
        End Set
    End Property
    Property PonudaFontV() As System.Drawing.Font
        Get
            Return Me._PonudaFontV
        End Get
        Set(ByVal value As System.Drawing.Font)
            Me._PonudaFontV = value
        End Set
    End Property
    ''' <summary>
    ''' Separate from PonudaFontV, so replacing one font leaves the other as it was.
    ''' </summary>
    Property PonudaFontVNaziv() As System.Drawing.Font
        Get
            Return Me._PonudaFontVNaziv
        End Get
        Set(ByVal value As System.Drawing.Font)
            Me._PonudaFontVNaziv = value
        End Set
    End Property
    ''' <summary>
    ''' Exact-1 flag with no notification.
    ''' </summary>
    Property RedniBrojeviArtikliPonuda() As Boolean
        Get
            If Me._RedniBrojeviArtikliPonuda = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._RedniBrojeviArtikliPonuda = 1
            Else
                Me._RedniBrojeviArtikliPonuda = 0
            End If
        End Set
    End Property
    Property PonudaPotpisDirektora() As Boolean
        Get
            If Me._PonudaPotpisDirektora = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaPotpisDirektora = 1
            Else
                Me._PonudaPotpisDirektora = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' First of the Ponuda item-column flags. They resemble the Otpremnica fields counted in
    ''' OtpremnicaBrojKolona, but that function never reads these Ponuda fields, so they do not
    ''' change its result.
    ''' </summary>
    Property PonudaArtikliCijenaRabat() As Boolean
        Get
            If Me._PonudaArtikliCijenaRabat = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaArtikliCijenaRabat = 1
            Else
                Me._PonudaArtikliCijenaRabat = 0
            End If
        End Set
    End Property
    Property PonudaArtikliRabatPosto() As Boolean
        Get
            If Me._PonudaArtikliRabatPosto = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaArtikliRabatPosto = 1
            Else
                Me._PonudaArtikliRabatPosto = 0
            End If
        End Set
    End Property
    Property PonudaArtikliRabatKN() As Boolean
        Get
            If Me._PonudaArtikliRabatKN = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaArtikliRabatKN = 1
            Else
                Me._PonudaArtikliRabatKN = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Exact-1 flag, separate from PonudaArtikliPopustPosto; both can be on at once.
    ''' </summary>
    Property PonudaArtikliPopust() As Boolean
        Get
            If Me._PonudaArtikliPopust = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaArtikliPopust = 1
            Else
                Me._PonudaArtikliPopust = 0
            End If
        End Set
    End Property
    Property PonudaArtikliPopustPosto() As Boolean
        Get
            If Me._PonudaArtikliPopustPosto = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaArtikliPopustPosto = 1
            Else
                Me._PonudaArtikliPopustPosto = 0
            End If
        End Set
    End Property
    Property PonudaArtikliPoreznaStopa() As Boolean
        Get
            If Me._PonudaArtikliPoreznaStopa = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaArtikliPoreznaStopa = 1
            Else
                Me._PonudaArtikliPoreznaStopa = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Exact-1 flag, independent of PonudaArtikliSlikaVisina, PonudaArtikliSlikaPozicija and
    ''' PonudaArtikliSlikaAutoSize.
    ''' </summary>
    Property PonudaArtikliSlika() As Boolean
        Get
            If Me._PonudaArtikliSlika = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaArtikliSlika = 1
            Else
                Me._PonudaArtikliSlika = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Decimal stored unchecked and kept whether or not PonudaArtikliSlika is on.
    ''' </summary>
    Property PonudaArtikliSlikaVisina() As Decimal
        Get
            Return Me._PonudaArtikliSlikaVisina
        End Get
        Set(ByVal value As Decimal)
            Me._PonudaArtikliSlikaVisina = value
        End Set
    End Property
    Property PonudaArtikliMjera() As Boolean
        Get
            If Me._PonudaArtikliMjera = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaArtikliMjera = 1
            Else
                Me._PonudaArtikliMjera = 0
            End If
        End Set
    End Property
    Property PonudaArtikliKataloski() As Boolean
        Get
            If Me._PonudaArtikliKataloski = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaArtikliKataloski = 1
            Else
                Me._PonudaArtikliKataloski = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Exact-1 flag; the Ponuda Sifra, Kataloski and Mjera flags are separate fields.
    ''' </summary>
    Property PonudaArtikliSifra() As Boolean
        Get
            If Me._PonudaArtikliSifra = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaArtikliSifra = 1
            Else
                Me._PonudaArtikliSifra = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' One of five IspisPonudaBoja colors (Vrh, Gore, Dole, Artikli, Rubovi), each in its own
    ''' field, copied by value, with no notification.
    ''' </summary>
    Property IspisPonudaBojaVrh() As System.Drawing.Color
    Get
        Return _IspisPonudaBojaVrh
    End Get
    Set(ByVal value As System.Drawing.Color)
        _IspisPonudaBojaVrh = value
    End Set
    End Property
    Property IspisPonudaBojaGore() As System.Drawing.Color
    Get
        Return _IspisPonudaBojaGore
    End Get
    Set(ByVal value As System.Drawing.Color)
        _IspisPonudaBojaGore = value
    End Set
    End Property
    Property IspisPonudaBojaDole() As System.Drawing.Color
    Get
        Return _IspisPonudaBojaDole
    End Get
    Set(ByVal value As System.Drawing.Color)
        _IspisPonudaBojaDole = value
    End Set
    End Property
    Property IspisPonudaBojaArtikli() As System.Drawing.Color
    Get
        Return _IspisPonudaBojaArtikli
    End Get
    Set(ByVal value As System.Drawing.Color)
        _IspisPonudaBojaArtikli = value
    End Set
    End Property
    Property IspisPonudaBojaRubovi() As System.Drawing.Color
    Get
        Return _IspisPonudaBojaRubovi
    End Get
    Set(ByVal value As System.Drawing.Color)
        _IspisPonudaBojaRubovi = value
    End Set
    End Property
    ''' <summary>
    ''' Decimal width stored unchecked; PonudaDoleAutoLogoSize does not change it.
    ''' </summary>
    Property PonudaLogoSirina() As Decimal
        Get
            Return _PonudaLogoSirina
        End Get
        Set(ByVal value As Decimal)
            _PonudaLogoSirina = value
        End Set
    End Property
    Property PonudaLogoDoleSirina() As Decimal
        Get
            Return _PonudaLogoDoleSirina
        End Get
        Set(ByVal value As Decimal)
            _PonudaLogoDoleSirina = value
        End Set
    End Property
    Property PonudaLogoDoleVisina() As Decimal
        Get
            Return _PonudaLogoDoleVisina
        End Get
        Set(ByVal value As Decimal)
            _PonudaLogoDoleVisina = value
        End Set
    End Property
    ''' <summary>
    ''' The right and left values are stored independently, whether or not PonudaMargine is on.
    ''' </summary>
    Property PonudaMargineDesno() As Decimal
        Get
            Return _PonudaMargineDesno
        End Get
        Set(ByVal value As Decimal)
            _PonudaMargineDesno = value
        End Set
    End Property
    Property PonudaMargineLijevo() As Decimal
        Get
            Return _PonudaMargineLijevo
        End Get
        Set(ByVal value As Decimal)
            _PonudaMargineLijevo = value
        End Set
    End Property
    Property PonudaLogoVisina() As Decimal
        Get
            Return _PonudaLogoVisina
        End Get
        Set(ByVal value As Decimal)
            _PonudaLogoVisina = value
        End Set
    End Property
    Property PonudaGornjaSirina() As Decimal                ' širina gornjeg dijela ponude
        Get
            Return Me._PonudaGornjaSirina
        End Get
        Set(ByVal value As Decimal)
            Me._PonudaGornjaSirina = value
        End Set
    End Property
    Property PonudaArtikliRazmak() As Decimal           ' razmak izmedu custom ili drugih polja izmedu artikla i tabele ponude
        Get
            Return Me._PonudaArtikliRazmak
        End Get
        Set(ByVal value As Decimal)
            Me._PonudaArtikliRazmak = value
        End Set
    End Property
    ''' <summary>
    ''' The Vrh, Rubovi, Donja and Artikli widths are independent Decimals. Nothing here adds them
    ''' up or checks them against each other.
    ''' </summary>
    Property PonudaVrhSirina() As Decimal
        Get
            Return Me._PonudaVrhSirina
        End Get
        Set(ByVal value As Decimal)
            Me._PonudaVrhSirina = value
        End Set
    End Property
    Property PonudaRuboviSirina() As Decimal
        Get
            Return Me._PonudaRuboviSirina
        End Get
        Set(ByVal value As Decimal)
            Me._PonudaRuboviSirina = value
        End Set
    End Property
    Property PonudaDonjaSirina() As Decimal
        Get
            Return Me._PonudaDonjaSirina
        End Get
        Set(ByVal value As Decimal)
            Me._PonudaDonjaSirina = value
        End Set
    End Property
    Property PonudaArtikliSirina() As Decimal
        Get
            Return Me._PonudaArtikliSirina
        End Get
        Set(ByVal value As Decimal)
            Me._PonudaArtikliSirina = value
        End Set
    End Property
    ''' <summary>
    ''' Exact-1 flag, separate from PonudaIspisZiroTvrtka further down.
    ''' </summary>
    Property PonudaIspisBanka() As Boolean
        Get
            If Me._PonudaIspisBanka = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaIspisBanka = 1
            Else
                Me._PonudaIspisBanka = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' First of five Granice flags (Artikli, Dole, Rubovi, Top, Gore), each with an exact-1 reading
    ''' and no notification.
    ''' </summary>
    Property PonudaGraniceArtikli() As Boolean
        Get
            If Me._PonudaGraniceArtikli = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaGraniceArtikli = 1
            Else
                Me._PonudaGraniceArtikli = 0
            End If
        End Set
    End Property
    Property PonudaGraniceDole() As Boolean
        Get
            If Me._PonudaGraniceDole = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaGraniceDole = 1
            Else
                Me._PonudaGraniceDole = 0
            End If
        End Set
    End Property
    Property PonudaGraniceRubovi() As Boolean
        Get
            If Me._PonudaGraniceRubovi = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaGraniceRubovi = 1
            Else
                Me._PonudaGraniceRubovi = 0
            End If
        End Set
    End Property
    Property PonudaGraniceTop() As Boolean
        Get
            If Me._PonudaGraniceTop = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaGraniceTop = 1
            Else
                Me._PonudaGraniceTop = 0
            End If
        End Set
    End Property
    Property PonudaGraniceGore() As Boolean
        Get
            If Me._PonudaGraniceGore = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaGraniceGore = 1
            Else
                Me._PonudaGraniceGore = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Integer codes stored unchecked; the header and footer codes are separate fields.
    ''' </summary>
    Property PonudaZaglavljeLogo() As Integer
        Get
            Return Me._PonudaZaglavljeLogo
        End Get
        Set(ByVal value As Integer)
            Me._PonudaZaglavljeLogo = value
        End Set
    End Property
    Property PonudaFooterLogo() As Integer
        Get
            Return Me._PonudaFooterLogo
        End Get
        Set(ByVal value As Integer)
            Me._PonudaFooterLogo = value
        End Set
    End Property
    ''' <summary>
    ''' Nonzero-means-True flag, unlike the exact-1 flags around it.
    ''' </summary>
    Property PonudaDoleAutoLogoSize() As Boolean
        Get
            If Me._PonudaDoleAutoLogoSize = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaDoleAutoLogoSize = 1
            Else
                Me._PonudaDoleAutoLogoSize = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Integer code stored unchecked.
    ''' </summary>
    Property PonudaArtikliSlikaPozicija() As Integer
        Get
            Return Me._PonudaArtikliSlikaPozicija
        End Get
        Set(ByVal value As Integer)
            Me._PonudaArtikliSlikaPozicija = value
        End Set
    End Property
    ''' <summary>
    ''' Declared as Integer rather than Boolean, so any Integer is stored as given, not just 0 and
    ''' 1.
    ''' </summary>
    Property PonudaArtikliSlikaAutoSize() As Integer
        Get
            Return Me._PonudaArtikliSlikaAutoSize
        End Get
        Set(ByVal value As Integer)
            Me._PonudaArtikliSlikaAutoSize = value
        End Set
    End Property
    ''' <summary>
    ''' Exact-1 flag with no notification.
    ''' </summary>
    Property PonudaIspisZiroTvrtka() As Boolean
        Get
            If Me._PonudaIspisZiroTvrtka = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaIspisZiroTvrtka = 1
            Else
                Me._PonudaIspisZiroTvrtka = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' The only PonudaIspis property that calls NotifyPropertyChanged; the neighbouring
    ''' company-detail flags change without one.
    ''' </summary>
    Property PonudaIspisMBTvrtke() As Boolean
        Get
            If Me._PonudaIspisMBTvrtke = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaIspisMBTvrtke = 1
            Else
                Me._PonudaIspisMBTvrtke = 0
            End If
            ' Runs after the field write, so anything that reads the property in response sees the
            ' new value. It also runs when the value is unchanged.
            NotifyPropertyChanged("PonudaIspisMBTvrtke")
        End Set
    End Property
    Property PonudaIspisSjedisteTvrtka() As Boolean
        Get
            If Me._PonudaIspisSjedisteTvrtka = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaIspisSjedisteTvrtka = 1
            Else
                Me._PonudaIspisSjedisteTvrtka = 0
            End If
        End Set
    End Property
    Property PonudaIspisFax() As Boolean
        Get
            If Me._PonudaIspisFax = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaIspisFax = 1
            Else
                Me._PonudaIspisFax = 0
            End If
        End Set
    End Property
    Property PonudaIspisTelefon() As Boolean
        Get
            If Me._PonudaIspisTelefon = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaIspisTelefon = 1
            Else
                Me._PonudaIspisTelefon = 0
            End If
        End Set
    End Property
    Property PonudaIspisMail() As Boolean
        Get
            If Me._PonudaIspisMail = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaIspisMail = 1
            Else
                Me._PonudaIspisMail = 0
            End If
        End Set
    End Property

    Property PonudaIspisMobitel() As Boolean
        Get
            If Me._PonudaIspisMobitel = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaIspisMobitel = 1
            Else
                Me._PonudaIspisMobitel = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Exact-1 flag, independent of PonudaFooterDrzava.
    ''' </summary>
    Property PonudaIspisSjedisteDrzava() As Boolean
        Get
            If Me._PonudaIspisSjedisteDrzava = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaIspisSjedisteDrzava = 1
            Else
                Me._PonudaIspisSjedisteDrzava = 0
            End If
        End Set
    End Property
    Property PonudaIspisAdresaTvrtka() As Boolean
        Get
            If Me._PonudaIspisAdresaTvrtka = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaIspisAdresaTvrtka = 1
            Else
                Me._PonudaIspisAdresaTvrtka = 0
            End If
        End Set
    End Property
    Property PonudaIspisNazivTvrtka() As Boolean
        Get
            If Me._PonudaIspisNazivTvrtka = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaIspisNazivTvrtka = 1
            Else
                Me._PonudaIspisNazivTvrtka = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Exact-1 flag that ends the group; like its neighbours, it writes only 0 or 1 and does not
    ''' call NotifyPropertyChanged.
    ''' </summary>
    Property PonudaIspisKontaktTvrtka() As Boolean
        Get
            If Me._PonudaIspisKontaktTvrtka = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me._PonudaIspisKontaktTvrtka = 1
            Else
                Me._PonudaIspisKontaktTvrtka = 0
            End If
        End Set
    End Property
End Class
