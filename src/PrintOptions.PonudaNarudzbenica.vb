' Holds page-layout settings for two printed document layouts, grouped by the name prefixes Ponuda
' and Narudzbenica, and exposes them as properties over private backing fields. Yes/no options are
' kept in numeric fields: the setters write 1 or 0 and the getters turn the number back into a
' Boolean. Fonts, colors, spacings, widths and texts pass straight through without checks. Some
' setters call NotifyPropertyChanged with their own name while the rest change silently.
' NotNarudzbenicaMargine has no field and is derived from NarudzbenicaMargine, and
' PonudaBrojKolona counts table columns by reading the Ponuda flag fields directly.
Partial Public Class PrintOptions
    Implements ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Boolean view over a numeric flag field. Setting it touches nothing but that field and raises
    ''' no change notification.
    ''' </summary>
    Public Property PonudaAutoLogoSize() As Boolean
        Get
            ' Zero is the only False value here, so a field that holds 2 reads True. The flags
            ' written with the "= 1" test further down treat that same 2 as False.
            If Me._PonudaAutoLogoSize = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' The setter stores exactly 1 or 0, so a value written through the property reads the
            ' same under both the "= 0" and the "= 1" getter tests used in this class.
            If value = True Then
                Me._PonudaAutoLogoSize = 1
            Else
                Me._PonudaAutoLogoSize = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain Int32 pass-through: any value, negative included, is stored without a range check and
    ''' without notification.
    ''' </summary>
    Public Property PonudaZaglavljeTekst() As Int32
        Get
            Return Me._PonudaZaglavljeTekst
        End Get
        Set(ByVal value As Int32)
            Me._PonudaZaglavljeTekst = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the string as given. Nothing and an empty string are both kept unchanged, so the code
    ''' that reads it must handle both.
    ''' </summary>
    Public Property PonudaTXTDodatni() As String
        Get
            Return Me._PonudaTXTDodatni
        End Get
        Set(ByVal value As String)
            Me._PonudaTXTDodatni = value
        End Set
    End Property

    ''' <summary>
    ''' Same 1/0 pattern as PonudaAutoLogoSize: any nonzero field value reads True, and setting it
    ''' normalizes the field to 1 or 0.
    ''' </summary>
    Public Property PonudaLOGO() As Boolean
        Get
            If Me._PonudaLOGO = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PonudaLOGO = 1
            Else
                Me._PonudaLOGO = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Uses its own field, separate from PonudaLOGO. Setting one never changes the other, so both
    ''' can be True at once.
    ''' </summary>
    Public Property PonudaLOGO_DOLE() As Boolean
        Get
            If Me._PonudaLOGO_DOLE = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PonudaLOGO_DOLE = 1
            Else
                Me._PonudaLOGO_DOLE = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Works out a column count from the Ponuda column fields. It starts at 6, takes one off for
    ''' each of two fields that is exactly 0, and adds one for each of nine fields that is exactly
    ''' 1. It reads the fields directly, not through properties, so the result reflects whatever the
    ''' fields hold, even values that were not written through the 1/0 setters.
    ''' </summary>
    Public Function PonudaBrojKolona() As Integer
        ' The base of 6 already counts the Cijena and Iznos fields as on. These are the only two
        ' fields that can lower the count.
        Dim r As Integer = 6
        ' Only an exact 0 lowers the count, so a stored 2 here still leaves the column counted.
        If Me._PonudaArtikliCijena = 0 Then r -= 1
        If Me._PonudaArtikliIznos = 0 Then r -= 1
        ' The nine additions test for exactly 1, so a stored 2 adds nothing. The subtracting tests
        ' and the adding tests therefore treat an unexpected value in opposite ways.
        If Me._PonudaArtikliCijenaRabat = 1 Then r += 1
        If Me._PonudaArtikliKataloski = 1 Then r += 1
        If Me._PonudaArtikliMjera = 1 Then r += 1
        If Me._PonudaArtikliRabatKN = 1 Then r += 1
        If Me._PonudaArtikliRabatPosto = 1 Then r += 1
        If Me._PonudaArtikliPopust = 1 Then r += 1
        If Me._PonudaArtikliPopustPosto = 1 Then r += 1
        If Me._PonudaArtikliPoreznaStopa = 1 Then r += 1
        If Me._PonudaArtikliSifra = 1 Then r += 1

        ' The result ranges from 4 to 15. It is 4 when the first two fields are 0 and none of the
        ' nine equals 1. It is 15 when the first two are nonzero and all nine equal 1. Example:
        ' Cijena 1, Iznos 0, Sifra 1, Mjera 1 and the rest 0 gives 6 - 1 + 1 + 1 = 7.
        Return r
    End Function
    ''' <summary>
    ''' Uses a "&gt; 0" test rather than "= 0" or "= 1". A negative field value reads False and any
    ''' positive value, such as 3, reads True.
    ''' </summary>
    Public Property PonudaTesktIspredDatumaBool() As Boolean
        Get
            Return Me._PonudaTesktIspredDatumaBool > 0
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PonudaTesktIspredDatumaBool = 1
            Else
                Me._PonudaTesktIspredDatumaBool = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Kept in a field independent of PonudaTesktIspredDatumaBool, so the text survives while that
    ''' flag is False.
    ''' </summary>
    Public Property PonudaTesktIspredDatuma() As String
        Get
            Return Me._PonudaTesktIspredDatuma
        End Get
        Set(ByVal value As String)
            Me._PonudaTesktIspredDatuma = value
        End Set
    End Property


    ''' <summary>
    ''' Nonzero-means-True flag with no NotifyPropertyChanged call. A change made in code is seen
    ''' only by readers that read the property again.
    ''' </summary>
    Public Property PonudaArtikliDodatnoCrta() As Boolean
        Get
            If Me._PonudaArtikliDodatnoCrta = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PonudaArtikliDodatnoCrta = 1
            Else
                Me._PonudaArtikliDodatnoCrta = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' The property name ends in Alajn while its field ends in Align, so searching for one spelling
    ''' misses the other. Any Int32 is stored without checking it against a fixed set of values.
    ''' </summary>
    Public Property PonudaFooterAlajn() As Int32
        Get
            Return Me._PonudaFooterAlign
        End Get
        Set(ByVal value As Int32)
            Me._PonudaFooterAlign = value
        End Set
    End Property

    ''' <summary>
    ''' String stored as given, including Nothing.
    ''' </summary>
    Public Property PonudaFooterDodatniTekst() As String
        Get
            Return Me._PonudaFooterDodatniTekst
        End Get
        Set(ByVal value As String)
            Me._PonudaFooterDodatniTekst = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal stored unchanged. No unit conversion or lower bound is applied, so zero and
    ''' negatives pass through.
    ''' </summary>
    Public Property PonudaFooterDodatniRazmak() As Decimal
        Get
            Return Me._PonudaFooterDodatniRazmak
        End Get
        Set(ByVal value As Decimal)
            Me._PonudaFooterDodatniRazmak = value
        End Set
    End Property

    ''' <summary>
    ''' Declared As Integer, the same type as the Int32 used by PonudaFooterAlajn, so both accept
    ''' the same range. As with that property, the field name uses the Align spelling.
    ''' </summary>
    Public Property PonudaFooterDodatniTekstAlajn() As Integer
        Get
            Return Me._PonudaFooterDodatniTekstAlign
        End Get
        Set(ByVal value As Integer)
            Me._PonudaFooterDodatniTekstAlign = value
        End Set
    End Property


    ''' <summary>
    ''' Font is a reference type, so the property keeps the caller's Font object and not a copy.
    ''' Disposing that object elsewhere affects this setting too.
    ''' </summary>
    Public Property PonudaFontDodatno() As Font
        Get
            Return Me._PonudaFontDodatno
        End Get
        Set(ByVal value As Font)
            Me._PonudaFontDodatno = value
        End Set
    End Property
#Region " Custom Header i Footer visiblity property "
    ''' <summary>
    ''' From here the getters use the "= 1" test: only a stored 1 reads True, and any other value,
    ''' such as 0, 2 or -1, reads False.
    ''' </summary>
    Public Property PonudaFooterTemeljniKapital() As Boolean
        Get
            If Me._PonudaFooterTemeljniKapital = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PonudaFooterTemeljniKapital = 1
            Else
                Me._PonudaFooterTemeljniKapital = 0
            End If
            ' The notification comes after the field is written, so a handler that reads the
            ' property sees the new value. It fires on every set, even when the value did not
            ' change, because the setter never compares the old and new values.
            NotifyPropertyChanged("PonudaFooterTemeljniKapital")

        End Set
    End Property
    ''' <summary>
    ''' Same shape as PonudaFooterTemeljniKapital. The string passed to NotifyPropertyChanged must
    ''' match the property name exactly, or the notification names a property that does not exist.
    ''' </summary>
    Public Property PonudaFooterOdgovornaOsoba() As Boolean
        Get
            If Me._PonudaFooterOdgovornaOsoba = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PonudaFooterOdgovornaOsoba = 1
            Else
                Me._PonudaFooterOdgovornaOsoba = 0
            End If
            NotifyPropertyChanged("PonudaFooterOdgovornaOsoba")

        End Set
    End Property
    ''' <summary>
    ''' Header and footer flags for the same item, such as PonudaHeaderOIB and PonudaFooterOIB, use
    ''' separate fields. Both, one or neither can be on.
    ''' </summary>
    Public Property PonudaHeaderOIB() As Boolean
        Get
            If Me._PonudaHeaderOIB = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PonudaHeaderOIB = 1
            Else
                Me._PonudaHeaderOIB = 0
            End If
            ' Notifies only under its own name. Setting this raises nothing for PonudaFooterOIB.
            NotifyPropertyChanged("PonudaHeaderOIB")

        End Set
    End Property
    ''' <summary>
    ''' Footer counterpart of PonudaHeaderOIB, with the same "= 1" getter and notification on every
    ''' set.
    ''' </summary>
    Public Property PonudaFooterOIB() As Boolean
        Get
            If Me._PonudaFooterOIB = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PonudaFooterOIB = 1
            Else
                Me._PonudaFooterOIB = 0
            End If
            NotifyPropertyChanged("PonudaFooterOIB")

        End Set
    End Property

    ''' <summary>
    ''' Independent of PonudaFooterIBAN. Each notifies only under its own name.
    ''' </summary>
    Public Property PonudaHeaderIBAN() As Boolean
        Get
            If Me._PonudaHeaderIBAN = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PonudaHeaderIBAN = 1
            Else
                Me._PonudaHeaderIBAN = 0
            End If
            NotifyPropertyChanged("PonudaHeaderIBAN")

        End Set
    End Property
    ''' <summary>
    ''' Only a stored 1 reads True, and the notification follows the field write.
    ''' </summary>
    Public Property PonudaFooterIBAN() As Boolean
        Get
            If Me._PonudaFooterIBAN = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PonudaFooterIBAN = 1
            Else
                Me._PonudaFooterIBAN = 0
            End If
            NotifyPropertyChanged("PonudaFooterIBAN")

        End Set
    End Property
    ''' <summary>
    ''' Same "= 1" getter and notify-on-every-set pattern as the other flags in this region.
    ''' </summary>
    Public Property PonudaFooterMBS() As Boolean
        Get
            If Me._PonudaFooterMBS = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PonudaFooterMBS = 1
            Else
                Me._PonudaFooterMBS = 0
            End If
            NotifyPropertyChanged("PonudaFooterMBS")

        End Set
    End Property

    ''' <summary>
    ''' Uses a field separate from PonudaArtikliDodatnoCrta. Turning this one off leaves that field
    ''' as it was.
    ''' </summary>
    Public Property PonudaArtikliDodatno() As Boolean
        Get
            If Me._PonudaArtikliDodatno = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PonudaArtikliDodatno = 1
            Else
                Me._PonudaArtikliDodatno = 0
            End If
            NotifyPropertyChanged("PonudaArtikliDodatno")

        End Set
    End Property
    ''' <summary>
    ''' A notifying flag in which only a stored 1 reads True.
    ''' </summary>
    Public Property PonudaArtikliRUC() As Boolean
        Get
            If Me._PonudaArtikliRUC = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PonudaArtikliRUC = 1
            Else
                Me._PonudaArtikliRUC = 0
            End If
            NotifyPropertyChanged("PonudaArtikliRUC")

        End Set
    End Property


#End Region

    'NARUDZBENICA
    Public Property NarudzbenicaRedosljedNazivSifra() As Byte
        Get
            ' Byte pass-through, so the stored value is limited to 0 through 255, with no
            ' notification.
            Return Me._NarudzbenicaRedosljedNazivSifra
        End Get
        Set(ByVal value As Byte)
            Me._NarudzbenicaRedosljedNazivSifra = value
        End Set
    End Property
    ''' <summary>
    ''' Nonzero-means-True flag. Setting it also runs the NotNarudzbenicaMargine setter, because
    ''' that property's value is derived from this one.
    ''' </summary>
    Public Property NarudzbenicaMargine() As Boolean
        Get
            If Me._NarudzbenicaMargine = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaMargine = 1
            Else
                Me._NarudzbenicaMargine = 0
            End If
            ' The True assigned here is ignored by the target setter. The assignment runs only so
            ' that NotNarudzbenicaMargine raises its notification after the field above has
            ' changed. Without it, listeners on NotNarudzbenicaMargine would not hear of the
            ' change. This property raises no notification under its own name.
            Me.NotNarudzbenicaMargine = True

        End Set
    End Property
    ''' <summary>
    ''' Inverse of NarudzbenicaMargine with no field of its own. A field value of 0 reads True here,
    ''' and any other value reads False.
    ''' </summary>
    Public Property NotNarudzbenicaMargine() As Boolean
        Get
            ' Reads through the NarudzbenicaMargine getter, so it follows that getter's "= 0" test
            ' rather than comparing the field to 1.
            Return Not Me.NarudzbenicaMargine
        End Get
        Set(ByVal value As Boolean)


            ' The incoming value is discarded, so setting this property never changes
            ' NarudzbenicaMargine. Its only effect is the notification.
            NotifyPropertyChanged("NotNarudzbenicaMargine")
        End Set
    End Property
    ''' <summary>
    ''' Nonzero-means-True flag with no notification, unlike the "= 1" flags later in this group.
    ''' </summary>
    Public Property NarudzbenicaPECAT() As Boolean
        Get
            If Me._NarudzbenicaPECAT = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaPECAT = 1
            Else
                Me._NarudzbenicaPECAT = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int32 value stored as given, with no range check.
    ''' </summary>
    Public Property NarudzbenicaPecatPozicija() As Int32
        Get
            Return Me._NarudzbenicaPecatPozicija
        End Get
        Set(ByVal value As Int32)
            Me._NarudzbenicaPecatPozicija = value
        End Set
    End Property

    ''' <summary>
    ''' Width and height each notify under their own name. The NarudzbenicaAutoPecatSize flag below
    ''' raises no notification.
    ''' </summary>
    Public Property NarudzbenicaPecatSirina() As Decimal
        Get
            Return Me._NarudzbenicaPecatSirina
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaPecatSirina = value
            ' Raised after the field is set, and on every set, even when the width is unchanged.
            NotifyPropertyChanged("NarudzbenicaPecatSirina")

        End Set
    End Property

    ''' <summary>
    ''' Decimal stored unchanged, with zero and negatives accepted.
    ''' </summary>
    Public Property NarudzbenicaPecatVisina() As Decimal
        Get
            Return Me._NarudzbenicaPecatVisina
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaPecatVisina = value
            ' Notifies only under its own name, never for NarudzbenicaPecatSirina.
            NotifyPropertyChanged("NarudzbenicaPecatVisina")
        End Set
    End Property

    ''' <summary>
    ''' Nonzero-means-True flag. Toggling it leaves NarudzbenicaPecatSirina and
    ''' NarudzbenicaPecatVisina as they were.
    ''' </summary>
    Public Property NarudzbenicaAutoPecatSize() As Boolean
        Get
            If Me._NarudzbenicaAutoPecatSize = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaAutoPecatSize = 1
            Else
                Me._NarudzbenicaAutoPecatSize = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Color is a structure, so the value is copied in and out. Changing a returned Color never
    ''' changes the stored one.
    ''' </summary>
    Public Property NarudzbenicaArtikliDodatnoCrtaBoja() As System.Drawing.Color
        Get
            Return Me._NarudzbenicaArtikliDodatnoCrtaBoja
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._NarudzbenicaArtikliDodatnoCrtaBoja = value
        End Set
    End Property

    ''' <summary>
    ''' The Byte type limits the stored count to 0 through 255.
    ''' </summary>
    Public Property NarudzbenicaKolicinaDecimala() As Byte
        Get
            Return Me._NarudzbenicaKolicinaDecimala
        End Get
        Set(ByVal value As Byte)
            Me._NarudzbenicaKolicinaDecimala = value
        End Set
    End Property

    ''' <summary>
    ''' Same "&gt; 0" test as PonudaTesktIspredDatumaBool, so a negative field value reads False.
    ''' </summary>
    Public Property NarudzbenicaTesktIspredDatumaBool() As Boolean
        Get
            Return Me._NarudzbenicaTesktIspredDatumaBool > 0
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaTesktIspredDatumaBool = 1
            Else
                Me._NarudzbenicaTesktIspredDatumaBool = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Kept independently of NarudzbenicaTesktIspredDatumaBool, so the text survives while that
    ''' flag is False.
    ''' </summary>
    Public Property NarudzbenicaTesktIspredDatuma() As String
        Get
            Return Me._NarudzbenicaTesktIspredDatuma
        End Get
        Set(ByVal value As String)
            Me._NarudzbenicaTesktIspredDatuma = value
        End Set
    End Property

    ''' <summary>
    ''' Nonzero-means-True flag. Its width and color live in NarudzbenicaArtikliDodatnoCrtaSirina
    ''' and NarudzbenicaArtikliDodatnoCrtaBoja, which are set separately and keep their values when
    ''' this is off.
    ''' </summary>
    Public Property NarudzbenicaArtikliDodatnoCrta() As Boolean
        Get
            If Me._NarudzbenicaArtikliDodatnoCrta = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaArtikliDodatnoCrta = 1
            Else
                Me._NarudzbenicaArtikliDodatnoCrta = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' As in the Ponuda group, the property ends in Alajn and the field in Align. Any Int32 is
    ''' stored.
    ''' </summary>
    Public Property NarudzbenicaFooterAlajn() As Int32
        Get
            Return Me._NarudzbenicaFooterAlign
        End Get
        Set(ByVal value As Int32)
            Me._NarudzbenicaFooterAlign = value
        End Set
    End Property

    ''' <summary>
    ''' String stored as given, including Nothing.
    ''' </summary>
    Public Property NarudzbenicaFooterDodatniTekst() As String
        Get
            Return Me._NarudzbenicaFooterDodatniTekst
        End Get
        Set(ByVal value As String)
            Me._NarudzbenicaFooterDodatniTekst = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal stored unchanged, with zero and negatives accepted.
    ''' </summary>
    Public Property NarudzbenicaFooterDodatniRazmak() As Decimal
        Get
            Return Me._NarudzbenicaFooterDodatniRazmak
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaFooterDodatniRazmak = value
        End Set
    End Property

    Public Property NarudzbenicaFooterDodatniTekstAlajn() As Integer
        Get
            Return Me._NarudzbenicaFooterDodatniTekstAlign
        End Get
        Set(ByVal value As Integer)
            Me._NarudzbenicaFooterDodatniTekstAlign = value
        End Set
    End Property


    ''' <summary>
    ''' Keeps the caller's Font object itself, not a copy.
    ''' </summary>
    Public Property NarudzbenicaFontDodatno() As Font
        Get
            Return Me._NarudzbenicaFontDodatno
        End Get
        Set(ByVal value As Font)
            Me._NarudzbenicaFontDodatno = value
        End Set
    End Property
