' Holds the program's option values as properties over private backing fields, so that a form or
' property grid can read and edit them. Most on/off options keep an integer in their field and
' convert it to Boolean in the getter, while every such setter writes back exactly 1 or 0. Some
' setters pass their own property name to NotifyPropertyChanged. The OdrzavanjeCount setter calls
' SpremiSettings, and the rest only store the value. Several Integer/Boolean pairs share one
' field, so writing either side changes both. ProvijeriImePos compares the stored POS printer name
' with the installed printers and keeps, fills or clears it.
Imports System.Xml.XPath
Imports System.Windows.Forms
Imports System.Drawing.Printing
Partial Public Class PrintOptions
    Implements System.ComponentModel.INotifyPropertyChanged
    ''' <summary>
    ''' The Category attribute puts this property under the "Opcija" group when the object is shown
    ''' in a PropertyGrid, and the same attribute marks the derived Boolean and rounding views
    ''' further down. The property is read-only, so its date can change only through code that
    ''' writes _DatumZaOdrzavanje directly.
    ''' </summary>
    <System.ComponentModel.Category("Opcija")> _
    Public ReadOnly Property DatumZaOdrzavanje() As Date
        Get
            Return _DatumZaOdrzavanje
        End Get
    End Property
    ''' <summary>
    ''' Plain integer counter whose setter differs from every other setter in this file: it calls
    ''' SpremiSettings on each assignment and raises no change notification. A loop that increments
    ''' it five times therefore makes five SpremiSettings calls.
    ''' </summary>
    Public Property OdrzavanjeCount() As Integer
        Get
            Return _OdrzavanjeCount
        End Get
        Set(ByVal value As Integer)
            _OdrzavanjeCount = value
            ' The field is written before this call, so anything SpremiSettings reads from this
            ' object already sees the new count. Nothing is the only argument passed in this file.
            Me.SpremiSettings(Nothing)


        End Set
    End Property
    ''' <summary>
    ''' Boolean view of an integer flag. The getter tests for 0, so 0 reads False and any other
    ''' number, such as 2 or -1, reads True. The setter normalises the field to exactly 1 or 0, so a
    ''' stored 2 becomes 1 after the value is written back.
    ''' </summary>
    Public Property ProvjeraUnosCijena() As Boolean

        Get
            If Me._ProvjeraUnosCijena = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._ProvjeraUnosCijena = 1
            Else
                Me._ProvjeraUnosCijena = 0
            End If
            ' Notification is raised after the field changes and uses the property's exact name as
            ' text. A binding that listens for "ProvjeraUnosCijena" only refreshes if this string
            ' matches the property name character for character.
            Me.NotifyPropertyChanged("ProvjeraUnosCijena")
        End Set

    End Property
    ''' <summary>
    ''' Follows the same rules as ProvjeraUnosCijena: nonzero reads True, and the setter stores 1 or
    ''' 0 and then notifies under its own name.
    ''' </summary>
    Public Property ProvjeraUnosKolicina() As Boolean
        Get
            If Me._ProvjeraUnosKolicina = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._ProvjeraUnosKolicina = 1
            Else
                Me._ProvjeraUnosKolicina = 0
            End If
            Me.NotifyPropertyChanged("ProvjeraUnosKolicina")
        End Set
    End Property
    ''' <summary>
    ''' Each flag and string from here through SlanjeMail_Lozinka notifies when set, so a bound form
    ''' refreshes when code changes them. This flag uses the nonzero-is-True test.
    ''' </summary>
    Public Property DirektSlanjeMail() As Boolean

        Get
            If Me._DirektSlanjeMail = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._DirektSlanjeMail = 1
            Else
                Me._DirektSlanjeMail = 0
            End If
            Me.NotifyPropertyChanged("DirektSlanjeMail")
        End Set
    End Property
    ''' <summary>
    ''' Stored as 0/1 like the flags above. Nothing in this setter touches SlanjeMail_Port, so
    ''' switching this flag leaves the port text unchanged.
    ''' </summary>
    Public Property SlanjeMail_SSL() As Boolean

        Get
            If Me._SlanjeMail_SSL = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._SlanjeMail_SSL = 1
            Else
                Me._SlanjeMail_SSL = 0
            End If
            Me.NotifyPropertyChanged("SlanjeMail_SSL")
        End Set
    End Property
    ''' <summary>
    ''' Same nonzero-is-True getter and 1/0 setter, followed by a notification under its own name.
    ''' </summary>
    Public Property SlanjeMail_AutoBcc() As Boolean

        Get
            If Me._SlanjeMail_AutoBcc = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._SlanjeMail_AutoBcc = 1
            Else
                Me._SlanjeMail_AutoBcc = 0
            End If
            Me.NotifyPropertyChanged("SlanjeMail_AutoBcc")
        End Set
    End Property
    ''' <summary>
    ''' String options in this group are stored exactly as given, including Nothing or an empty
    ''' string. These setters do no trimming, format check or validation before notifying.
    ''' </summary>
    Public Property SlanjeMail_From() As String

        Get
            Return Me._SlanjeMail_From
        End Get
        Set(ByVal value As String)
            Me._SlanjeMail_From = value
            Me.NotifyPropertyChanged("SlanjeMail_From")
        End Set
    End Property
    Public Property SlanjeMail_Host() As String

        Get
            Return Me._SlanjeMail_Host
        End Get
        Set(ByVal value As String)
            Me._SlanjeMail_Host = value
            Me.NotifyPropertyChanged("SlanjeMail_Host")
        End Set
    End Property
    ''' <summary>
    ''' The port is kept as a String, so text such as "25a" is accepted here. Converting it to a
    ''' number, and handling text that is not a number, is left to whatever code reads this
    ''' property.
    ''' </summary>
    Public Property SlanjeMail_Port() As String

        Get
            Return Me._SlanjeMail_Port
        End Get
        Set(ByVal value As String)
            Me._SlanjeMail_Port = value
            Me.NotifyPropertyChanged("SlanjeMail_Port")
        End Set
    End Property
    Public Property SlanjeMail_Adresa() As String

        Get
            Return Me._SlanjeMail_Adresa
        End Get
        Set(ByVal value As String)
            Me._SlanjeMail_Adresa = value
            Me.NotifyPropertyChanged("SlanjeMail_Adresa")
        End Set
    End Property
    ''' <summary>
    ''' Stored and returned as plain text, exactly as assigned, and announced through
    ''' NotifyPropertyChanged like the other strings in this group.
    ''' </summary>
    Public Property SlanjeMail_Lozinka() As String

        Get
            Return Me._SlanjeMail_Lozinka
        End Get
        Set(ByVal value As String)
            Me._SlanjeMail_Lozinka = value
            Me.NotifyPropertyChanged("SlanjeMail_Lozinka")
        End Set
    End Property
    ''' <summary>
    ''' Unlike the flags above, this getter tests for 1. Only a stored 1 reads True, so a stored 2
    ''' reads False even though it is nonzero. The setter raises no notification, so bound controls
    ''' do not see changes made from code.
    ''' </summary>
    Public Property SifreProizvodaNazivCheckiran() As Boolean
        Get
            If Me._SifreProizvodaNazivCheckiran = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._SifreProizvodaNazivCheckiran = 1
            Else
                Me._SifreProizvodaNazivCheckiran = 0
            End If

        End Set
    End Property
    ''' <summary>
    ''' This property and the two SifreProizvoda selection properties after it are plain
    ''' pass-throughs with no notification and no range or emptiness check.
    ''' </summary>
    Public Property SifreProizvodaOdabranoSlovo() As String
        Get
            Return Me._SifreProizvodaOdabranoSlovo
        End Get
        Set(ByVal value As String)
            Me._SifreProizvodaOdabranoSlovo = value
        End Set
    End Property
    Public Property SifreProizvodaOdabranaGrupa() As Integer
        Get
            Return Me._SifreProizvodaOdabranaGrupa
        End Get
        Set(ByVal value As Integer)
            Me._SifreProizvodaOdabranaGrupa = value
        End Set
    End Property
    Public Property SifreProizvodaOdabraniLink() As Integer
        Get
            Return Me._SifreProizvodaOdabraniLink
        End Get
        Set(ByVal value As Integer)
            Me._SifreProizvodaOdabraniLink = value
        End Set
    End Property
    ''' <summary>
    ''' The integer is kept as given, with no range check, so zero or negative values are stored
    ''' unchanged and then announced.
    ''' </summary>
    Public Property PonudaVrijediDo() As Integer

        Get
            Return Me._PonudaVrijediDo
        End Get
        Set(ByVal value As Integer)
            Me._PonudaVrijediDo = value
            Me.NotifyPropertyChanged("PonudaVrijediDo")
        End Set
    End Property
    ''' <summary>
    ''' Stored as given and announced under its own name, just like PonudaVrijediDo. No lower or
    ''' upper bound is enforced.
    ''' </summary>
    Public Property RacunRokPlacanja() As Integer

        Get
            Return Me._RacunRokPlacanja
        End Get
        Set(ByVal value As Integer)
            Me._RacunRokPlacanja = value
            Me.NotifyPropertyChanged("RacunRokPlacanja")
        End Set
    End Property
    ''' <summary>
    ''' Equals-1 getter: only 1 reads True. SastavniceIspisDodatnoKolicina below uses the same rule.
    ''' Neither setter notifies.
    ''' </summary>
    Public Property SastavniceIspisDodatno() As Boolean
        Get
            If Me._SastavniceIspisDodatno = 1 Then
                Return True
            Else
                Return False
            End If

        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._SastavniceIspisDodatno = 1
            Else
                Me._SastavniceIspisDodatno = 0
            End If

        End Set
    End Property
    Public Property SastavniceIspisDodatnoKolicina() As Boolean
        Get
            If Me._SastavniceIspisDodatnoKolicina = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._SastavniceIspisDodatnoKolicina = 1
            Else
                Me._SastavniceIspisDodatnoKolicina = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Raw integer view of the field that PartneriNazivUniqueBool also reads. Any number can be
    ''' written here, for example 2, and it is stored unchanged.
    ''' </summary>
    Public Property PartneriNazivUnique() As Integer
        Get
            Return Me._PartneriNazivUnique
        End Get
        Set(ByVal value As Integer)
            Me._PartneriNazivUnique = value
        End Set
    End Property
    ''' <summary>
    ''' Boolean view over _PartneriNazivUnique using the nonzero-is-True test. After
    ''' PartneriNazivUnique = 2 this reads True. Assigning True then overwrites the field with 1,
    ''' which changes what PartneriNazivUnique returns from 2 to 1.
    ''' </summary>
    <System.ComponentModel.Category("Opcija")> _
    Public Property PartneriNazivUniqueBool() As Boolean
        Get
            If Me._PartneriNazivUnique = 0 Then
                Return False
            Else
                Return True
            End If
            
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PartneriNazivUnique = 1
            Else
                Me._PartneriNazivUnique = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' UslugeNazivUnique and ArtikliNazivUnique have no Boolean wrapper in this file and pass their
    ''' integers through unchanged.
    ''' </summary>
    Public Property UslugeNazivUnique() As Integer
        Get
            Return Me._UslugeNazivUnique
        End Get
        Set(ByVal value As Integer)
            Me._UslugeNazivUnique = value
        End Set
    End Property
    Public Property ArtikliNazivUnique() As Integer
        Get
            Return Me._ArtikliNazivUnique
        End Get
        Set(ByVal value As Integer)
            Me._ArtikliNazivUnique = value
        End Set
    End Property
    ''' <summary>
    ''' The view mode and size of the partner list are plain integers. No range or sign check is
    ''' applied, so a width or height of 0 or less is stored as given.
    ''' </summary>
    Public Property SifrePartneriView() As Integer
        Get
            Return Me._SifrePartneriView
        End Get
        Set(ByVal value As Integer)
            Me._SifrePartneriView = value
        End Set
    End Property
    Public Property SifrePartneriWidth() As Integer
        Get
            Return Me._SifrePartneriWidth
        End Get
        Set(ByVal value As Integer)
            Me._SifrePartneriWidth = value
        End Set
    End Property
    Public Property SifrePartneriHeight() As Integer
        Get
            Return Me._SifrePartneriHeight
        End Get
        Set(ByVal value As Integer)
            Me._SifrePartneriHeight = value
        End Set
    End Property
    ''' <summary>
    ''' Plain integer pass-through like SifrePartneriView, with no notification.
    ''' </summary>
    Public Property SifreArtikliView() As Integer
        Get
            Return Me._SifreArtikliView
        End Get
        Set(ByVal value As Integer)
            Me._SifreArtikliView = value
        End Set
    End Property
  
    ''' <summary>
    ''' Colour settings are System.Drawing.Color structures, which are copied by value. Changing a
    ''' colour variable obtained from the getter does not change the stored colour, so the property
    ''' must be assigned again.
    ''' </summary>
    Public Property pnlBojaTop As System.Drawing.Color
        Get
            Return Me._pnlBojaTop
        End Get
        Set(value As System.Drawing.Color)
            Me._pnlBojaTop = value
        End Set
    End Property
    Public Property pnlBojaPnl As System.Drawing.Color
        Get
            Return Me._pnlBojaPnl
        End Get
        Set(value As System.Drawing.Color)
            Me._pnlBojaPnl = value
        End Set
    End Property

    ''' <summary>
    ''' BojaProdaja and BojaNabava follow the same value-copy rule and raise no notification.
    ''' </summary>
    Public Property BojaProdaja() As System.Drawing.Color
        Get
            Return Me._BojaProdaja
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._BojaProdaja = value
        End Set
    End Property
    Public Property BojaNabava() As System.Drawing.Color
        Get
            Return Me._BojaNabava
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me._BojaNabava = value
        End Set
    End Property
    ''' <summary>
    ''' GUserName and PIme store strings exactly as given, with no notification.
    ''' </summary>
    Public Property GUserName() As String
        Get
            Return Me._GUserName
        End Get
        Set(value As String)
            Me._GUserName = value
        End Set
    End Property
    Public Property PIme() As String
        Get
            Return Me._PIme
        End Get
        Set(ByVal value As String)
            Me._PIme = value
        End Set
    End Property
    ''' <summary>
    ''' The Odobrenje text properties write their fields directly without Me. and without
    ''' notification. Empty strings and Nothing are kept as given.
    ''' </summary>
    Public Property OdobrenjeTekstOdgovornaOsoba() As String
        Get
            Return _OdobrenjeTekstOdgovornaOsoba
        End Get
        Set(ByVal value As String)
            _OdobrenjeTekstOdgovornaOsoba = value
        End Set
    End Property
    Public Property OdobrenjeTekstKupac() As String
        Get
            Return _OdobrenjeTekstKupac
        End Get
        Set(ByVal value As String)
            _OdobrenjeTekstKupac = value
        End Set
    End Property
    Public Property OdobrenjeTekstPoslije() As String
        Get
            Return _OdobrenjeTekstPoslije
        End Get
        Set(ByVal value As String)
            _OdobrenjeTekstPoslije = value
        End Set
    End Property
    Public Property OdobrenjeTekstPrije() As String
        Get
            Return _OdobrenjeTekstPrije
        End Get
        Set(ByVal value As String)
            _OdobrenjeTekstPrije = value
        End Set
    End Property
    Public Property OdobrenjeBrojRacun() As String
        Get
            Return _OdobrenjeBrojRacun
        End Get
        Set(ByVal value As String)
            _OdobrenjeBrojRacun = value
        End Set
    End Property
    Public Property OdobrenjeNaslov() As String
        Get
            Return _OdobrenjeNaslov
        End Get
        Set(ByVal value As String)
            _OdobrenjeNaslov = value
        End Set
    End Property
    ''' <summary>
    ''' Reconciles _IspisPOSPrinter with the names in PrinterSettings.InstalledPrinters and leaves
    ''' the outcome in that field, where IspisPOSPrinter reads it. Name comparisons use the =
    ''' operator on strings, so case and spacing must match.
    ''' </summary>
    Public Function ProvijeriImePos() As Byte

        Try

            ' With an empty name, the loop looks for an installed printer named exactly "Generic /
            ' Text Only" and adopts it. If _IspisPOSPrinter is Nothing, reading Length throws, and
            ' the Catch block shows the message box instead of running either loop.
            If _IspisPOSPrinter.Length = 0 Then
                For i As Integer = 0 To PrinterSettings.InstalledPrinters.Count - 1
                    If PrinterSettings.InstalledPrinters.Item(i) = "Generic / Text Only" Then
                        _IspisPOSPrinter = "Generic / Text Only"
                        ' Exit Function is what keeps the adopted name. If the loop finishes
                        ' without a match, control falls through to the assignment after the If
                        ' block.
                        Exit Function
                    End If
                Next
            Else
              
                ' A non-empty name survives only if an installed printer has exactly the same
                ' name. Exit Function then skips the clearing step below.
                For i As Integer = 0 To PrinterSettings.InstalledPrinters.Count - 1
                    If PrinterSettings.InstalledPrinters.Item(i) = _IspisPOSPrinter Then
                        Exit Function
                    End If
                Next
            End If
            ' Reached only when neither branch found a match. For example, if _IspisPOSPrinter is
            ' "POS1" and no printer of that name is installed, the field ends as String.Empty. If
            ' the name starts empty and no "Generic / Text Only" printer exists, it simply stays
            ' empty.
            _IspisPOSPrinter = String.Empty
        Catch ex As Exception
            ' Any exception raised while enumerating printers is shown in a modal critical box and
            ' then swallowed. _IspisPOSPrinter keeps whatever value it had when the error
            ' occurred.
            MsgBox("Došlo je do greške kod provijere pisača !!!" & vbNewLine & "Poruka greške : " & ex.Message, MsgBoxStyle.Critical, "Sistemska greška")
        End Try

    End Function
    Public Property IspisPOSPrinter() As String
        Get
            Return _IspisPOSPrinter
        End Get
        Set(ByVal value As String)
            _IspisPOSPrinter = value
        End Set
    End Property
    ''' <summary>
    ''' IspisPOSVrsta, IspisPOS and IspisPosHrvatskaSlova are stored as given. The two Byte-typed
    ''' ones can only hold 0 to 255.
    ''' </summary>
    Public Property IspisPOSVrsta() As Integer
        Get
            Return _IspisPOSVrsta
        End Get
        Set(ByVal value As Integer)
            _IspisPOSVrsta = value
        End Set
    End Property
    Public Property IspisPOS() As Byte
        Get
            Return _IspisPOS
        End Get
        Set(ByVal value As Byte)
            _IspisPOS = value
        End Set
    End Property
    ''' <summary>
    ''' A written 0 is replaced by 40 before storing, so this setter never puts 0 into the field.
    ''' For example, 32 stays 32 and 0 becomes 40. Negative numbers are not caught and pass through
    ''' unchanged.
    ''' </summary>
    Public Property IspisPosSirinaSlova() As Integer
        Get
            Return _IspisPosSirinaSlova
        End Get
        Set(ByVal value As Integer)
            If value = 0 Then
                value = 40
            End If
            _IspisPosSirinaSlova = value
        End Set
    End Property
    Public Property IspisPosHrvatskaSlova() As Byte
        Get
            Return _IspisPosHrvatskaSlova
        End Get
        Set(ByVal value As Byte)
            _IspisPosHrvatskaSlova = value
        End Set
    End Property
    ''' <summary>
    ''' Raw integer behind UnosViseProzoraBool. Both properties read and write _UnosViseProzora.
    ''' </summary>
    Public Property UnosViseProzora() As Integer
        Get
            Return _UnosViseProzora
        End Get
        Set(ByVal value As Integer)
            _UnosViseProzora = value
        End Set
    End Property
    ''' <summary>
    ''' Equals-1 getter, so a stored 2 reads False here, whereas PartneriNazivUniqueBool would read
    ''' 2 as True. Assigning either Boolean writes 1 or 0.
    ''' </summary>
    <System.ComponentModel.Category("Opcija")> _
    Public Property UnosViseProzoraBool() As Boolean
        Get
            If _UnosViseProzora = 1 Then
                Return True
            Else
                Return False
            End If
            
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                _UnosViseProzora = 1
            Else
                _UnosViseProzora = 0
            End If

        End Set
    End Property
    ''' <summary>
    ''' Raw integer behind ProvjeraZaNadogranjeBool, stored without any check.
    ''' </summary>
    Public Property ProvjeraZaNadogranje() As Integer
        Get
            Return _ProvjeraZaNadogranje
        End Get
        Set(ByVal value As Integer)
            _ProvjeraZaNadogranje = value
        End Set
    End Property
    ''' <summary>
    ''' Reads the field directly but writes through the public ProvjeraZaNadogranje property, so
    ''' anything added to that setter also runs for Boolean assignments. That setter only stores the
    ''' value. The getter uses the equals-1 test.
    ''' </summary>
    <System.ComponentModel.Category("Opcija")> _
    Public Property ProvjeraZaNadogranjeBool() As Boolean
        Get

            If Me._ProvjeraZaNadogranje = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me.ProvjeraZaNadogranje = 1
            Else
                Me.ProvjeraZaNadogranje = 0
            End If

        End Set
    End Property
    'UNOS VISE TVRTKI
    Public Property ViseTvrtkiSinkro() As Integer
        Get
            Return _ViseTvrtkiSinkro
        End Get
        Set(ByVal value As Integer)
            _ViseTvrtkiSinkro = value
        End Set
    End Property
    ''' <summary>
    ''' Nonzero-is-True view of _ViseTvrtkiSinkro. Like ProvjeraZaNadogranjeBool, it writes through
    ''' the integer property ViseTvrtkiSinkro rather than through the field, so a stored 5 reads
    ''' True and becomes 1 once True is assigned.
    ''' </summary>
    <System.ComponentModel.Category("Opcija")> _
    Public Property ViseTvrtkiSinkroBool() As Boolean
        Get
            If _ViseTvrtkiSinkro = 0 Then
                Return False
            Else
                Return True
            End If

        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                ViseTvrtkiSinkro = 1
            Else
                ViseTvrtkiSinkro = 0
            End If

        End Set
    End Property
    'UNOS VISE TVRTKI  ZAVRSETAK
    Public Property NarudzbeniceTekstIznadDatuma() As Boolean

        Get

            ' Equals-1 test. Each document type below has a flag like this one, which raises no
            ' notification, and a matching Tekst property that does notify. Setting only the flag
            ' from code never reaches NotifyPropertyChanged.
            If Me._NarudzbeniceTekstIznadDatuma = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbeniceTekstIznadDatuma = 1
            Else
                Me._NarudzbeniceTekstIznadDatuma = 0
            End If

        End Set
    End Property
    ''' <summary>
    ''' The text is stored as given and then announced under its exact property name.
    ''' </summary>
    Public Property NarudzbeniceTekstIznadDatumaTekst() As String
        Get
            Return _NarudzbeniceTekstIznadDatumaTekst
        End Get
        Set(ByVal value As String)
            _NarudzbeniceTekstIznadDatumaTekst = value
            Me.NotifyPropertyChanged("NarudzbeniceTekstIznadDatumaTekst")
        End Set
    End Property
    Public Property FaktureTekstIznadDatuma() As Boolean

        Get

            ' Same equals-1 getter and silent 1/0 setter as NarudzbeniceTekstIznadDatuma.
            If Me._FaktureTekstIznadDatuma = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._FaktureTekstIznadDatuma = 1
            Else
                Me._FaktureTekstIznadDatuma = 0
            End If

        End Set
    End Property
    Public Property FaktureTekstIznadDatumaTekst() As String
        Get
            Return _FaktureTekstIznadDatumaTekst
        End Get
        Set(ByVal value As String)
            _FaktureTekstIznadDatumaTekst = value
            Me.NotifyPropertyChanged("FaktureTekstIznadDatumaTekst")
        End Set
    End Property
    Public Property PonudeTekstIznadDatuma() As Boolean

        Get

            ' Same equals-1 getter and silent 1/0 setter as the other TekstIznadDatuma flags.
            If Me._PonudeTekstIznadDatuma = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PonudeTekstIznadDatuma = 1
            Else
                Me._PonudeTekstIznadDatuma = 0
            End If

        End Set
    End Property
    Public Property PonudeTekstIznadDatumaTekst() As String
        Get
            Return _PonudeTekstIznadDatumaTekst
        End Get
        Set(ByVal value As String)
            _PonudeTekstIznadDatumaTekst = value
            Me.NotifyPropertyChanged("PonudeTekstIznadDatumaTekst")
        End Set
    End Property
    Public Property OtpremniceTekstIznadDatuma() As Boolean

        Get

            ' Same equals-1 getter and silent 1/0 setter as the other TekstIznadDatuma flags.
            If Me._OtpremniceTekstIznadDatuma = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._OtpremniceTekstIznadDatuma = 1
            Else
                Me._OtpremniceTekstIznadDatuma = 0
            End If

        End Set
    End Property
    Public Property OtpremniceTekstIznadDatumaTekst() As String
        Get
            Return _OtpremniceTekstIznadDatumaTekst
        End Get
        Set(ByVal value As String)
            _OtpremniceTekstIznadDatumaTekst = value
            Me.NotifyPropertyChanged("OtpremniceTekstIznadDatumaTekst")
        End Set
    End Property
    Public Property OtpremniceIzradio() As Boolean


        Get

            ' Unlike the TekstIznadDatuma flags, the Izradio flags notify when set, as do their
            ' text partners. The getter still uses the equals-1 test.
            If Me._OtpremniceIzradio = 1 Then
                Return True
            Else
                Return False
            End If


        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._OtpremniceIzradio = 1
            Else
                Me._OtpremniceIzradio = 0
            End If


            Me.NotifyPropertyChanged("OtpremniceIzradio")
        End Set
    End Property
    Public Property OtpremniceIzradioTekst() As String
        Get
            Return _OtpremniceIzradioTekst
        End Get
        Set(ByVal value As String)
            _OtpremniceIzradioTekst = value
            Me.NotifyPropertyChanged("OtpremniceIzradioTekst")
        End Set
    End Property
    Public Property PonudeBrojOdobrenje() As Boolean
        Get

            ' The BrojOdobrenje flags use the equals-1 getter, store 1 or 0, and notify under
            ' their own names.
            If Me._PonudeBrojOdobrenje = 1 Then
                Return True
            Else
                Return False
            End If

        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PonudeBrojOdobrenje = 1
            Else
                Me._PonudeBrojOdobrenje = 0
            End If
            Me.NotifyPropertyChanged("PonudeBrojOdobrenje")
        End Set
    End Property
    Public Property PonudeBrojOdobrenjeTekst() As String

        Get
            Return Me._PonudeBrojOdobrenjeTekst
        End Get
        Set(ByVal value As String)
            Me._PonudeBrojOdobrenjeTekst = value
            Me.NotifyPropertyChanged("PonudeBrojOdobrenjeTekst")
        End Set


    End Property
    Public Property FaktureBrojOdobrenje() As Boolean
        Get

            ' Same pattern as PonudeBrojOdobrenje: equals-1 read, 1/0 write, then a notification.
            If Me._FaktureBrojOdobrenje = 1 Then
                Return True
            Else
                Return False
            End If

        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._FaktureBrojOdobrenje = 1
            Else
                Me._FaktureBrojOdobrenje = 0
            End If
            Me.NotifyPropertyChanged("FaktureBrojOdobrenje")
        End Set
    End Property
    Public Property FaktureBrojOdobrenjeTekst() As String

        Get
            Return Me._FaktureBrojOdobrenjeTekst
        End Get
        Set(ByVal value As String)
            Me._FaktureBrojOdobrenjeTekst = value
            Me.NotifyPropertyChanged("FaktureBrojOdobrenjeTekst")
        End Set


    End Property
    Public Property PonudeIzradio() As Boolean


        Get

            ' Equals-1 getter. Setting it always ends with a notification, including when the
            ' value does not change.
            If Me._PonudeIzradio = 1 Then
                Return True
            Else
                Return False
            End If

        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PonudeIzradio = 1
            Else
                Me._PonudeIzradio = 0
            End If

            Me.NotifyPropertyChanged("PonudeIzradio")
        End Set
    End Property
    Public Property PonudeIzradioTekst() As String
        Get
            Return _PonudeIzradioTekst
        End Get
        Set(ByVal value As String)
            _PonudeIzradioTekst = value
            Me.NotifyPropertyChanged("PonudeIzradioTekst")
        End Set
    End Property
    Public Property FaktureIzradio() As Boolean


        Get

            ' Equals-1 getter with a notifying 1/0 setter, matching the other Izradio flags.
            If Me._FaktureIzradio = 1 Then
                Return True
            Else
                Return False
            End If


        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._FaktureIzradio = 1
            Else
                Me._FaktureIzradio = 0
            End If

            Me.NotifyPropertyChanged("FaktureIzradio")
        End Set
    End Property
    Public Property FaktureIzradioTekst() As String
        Get
            Return _FaktureIzradioTekst
        End Get
        Set(ByVal value As String)
            _FaktureIzradioTekst = value
            Me.NotifyPropertyChanged("FaktureIzradioTekst")
        End Set

    End Property
    Public Property FakturePoslovnaJedinica() As Boolean
        Get

            ' Equals-1 getter. The setter stores 1 or 0 and notifies, and the text partner below
            ' does the same for its string.
            If Me._FakturePoslovnaJedinica = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._FakturePoslovnaJedinica = 1
            Else
                Me._FakturePoslovnaJedinica = 0
            End If
            Me.NotifyPropertyChanged("FakturePoslovnaJedinica")
        End Set
    End Property
    Public Property FakturePoslovnaJedinicaTekst() As String
        Get
            Return _FakturePoslovnaJedinicaTekst
        End Get
        Set(ByVal value As String)
            _FakturePoslovnaJedinicaTekst = value
            Me.NotifyPropertyChanged("FakturePoslovnaJedinicaTekst")
        End Set

    End Property
    Public Property DokumentiIspisBrojKopijaPovezi() As Boolean
        Get

            ' Equals-1 getter with a notifying 1/0 setter. DokumentiIspisBrojKopijaProgram below
            ' follows the same rules.
            If Me._DokumentiIspisBrojKopijaPovezi = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._DokumentiIspisBrojKopijaPovezi = 1
            Else
                Me._DokumentiIspisBrojKopijaPovezi = 0
            End If
            Me.NotifyPropertyChanged("DokumentiIspisBrojKopijaPovezi")
        End Set
    End Property
    Public Property DokumentiIspisBrojKopijaProgram() As Boolean

        Get

            If Me._DokumentiIspisBrojKopijaProgram = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._DokumentiIspisBrojKopijaProgram = 1
            Else
                Me._DokumentiIspisBrojKopijaProgram = 0
            End If
            Me.NotifyPropertyChanged("DokumentiIspisBrojKopijaProgram")
        End Set
    End Property
    ''' <summary>
    ''' A Byte with notification, so only 0 to 255 can be held.
    ''' </summary>
    Public Property DokumentiPDFIspisBrojStranice() As Byte
        Get
            Return _DokumentiPDFIspisBrojStranice
        End Get
        Set(ByVal value As Byte)
            _DokumentiPDFIspisBrojStranice = value
            Me.NotifyPropertyChanged("DokumentiPDFIspisBrojStranice")
        End Set
    End Property
    Public Property NarudzbeniceIzradio() As Boolean

        Get

            ' Equals-1 getter with a notifying setter, like the other Izradio flags.
            If Me._NarudzbeniceIzradio = 1 Then
                Return True
            Else
                Return False
            End If


        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._NarudzbeniceIzradio = 1
            Else
                Me._NarudzbeniceIzradio = 0
            End If


            Me.NotifyPropertyChanged("NarudzbeniceIzradio")
        End Set
    End Property
    Public Property NarudzbeniceIzradioTekst() As String
        Get
            Return _NarudzbeniceIzradioTekst
        End Get
        Set(ByVal value As String)
            _NarudzbeniceIzradioTekst = value
            Me.NotifyPropertyChanged("NarudzbeniceIzradioTekst")
        End Set
    End Property
    ''' <summary>
    ''' Copy counts for each document type are plain integers with no lower bound, so 0 or negative
    ''' counts are stored unchanged and raise no notification.
    ''' </summary>
    Public Property NarudzbeniceIspisBrojKopija() As Integer
        Get
            Return Me._NarudzbeniceIspisBrojKopija
        End Get
        Set(ByVal value As Integer)
            Me._NarudzbeniceIspisBrojKopija = value
        End Set
    End Property
    Public Property OtpremniceIspisBrojKopija() As Integer
        Get
            Return _OtpremniceIspisBrojKopija
        End Get
        Set(ByVal value As Integer)
            _OtpremniceIspisBrojKopija = value
        End Set

    End Property
    Public Property PonudeIspisBrojKopija() As Integer
        Get
            Return Me._PonudeIspisBrojKopija
        End Get
        Set(ByVal value As Integer)
            Me._PonudeIspisBrojKopija = value
        End Set

    End Property
    Public Property FaktureIspisBrojKopija() As Integer
        Get
            Return Me._FaktureIspisBrojKopija
        End Get
        Set(ByVal value As Integer)
            Me._FaktureIspisBrojKopija = value
        End Set

    End Property
   
    Public Property UracunajOvisneUNabavnuCijenu() As Boolean

        Get
            ' Nonzero-is-True getter. The setter writes 1 or 0 without notifying.
            If Me._UracunajOvisneUNabavnuCijenu = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._UracunajOvisneUNabavnuCijenu = 1
            Else
                Me._UracunajOvisneUNabavnuCijenu = 0
            End If

        End Set
    End Property
    Public Property DostavniceDostavljac() As Boolean

        Get
            ' Nonzero-is-True getter. This setter, unlike the one above, announces the change.
            If Me._DostavniceDostavljac = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._DostavniceDostavljac = 1
            Else
                Me._DostavniceDostavljac = 0
            End If
            Me.NotifyPropertyChanged("DostavniceDostavljac")
        End Set

    End Property
    Public Property InozemniPitajJezik() As Boolean

        Get
            ' Nonzero-is-True getter with a silent 1/0 setter.
            If Me._InozemniPitajJezik = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._InozemniPitajJezik = 1
            Else
                Me._InozemniPitajJezik = 0
            End If
         
         

        End Set
    End Property
    ''' <summary>
    ''' Window heights are plain integers stored without range checks or notification.
    ''' </summary>
    Public Property ProzorUlazneFaktureArtikliVisina() As Integer

        Get
            Return Me._ProzorUlazneFaktureArtikliVisina
        End Get
        Set(ByVal value As Integer)
            Me._ProzorUlazneFaktureArtikliVisina = value
        End Set
    End Property

    Public Property ProzorPonudeArtikliVisina() As Integer
        Get
            Return Me._ProzorPonudeArtikliVisina
        End Get
        Set(ByVal value As Integer)
            Me._ProzorPonudeArtikliVisina = value
        End Set
    End Property

    Public Property ProzorOtpremniceArtikliVisina() As Integer
        Get
            Return Me._ProzorOtpremniceArtikliVisina
        End Get
        Set(ByVal value As Integer)
            Me._ProzorOtpremniceArtikliVisina = value
        End Set
    End Property

    Public Property ProzorFaktureArtikliVisina() As Integer
        Get
            Return Me._ProzorFaktureArtikliVisina
        End Get
        Set(ByVal value As Integer)
            Me._ProzorFaktureArtikliVisina = value
        End Set
    End Property
    Public Property SkladisteManipulacijaVidljiva() As Boolean


        Get
            ' Nonzero-is-True getter. The setter writes 1 or 0 and notifies, and
            ' UslugeManipulacijaVidljiva below does the same.
            If Me._SkladisteManipulacijaVidljiva = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._SkladisteManipulacijaVidljiva = 1
            Else
                Me._SkladisteManipulacijaVidljiva = 0
            End If
            Me.NotifyPropertyChanged("SkladisteManipulacijaVidljiva")
        End Set
    End Property

    Public Property UslugeManipulacijaVidljiva() As Boolean
        Get
            If Me._UslugeManipulacijaVidljiva = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._UslugeManipulacijaVidljiva = 1
            Else
                Me._UslugeManipulacijaVidljiva = 0
            End If
            Me.NotifyPropertyChanged("UslugeManipulacijaVidljiva")
        End Set
    End Property
    ''' <summary>
    ''' SkladisteKomboSlova and UslugeKomboSlova are plain integer pass-throughs.
    ''' </summary>
    Public Property SkladisteKomboSlova() As Integer
        Get
            Return _SkladisteKomboSlova
        End Get
        Set(ByVal value As Integer)
            _SkladisteKomboSlova = value
        End Set
    End Property

    Public Property UslugeKomboSlova() As Integer
        Get
            Return _UslugeKomboSlova
        End Get
        Set(ByVal value As Integer)
            _UslugeKomboSlova = value
        End Set
    End Property
   
    ''' <summary>
    ''' Plain integer pass-throughs, like SkladisteOdabranoSkladiste below, with no check that the
    ''' number is in range.
    ''' </summary>
    Public Property SkladisteAktivniArtikli() As Integer
        Get
            Return _SkladisteAktivniArtikli
        End Get
        Set(ByVal value As Integer)
            _SkladisteAktivniArtikli = value
        End Set
    End Property
    Public Property SkladisteOdabranoSkladiste() As Integer
        Get
            Return _SkladisteOdabranoSkladiste
        End Get
        Set(ByVal value As Integer)
            _SkladisteOdabranoSkladiste = value
        End Set
    End Property
    Public Property ProzorUlazneFaktureStatistika() As Boolean
        Get
            ' Equals-1 getter with a silent 1/0 setter. The other Statistika flags below follow
            ' the same rules, so a stored 2 reads False for all four.
            If Me._ProzorUlazneFaktureStatistika = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._ProzorUlazneFaktureStatistika = 1
            Else
                Me._ProzorUlazneFaktureStatistika = 0
            End If

        End Set
    End Property

    Public Property ProzorPonudeStatistika() As Boolean
        Get
            If Me._ProzorPonudeStatistika = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._ProzorPonudeStatistika = 1
            Else
                Me._ProzorPonudeStatistika = 0
            End If

        End Set
    End Property

    Public Property ProzorOtpremniceStatistika() As Boolean
        Get
            If Me._ProzorOtpremniceStatistika = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._ProzorOtpremniceStatistika = 1
            Else
                Me._ProzorOtpremniceStatistika = 0
            End If

        End Set
    End Property

    Public Property ProzorFaktureStatistika() As Boolean
        Get
            If Me._ProzorFaktureStatistika = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._ProzorFaktureStatistika = 1
            Else
                Me._ProzorFaktureStatistika = 0
            End If

        End Set
    End Property
   
    Public Property GlavnaLayoutProdaja() As Boolean
        Get
            ' The GlavnaLayout flags use the equals-1 getter and a silent 1/0 setter. Nothing in
            ' these setters keeps the three flags exclusive, so all three can be True at once.
            If Me._GlavnaLayoutProdaja = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._GlavnaLayoutProdaja = 1
            Else
                Me._GlavnaLayoutProdaja = 0
            End If

        End Set
    End Property

    Public Property GlavnaLayoutOsnovno() As Boolean
        Get
            If Me._GlavnaLayoutOsnovno = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._GlavnaLayoutOsnovno = 1
            Else
                Me._GlavnaLayoutOsnovno = 0
            End If

        End Set
    End Property

    Public Property GlavnaLayoutNabava() As Boolean
        Get
            If Me._GlavnaLayoutNabava = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._GlavnaLayoutNabava = 1
            Else
                Me._GlavnaLayoutNabava = 0
            End If

        End Set
    End Property
   
    Public Property PartnerIspisPDV_ID() As Boolean
        Get
            ' Equals-1 getter with a silent 1/0 setter, as does PartnerIspisDodatno.
            ' PartnerIspisMBOIB below is a raw integer instead.
            If Me._PartnerIspisPDV_ID = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PartnerIspisPDV_ID = 1
            Else
                Me._PartnerIspisPDV_ID = 0
            End If

        End Set
    End Property
    Public Property PartnerIspisDodatno() As Boolean
        Get
            If Me._PartnerIspisDodatno = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._PartnerIspisDodatno = 1
            Else
                Me._PartnerIspisDodatno = 0
            End If

        End Set
    End Property

    Public Property PartnerIspisMBOIB() As Integer
        Get
            Return Me._PartnerIspisMBOIB
        End Get
        Set(ByVal value As Integer)
            Me._PartnerIspisMBOIB = value
        End Set
    End Property
   
    ''' <summary>
    ''' The prefix and suffix strings for automatic codes are stored verbatim. Nothing here combines
    ''' them with a number; AutoSifreNacin is a separate Byte.
    ''' </summary>
    Public Property AutoSifraArtikliPrefiks() As String
        Get
            Return _AutoSifraArtikliPrefiks
        End Get
        Set(ByVal value As String)
            _AutoSifraArtikliPrefiks = value
        End Set
    End Property
    Public Property AutoSifraUslugePrefiks() As String
        Get
            Return _AutoSifraUslugePrefiks
        End Get
        Set(ByVal value As String)
            _AutoSifraUslugePrefiks = value
        End Set
    End Property
    Public Property AutoSifraArtikliSufiks() As String
        Get
            Return _AutoSifraArtikliSufiks
        End Get
        Set(ByVal value As String)
            _AutoSifraArtikliSufiks = value
        End Set
    End Property
    Public Property AutoSifraUslugeSufiks() As String
        Get
            Return _AutoSifraUslugeSufiks
        End Get
        Set(ByVal value As String)
            _AutoSifraUslugeSufiks = value
        End Set
    End Property
    Public Property AutoSifreNacin() As Byte
        Get
            Return _AutoSifreNacin
        End Get
        Set(ByVal value As Byte)
            _AutoSifreNacin = value
        End Set
    End Property
    ''' <summary>
    ''' Derived from _NacinZaokruzivanje: 0 selects MidpointRounding.ToEven, and every other value
    ''' selects AwayFromZero. Passed to Math.Round with the Decimal 2.345 and two places, ToEven
    ''' gives 2.34 and AwayFromZero gives 2.35. The property is read-only, so change
    ''' NacinZaokruzivanje instead.
    ''' </summary>
    <System.ComponentModel.Category("Opcija")> _
    Public ReadOnly Property ZaokruzivanjeDecimala() As System.MidpointRounding
        Get
            If Me._NacinZaokruzivanje = 0 Then
                Return MidpointRounding.ToEven
            Else
                Return MidpointRounding.AwayFromZero
            End If
        End Get
        
    End Property
    ''' <summary>
    ''' Raw byte behind ZaokruzivanjeDecimala. For example, a stored 2 is kept and yields
    ''' AwayFromZero, just as 1 does.
    ''' </summary>
    Public Property NacinZaokruzivanje() As Byte
        Get
            Return Me._NacinZaokruzivanje
        End Get
        Set(ByVal value As Byte)
            Me._NacinZaokruzivanje = value
        End Set
    End Property
    Public Property StriktnoRacunanje() As Boolean
        Get
            ' Equals-1 getter with a silent 1/0 setter.
            If Me._StriktnoRacunanje = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me._StriktnoRacunanje = 1
            Else
                Me._StriktnoRacunanje = 0
            End If

        End Set
    End Property
    ''' <summary>
    ''' Stored Byte values, 0 to 255. SlanjeMail below is separate from the DirektSlanjeMail flag
    ''' and does not share its field.
    ''' </summary>
    Public Property PeriodicniOpcijaFilterDatum() As Byte
        Get
            Return _PeriodicniOpcijaFilterDatum
        End Get
        Set(ByVal value As Byte)
            _PeriodicniOpcijaFilterDatum = value
        End Set
    End Property
    Public Property SlanjeMail() As Byte
        Get
            Return _SlanjeMail
        End Get
        Set(ByVal value As Byte)
            _SlanjeMail = value
        End Set
    End Property
    ''' <summary>
    ''' The property name says SirinaKolona, but it reads and writes _FaktureGridKolonaSirine, so
    ''' search for the field name when tracing this value. Grid strings are stored verbatim and are
    ''' not parsed here.
    ''' </summary>
    Public Property FaktureGridSirinaKolona() As String
        Get
            Return _FaktureGridKolonaSirine
        End Get
        Set(ByVal value As String)
            _FaktureGridKolonaSirine = value
        End Set
    End Property
    Public Property FaktureGridKolonaVidljive() As String
        Get
            Return _FaktureGridKolonaVidljive
        End Get
        Set(ByVal value As String)
            _FaktureGridKolonaVidljive = value
        End Set
    End Property
    ''' <summary>
    ''' FaktureGrid and the FakturePredujam grid strings below are plain pass-throughs whose field
    ''' names match their property names.
    ''' </summary>
    Public Property FaktureGrid() As String
        Get
            Return _FaktureGrid
        End Get
        Set(ByVal value As String)
            _FaktureGrid = value
        End Set
    End Property
    Public Property FakturePredujamGrid() As String
        Get
            Return _FakturePredujamGrid
        End Get
        Set(ByVal value As String)
            _FakturePredujamGrid = value
        End Set

    End Property
    Public Property FakturePredujamGridKolonaSirine() As String
        Get
            Return _FakturePredujamGridKolonaSirine
        End Get
        Set(ByVal value As String)
            _FakturePredujamGridKolonaSirine = value
        End Set
    End Property
    Public Property FakturePredujamGridKolonaVidljive() As String
        Get
            Return _FakturePredujamGridKolonaVidljive
        End Get
        Set(ByVal value As String)
            _FakturePredujamGridKolonaVidljive = value
        End Set
    End Property
    ''' <summary>
    ''' Here too the property is named SirineKolona while the field is _OtpremniceGridKolonaSirine.
    ''' The string is stored as given.
    ''' </summary>
    Public Property OtpremniceGridSirineKolona() As String
        Get
            Return _OtpremniceGridKolonaSirine
        End Get
        Set(ByVal value As String)
            _OtpremniceGridKolonaSirine = value
        End Set
    End Property
    Public Property OtpremniceGridKolonaVidljive() As String
        Get
            Return _OtpremniceGridKolonaVidljive
        End Get
        Set(ByVal value As String)
            _OtpremniceGridKolonaVidljive = value
        End Set
    End Property
    Public Property OtpremniceGrid() As String
        Get
            Return _OtpremniceGrid
        End Get
        Set(ByVal value As String)
            _OtpremniceGrid = value
        End Set
    End Property
    ''' <summary>
    ''' The property is named SirineKolona while the field is _PonudeGridKolonaSirine. The string is
    ''' stored without parsing.
    ''' </summary>
    Public Property PonudeGridSirineKolona() As String
        Get
            Return _PonudeGridKolonaSirine
        End Get
        Set(ByVal value As String)
            _PonudeGridKolonaSirine = value
        End Set
    End Property
    Public Property PonudeGridKolonaVidljive() As String
        Get
            Return _PonudeGridKolonaVidljive
        End Get
        Set(ByVal value As String)
            _PonudeGridKolonaVidljive = value
        End Set
    End Property
    Public Property PonudeGrid() As String
        Get
            Return _PonudeGrid
        End Get
        Set(ByVal value As String)
            _PonudeGrid = value
        End Set
    End Property
    ''' <summary>
    ''' The property is named SirineKolona while the field is _UlazniRacuniGridKolonaSirine. The
    ''' string is stored as given, with no notification.
    ''' </summary>
    Public Property UlazniRacuniGridSirineKolona() As String
        Get
            Return _UlazniRacuniGridKolonaSirine
        End Get
        Set(ByVal value As String)
            _UlazniRacuniGridKolonaSirine = value
        End Set
    End Property

End Class