#Region " Custom Header i Footer visiblity property "


    ''' <summary>
    ''' Narudzbenica counterpart of PonudaFooterTemeljniKapital, with its own field. Setting one
    ''' group's flag never changes the other's.
    ''' </summary>
    Public Property NarudzbenicaFooterTemeljniKapital() As Boolean
        Get
            If Me._NarudzbenicaFooterTemeljniKapital = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaFooterTemeljniKapital = 1
            Else
                Me._NarudzbenicaFooterTemeljniKapital = 0
            End If
            ' The notification follows the field write and fires on every set, whether or not the
            ' value changed.
            NotifyPropertyChanged("NarudzbenicaFooterTemeljniKapital")

        End Set
    End Property
    ''' <summary>
    ''' Only a stored 1 reads True, and it notifies under its own name.
    ''' </summary>
    Public Property NarudzbenicaFooterOdgovornaOsoba() As Boolean
        Get
            If Me._NarudzbenicaFooterOdgovornaOsoba = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaFooterOdgovornaOsoba = 1
            Else
                Me._NarudzbenicaFooterOdgovornaOsoba = 0
            End If
            NotifyPropertyChanged("NarudzbenicaFooterOdgovornaOsoba")

        End Set
    End Property



    ''' <summary>
    ''' Independent of NarudzbenicaFooterOIB. Each flag notifies only under its own name.
    ''' </summary>
    Public Property NarudzbenicaHeaderOIB() As Boolean
        Get
            If Me._NarudzbenicaHeaderOIB = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaHeaderOIB = 1
            Else
                Me._NarudzbenicaHeaderOIB = 0
            End If
            NotifyPropertyChanged("NarudzbenicaHeaderOIB")

        End Set
    End Property

    ''' <summary>
    ''' Same "= 1" getter and notify-on-every-set pattern.
    ''' </summary>
    Public Property NarudzbenicaHeaderIBAN() As Boolean
        Get
            If Me._NarudzbenicaHeaderIBAN = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaHeaderIBAN = 1
            Else
                Me._NarudzbenicaHeaderIBAN = 0
            End If
            NotifyPropertyChanged("NarudzbenicaHeaderIBAN")

        End Set
    End Property

    ''' <summary>
    ''' Footer counterpart of NarudzbenicaHeaderOIB, kept in a separate field.
    ''' </summary>
    Public Property NarudzbenicaFooterOIB() As Boolean
        Get
            If Me._NarudzbenicaFooterOIB = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaFooterOIB = 1
            Else
                Me._NarudzbenicaFooterOIB = 0
            End If
            NotifyPropertyChanged("NarudzbenicaFooterOIB")

        End Set
    End Property

    ''' <summary>
    ''' Only a stored 1 reads True, and notification follows the write.
    ''' </summary>
    Public Property NarudzbenicaFooterMBS() As Boolean
        Get
            If Me._NarudzbenicaFooterMBS = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaFooterMBS = 1
            Else
                Me._NarudzbenicaFooterMBS = 0
            End If
            NotifyPropertyChanged("NarudzbenicaFooterMBS")

        End Set
    End Property

#End Region

    ''' <summary>
    ''' Unlike NarudzbenicaArtikliDodatnoCrta, which tests "= 0" and stays silent, this flag uses
    ''' the "= 1" test and notifies.
    ''' </summary>
    Public Property NarudzbenicaArtikliDodatno() As Boolean
        Get
            If Me._NarudzbenicaArtikliDodatno = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaArtikliDodatno = 1
            Else
                Me._NarudzbenicaArtikliDodatno = 0
            End If
            NotifyPropertyChanged("NarudzbenicaArtikliDodatno")

        End Set
    End Property


    ''' <summary>
    ''' String stored as given. Nothing and empty are both kept.
    ''' </summary>
    Public Property NarudzbenicaTekstPoslijeArtikala() As String
        Get
            Return Me._NarudzbenicaTekstPoslijeArtikala
        End Get
        Set(ByVal value As String)
            Me._NarudzbenicaTekstPoslijeArtikala = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of NarudzbenicaTekstPoslijeArtikala, with no notification.
    ''' </summary>
    Public Property NarudzbenicaTekstPrijeArtikala() As String
        Get
            Return Me._NarudzbenicaTekstPrijeArtikala
        End Get
        Set(ByVal value As String)
            Me._NarudzbenicaTekstPrijeArtikala = value
        End Set
    End Property

    ''' <summary>
    ''' Color value copied in and out.
    ''' </summary>
    Public Property NarudzbenicaBojaNaslov() As System.Drawing.Color
        Get
            Return Me._NarudzbenicaBojaNaslov
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._NarudzbenicaBojaNaslov = value
        End Set
    End Property
    ''' <summary>
    ''' Color value copied in and out, separate from NarudzbenicaFontDodatno.
    ''' </summary>
    Public Property NarudzbenicaFontDodatnoBoja() As System.Drawing.Color
        Get
            Return Me._NarudzbenicaFontDodatnoBoja
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._NarudzbenicaFontDodatnoBoja = value
        End Set
    End Property
    ''' <summary>
    ''' Keeps the caller's Font object itself.
    ''' </summary>
    Public Property NarudzbenicaFontNaslov() As System.Drawing.Font
        Get
            Return Me._NarudzbenicaFontNaslov
        End Get
        Set(ByVal value As System.Drawing.Font)
            Me._NarudzbenicaFontNaslov = value
        End Set
    End Property

    ''' <summary>
    ''' Int32 width stored as given, whether or not NarudzbenicaHeaderLinijaIspod is on.
    ''' </summary>
    Public Property NarudzbenicaHeaderLinijaIspodWidth() As Int32
        Get
            Return Me._NarudzbenicaHeaderLinijaIspodWidth
        End Get
        Set(ByVal value As Int32)
            Me._NarudzbenicaHeaderLinijaIspodWidth = value
        End Set
    End Property

    ''' <summary>
    ''' Color value copied. It is kept while the flag below is off.
    ''' </summary>
    Public Property NarudzbenicaHeaderLinijaIspodBoja() As System.Drawing.Color
        Get
            Return Me._NarudzbenicaHeaderLinijaIspodBoja
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._NarudzbenicaHeaderLinijaIspodBoja = value
        End Set
    End Property

    ''' <summary>
    ''' Only a stored 1 reads True. Unlike the header flags in the region above, this one raises no
    ''' notification.
    ''' </summary>
    Public Property NarudzbenicaHeaderLinijaIspod() As Boolean
        Get
            If Me._NarudzbenicaHeaderLinijaIspod = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaHeaderLinijaIspod = 1
            Else
                Me._NarudzbenicaHeaderLinijaIspod = 0
            End If

        End Set
    End Property

    ''' <summary>
    ''' Its name starts with Sjediste, not Narudzbenica, but it follows the same "= 1" flag pattern
    ''' without notification.
    ''' </summary>
    Public Property SjedisteDatumNarudzbenica() As Boolean
        Get
            If Me._SjedisteDatumNarudzbenica = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._SjedisteDatumNarudzbenica = 1
            Else
                Me._SjedisteDatumNarudzbenica = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Here both the property and the field use the Alajn spelling. Any Int32 is stored.
    ''' </summary>
    Public Property NarudzbenicaPrimateljAlajn() As Int32
        Get
            Return Me._NarudzbenicaPrimateljAlajn
        End Get
        Set(ByVal value As Int32)
            Me._NarudzbenicaPrimateljAlajn = value
        End Set
    End Property

    ''' <summary>
    ''' String stored as given, independent of any column flag.
    ''' </summary>
    Public Property NarudzbenicaArtikliKolonaNaziv() As String
        Get
            Return Me._NarudzbenicaArtikliKolonaNaziv
        End Get
        Set(ByVal value As String)
            Me._NarudzbenicaArtikliKolonaNaziv = value
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of the NarudzbenicaArtikliNabavnaCijena flag, so the text is kept while
    ''' that flag is off.
    ''' </summary>
    Public Property NarudzbenicaArtikliKolonaNabavnaCijena() As String
        Get
            Return Me._NarudzbenicaArtikliKolonaNabavnaCijena
        End Get
        Set(ByVal value As String)
            Me._NarudzbenicaArtikliKolonaNabavnaCijena = value
        End Set
    End Property

    ''' <summary>
    ''' Starts with Naslov rather than the Narudzbenica prefix. The string is stored as given.
    ''' </summary>
    Public Property NaslovNarudzbenica() As String
        Get
            Return Me._NaslovNarudzbenica
        End Get
        Set(ByVal value As String)
            Me._NaslovNarudzbenica = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal stored unchanged, with zero and negatives accepted.
    ''' </summary>
    Public Property NarudzbenicaRazmakZaglavljePrimatelj() As Decimal
        Get
            Return Me._NarudzbenicaRazmakZaglavljePrimatelj
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaRazmakZaglavljePrimatelj = value
        End Set
    End Property
    ''' <summary>
    ''' Decimal kept independently of the NarudzbenicaArtikliDodatnoCrta flag.
    ''' </summary>
    Public Property NarudzbenicaArtikliDodatnoCrtaSirina() As Decimal
        Get
            Return Me._NarudzbenicaArtikliDodatnoCrtaSirina
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaArtikliDodatnoCrtaSirina = value
        End Set
    End Property
    ''' <summary>
    ''' Nonzero-means-True, unlike the neighbouring "= 1" footer flags, and no notification.
    ''' </summary>
    Public Property NarudzbenicaNaslovValutaPlacanja() As Boolean
        Get
            If Me._NarudzbenicaNaslovValutaPlacanja = 0 Then Return False
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaNaslovValutaPlacanja = 1
            Else
                Me._NarudzbenicaNaslovValutaPlacanja = 0
            End If

        End Set
    End Property
    ''' <summary>
    ''' The footer flags from here on use the "= 1" test and do not notify. A change made in code is
    ''' seen only when the property is read again.
    ''' </summary>
    Public Property NarudzbenicaFooterZiro() As Boolean
        Get
            If Me._NarudzbenicaFooterZiro = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaFooterZiro = 1
            Else
                Me._NarudzbenicaFooterZiro = 0
            End If

        End Set
    End Property
    ''' <summary>
    ''' Independent of NarudzbenicaIspisBanka further down. Each has its own field.
    ''' </summary>
    Public Property NarudzbenicaFooterBanka() As Boolean
        Get
            If Me._NarudzbenicaFooterBanka = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaFooterBanka = 1
            Else
                Me._NarudzbenicaFooterBanka = 0
            End If

        End Set
    End Property

    ''' <summary>
    ''' Decimal stored unchanged.
    ''' </summary>
    Public Property NarudzbenicaRazmakNaslov() As Decimal
        Get
            Return Me._NarudzbenicaRazmakNaslov
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaRazmakNaslov = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal stored unchanged, with no lower bound.
    ''' </summary>
    Public Property NarudzbenicaRazmakNakonContent() As Decimal
        Get
            Return Me._NarudzbenicaRazmakNakonContent
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaRazmakNakonContent = value
        End Set
    End Property
#Region " Custom Content i Footer visiblity property "
    ''' <summary>
    ''' Only a stored 1 reads True, and there is no notification.
    ''' </summary>
    Public Property NarudzbenicaFooterFax() As Boolean
        Get
            If Me._NarudzbenicaFooterFax = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaFooterFax = 1
            Else
                Me._NarudzbenicaFooterFax = 0
            End If

        End Set
    End Property
#End Region
    ''' <summary>
    ''' Color value copied in and out.
    ''' </summary>
    Public Property NarudzbenicaBojaContent() As System.Drawing.Color
        Get
            Return Me._NarudzbenicaBojaContent
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._NarudzbenicaBojaContent = value
        End Set
    End Property
#Region " Custom Footer visiblity property "
    ''' <summary>
    ''' Same "= 1", no-notification pattern as NarudzbenicaFooterFax.
    ''' </summary>
    Public Property NarudzbenicaFooterWeb() As Boolean
        Get
            If Me._NarudzbenicaFooterWeb = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaFooterWeb = 1
            Else
                Me._NarudzbenicaFooterWeb = 0
            End If

        End Set
    End Property
    ''' <summary>
    ''' Only a stored 1 reads True.
    ''' </summary>
    Public Property NarudzbenicaFooterEmail() As Boolean
        Get
            If Me._NarudzbenicaFooterEmail = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaFooterEmail = 1
            Else
                Me._NarudzbenicaFooterEmail = 0
            End If

        End Set
    End Property

    ''' <summary>
    ''' Its own field, independent of NarudzbenicaFooterTelefon.
    ''' </summary>
    Public Property NarudzbenicaFooterMobitel() As Boolean
        Get
            If Me._NarudzbenicaFooterMobitel = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaFooterMobitel = 1
            Else
                Me._NarudzbenicaFooterMobitel = 0
            End If

        End Set
    End Property
    Public Property NarudzbenicaFooterTelefon() As Boolean
        Get
            If Me._NarudzbenicaFooterTelefon = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaFooterTelefon = 1
            Else
                Me._NarudzbenicaFooterTelefon = 0
            End If

        End Set
    End Property
    ''' <summary>
    ''' Only a stored 1 reads True, and it is silent on change.
    ''' </summary>
    Public Property NarudzbenicaFooterSjediste() As Boolean
        Get
            If Me._NarudzbenicaFooterSjediste = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaFooterSjediste = 1
            Else
                Me._NarudzbenicaFooterSjediste = 0
            End If

        End Set
    End Property
    ''' <summary>
    ''' Same pattern as the other footer flags in this region.
    ''' </summary>
    Public Property NarudzbenicaFooterDrzava() As Boolean
        Get
            If Me._NarudzbenicaFooterDrzava = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaFooterDrzava = 1
            Else
                Me._NarudzbenicaFooterDrzava = 0
            End If

        End Set
    End Property
    ''' <summary>
    ''' Int32 width stored as given, whether or not NarudzbenicaFooterLinijaIznad is on.
    ''' </summary>
    Public Property NarudzbenicaFooterLinijaIznadWidth() As Int32
        Get
            Return Me._NarudzbenicaFooterLinijaIznadWidth
        End Get
        Set(ByVal value As Int32)
            Me._NarudzbenicaFooterLinijaIznadWidth = value
        End Set
    End Property

    ''' <summary>
    ''' Color value copied. It is kept while the flag below is off.
    ''' </summary>
    Public Property NarudzbenicaFooterLinijaIznadBoja() As System.Drawing.Color
        Get
            Return Me._NarudzbenicaFooterLinijaIznadBoja
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._NarudzbenicaFooterLinijaIznadBoja = value
        End Set
    End Property
    ''' <summary>
    ''' Only a stored 1 reads True, and there is no notification.
    ''' </summary>
    Public Property NarudzbenicaFooterLinijaIznad() As Boolean
        Get
            If Me._NarudzbenicaFooterLinijaIznad = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaFooterLinijaIznad = 1
            Else
                Me._NarudzbenicaFooterLinijaIznad = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same "= 1", no-notification pattern.
    ''' </summary>
    Public Property NarudzbenicaFooterAdresa() As Boolean
        Get
            If Me._NarudzbenicaFooterAdresa = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaFooterAdresa = 1
            Else
                Me._NarudzbenicaFooterAdresa = 0
            End If

        End Set
    End Property
    ''' <summary>
    ''' Only a stored 1 reads True.
    ''' </summary>
    Public Property NarudzbenicaFooterImeTvrtke() As Boolean
        Get
            If Me._NarudzbenicaFooterImeTvrtke = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaFooterImeTvrtke = 1
            Else
                Me._NarudzbenicaFooterImeTvrtke = 0
            End If

        End Set
    End Property
#End Region


    ''' <summary>
    ''' Color value copied in and out.
    ''' </summary>
    Public Property NarudzbenicaBojaFooter() As System.Drawing.Color
        Get
            Return Me._NarudzbenicaBojaFooter
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._NarudzbenicaBojaFooter = value
        End Set
    End Property
    ''' <summary>
    ''' Separate from NarudzbenicaBojaFooter. Each stores its own Color.
    ''' </summary>
    Public Property NarudzbenicaBojaHeader() As System.Drawing.Color
        Get
            Return Me._NarudzbenicaBojaHeader
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._NarudzbenicaBojaHeader = value
        End Set
    End Property

    ''' <summary>
    ''' The F, M, V and VNaziv fonts are four separate references. Assigning one Font object to
    ''' several of them makes them share it, so disposing it affects all of them.
    ''' </summary>
    Public Property NarudzbenicaFontF() As System.Drawing.Font
        Get
            Return Me._NarudzbenicaFontF
        End Get
        Set(ByVal value As System.Drawing.Font)
            Me._NarudzbenicaFontF = value
        End Set
    End Property

    Public Property NarudzbenicaFontM() As System.Drawing.Font
        Get
            Return Me._NarudzbenicaFontM
        End Get
        Set(ByVal value As System.Drawing.Font)
            Me._NarudzbenicaFontM = value
        End Set
    End Property

    Public Property NarudzbenicaFontV() As System.Drawing.Font
        Get
            Return Me._NarudzbenicaFontV
        End Get
        Set(ByVal value As System.Drawing.Font)
            Me._NarudzbenicaFontV = value
        End Set
    End Property

    Public Property NarudzbenicaFontVNaziv() As System.Drawing.Font
        Get
            Return Me._NarudzbenicaFontVNaziv
        End Get
        Set(ByVal value As System.Drawing.Font)
            Me._NarudzbenicaFontVNaziv = value
        End Set
    End Property

    ''' <summary>
    ''' Only a stored 1 reads True, and there is no notification.
    ''' </summary>
    Public Property NarudzbenicaPotpisDirektora() As Boolean
        Get
            If Me._NarudzbenicaPotpisDirektora = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaPotpisDirektora = 1
            Else
                Me._NarudzbenicaPotpisDirektora = 0
            End If

        End Set
    End Property
    ''' <summary>
    ''' PonudaBrojKolona reads only Ponuda fields, so changing this flag or the other Narudzbenica
    ''' column flags below has no effect on its result.
    ''' </summary>
    Public Property NarudzbenicaArtikliNabavnaCijena() As Boolean
        Get
            If Me._NarudzbenicaArtikliNabavnaCijena = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaArtikliNabavnaCijena = 1
            Else
                Me._NarudzbenicaArtikliNabavnaCijena = 0
            End If

        End Set
    End Property
    ''' <summary>
    ''' Only a stored 1 reads True. It is independent of NarudzbenicaArtikliNabavnaCijena.
    ''' </summary>
    Public Property NarudzbenicaArtikliIznos() As Boolean
        Get
            If Me._NarudzbenicaArtikliIznos = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaArtikliIznos = 1
            Else
                Me._NarudzbenicaArtikliIznos = 0
            End If

        End Set
    End Property

    ''' <summary>
    ''' Same "= 1" flag pattern.
    ''' </summary>
    Public Property NarudzbenicaArtikliRbr() As Boolean
        Get
            If Me._NarudzbenicaArtikliRbr = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaArtikliRbr = 1
            Else
                Me._NarudzbenicaArtikliRbr = 0
            End If

        End Set
    End Property
    ''' <summary>
    ''' Only a stored 1 reads True, and there is no notification.
    ''' </summary>
    Public Property NarudzbenicaArtikliSifra() As Boolean
        Get
            If Me._NarudzbenicaArtikliSifra = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaArtikliSifra = 1
            Else
                Me._NarudzbenicaArtikliSifra = 0
            End If

        End Set
    End Property


    ''' <summary>
    ''' Same "= 1", silent flag pattern.
    ''' </summary>
    Public Property NarudzbenicaArtikliMjera() As Boolean
        Get
            If Me._NarudzbenicaArtikliMjera = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaArtikliMjera = 1
            Else
                Me._NarudzbenicaArtikliMjera = 0
            End If

        End Set
    End Property
    ''' <summary>
    ''' Only a stored 1 reads True.
    ''' </summary>
    Public Property NarudzbenicaUkupnoBold() As Boolean
        Get
            If Me._NarudzbenicaUkupnoBold = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaUkupnoBold = 1
            Else
                Me._NarudzbenicaUkupnoBold = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Only a stored 1 reads True. Its field is separate from the Ponuda one that PonudaBrojKolona
    ''' counts.
    ''' </summary>
    Public Property NarudzbenicaArtikliKataloski() As Boolean
        Get
            If Me._NarudzbenicaArtikliKataloski = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaArtikliKataloski = 1
            Else
                Me._NarudzbenicaArtikliKataloski = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' This is the first of five IspisNarudzbenicaBoja colors, each copied in and out as a Color
    ''' structure.
    ''' </summary>
    Public Property IspisNarudzbenicaBojaVrh() As System.Drawing.Color
        Get
            Return Me._IspisNarudzbenicaBojaVrh
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._IspisNarudzbenicaBojaVrh = value
        End Set
    End Property


    Public Property IspisNarudzbenicaBojaGore() As System.Drawing.Color
        Get
            Return Me._IspisNarudzbenicaBojaGore
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._IspisNarudzbenicaBojaGore = value
        End Set
    End Property

    Public Property IspisNarudzbenicaBojaDole() As System.Drawing.Color
        Get
            Return Me._IspisNarudzbenicaBojaDole
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._IspisNarudzbenicaBojaDole = value
        End Set
    End Property


    Public Property IspisNarudzbenicaBojaArtikli() As System.Drawing.Color
        Get
            Return Me._IspisNarudzbenicaBojaArtikli
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._IspisNarudzbenicaBojaArtikli = value
        End Set
    End Property

    Public Property IspisNarudzbenicaBojaRubovi() As System.Drawing.Color
        Get
            Return Me._IspisNarudzbenicaBojaRubovi
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._IspisNarudzbenicaBojaRubovi = value
        End Set
    End Property
    ''' <summary>
    ''' Logo sizes are decimals stored unchanged. No aspect ratio between width and height is
    ''' enforced.
    ''' </summary>
    Public Property NarudzbenicaLogoSirina() As Decimal
        Get
            Return Me._NarudzbenicaLogoSirina
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaLogoSirina = value
        End Set
    End Property


    ''' <summary>
    ''' Independent of NarudzbenicaLogoSirina, with its own field.
    ''' </summary>
    Public Property NarudzbenicaLogoDoleSirina() As Decimal
        Get
            Return Me._NarudzbenicaLogoDoleSirina
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaLogoDoleSirina = value
        End Set
    End Property

    Public Property NarudzbenicaLogoDoleVisina() As Decimal
        Get
            Return Me._NarudzbenicaLogoDoleVisina
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaLogoDoleVisina = value
        End Set
    End Property

    ''' <summary>
    ''' Margin values are stored regardless of whether NarudzbenicaMargine is on.
    ''' </summary>
    Public Property NarudzbenicaMargineDesno() As Decimal
        Get
            Return Me._NarudzbenicaMargineDesno
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaMargineDesno = value
        End Set
    End Property

    Public Property NarudzbenicaMargineLijevo() As Decimal
        Get
            Return Me._NarudzbenicaMargineLijevo
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaMargineLijevo = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal stored unchanged, independent of NarudzbenicaLogoSirina.
    ''' </summary>
    Public Property NarudzbenicaLogoVisina() As Decimal
        Get
            Return Me._NarudzbenicaLogoVisina
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaLogoVisina = value
        End Set
    End Property

    ''' <summary>
    ''' Width values from here on are plain decimals with no range check.
    ''' </summary>
    Public Property NarudzbenicaGornjaSirina() As Decimal
        Get
            Return Me._NarudzbenicaGornjaSirina
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaGornjaSirina = value
        End Set
    End Property

    Public Property NarudzbenicaArtikliRazmak() As Decimal
        Get
            Return Me._NarudzbenicaArtikliRazmak
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaArtikliRazmak = value
        End Set
    End Property

    Public Property NarudzbenicaVrhSirina() As Decimal
        Get
            Return Me._NarudzbenicaVrhSirina
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaVrhSirina = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal stored unchanged. It is kept apart from the IspisNarudzbenicaBojaRubovi color.
    ''' </summary>
    Public Property NarudzbenicaRuboviSirina() As Decimal
        Get
            Return Me._NarudzbenicaRuboviSirina
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaRuboviSirina = value
        End Set
    End Property

    Public Property NarudzbenicaDonjaSirina() As Decimal
        Get
            Return Me._NarudzbenicaDonjaSirina
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaDonjaSirina = value
        End Set
    End Property

    Public Property NarudzbenicaArtikliSirina() As Decimal
        Get
            Return Me._NarudzbenicaArtikliSirina
        End Get
        Set(ByVal value As Decimal)
            Me._NarudzbenicaArtikliSirina = value
        End Set
    End Property


    ''' <summary>
    ''' Only a stored 1 reads True. It is independent of NarudzbenicaFooterBanka.
    ''' </summary>
    Public Property NarudzbenicaIspisBanka() As Boolean
        Get
            If Me._NarudzbenicaIspisBanka = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaIspisBanka = 1
            Else
                Me._NarudzbenicaIspisBanka = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Only a stored 1 reads True, and there is no notification.
    ''' </summary>
    Public Property NarudzbenicaGraniceArtikli() As Boolean
        Get
            If Me._NarudzbenicaGraniceArtikli = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaGraniceArtikli = 1
            Else
                Me._NarudzbenicaGraniceArtikli = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same "= 1", silent flag pattern. It is independent of NarudzbenicaGraniceArtikli.
    ''' </summary>
    Public Property NarudzbenicaGraniceDole() As Boolean
        Get
            If Me._NarudzbenicaGraniceDole = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbenicaGraniceDole = 1
            Else
                Me._NarudzbenicaGraniceDole = 0
            End If
        End Set
    End Property


End Class
