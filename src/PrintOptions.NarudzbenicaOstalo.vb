' Holds part of the PrintOptions settings object: order-form print switches, grid and layout
' flags, company contact strings, paths, reminder texts and numbering options. Most of these are
' thin wrappers over private fields. Many Boolean switches are stored as numeric flags: each
' getter turns the stored number into True or False, testing either for exactly 1 or for nonzero
' depending on the property, and each setter writes back 1 or 0. A few setters raise
' PropertyChanged through NotifyPropertyChanged so that bound controls refresh. Setting IDFirme
' loads or saves the settings file for that company, and two functions turn a DataGridView column
' layout into a delimited string and back.
Option Strict Off
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Drawing


Partial Public Class PrintOptions
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Reads True only when the field equals exactly 1, so any other stored number, such as 2 or
    ''' -1, reads False. The setter normalizes to 1 or 0 and raises no change notification, so a
    ''' control bound to it does not refresh when code changes it.
    ''' </summary>
    Public Property NarudzbenicaGraniceRubovi() As Boolean
        Get
            If _NarudzbenicaGraniceRubovi = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _NarudzbenicaGraniceRubovi = 1 Else _NarudzbenicaGraniceRubovi = 0
        End Set
    End Property
    ''' <summary>
    ''' Same exact-1 test as the flag above, so a round trip through the setter always reads back
    ''' what was set.
    ''' </summary>
    Public Property NarudzbenicaGraniceTop() As Boolean
        Get
            If _NarudzbenicaGraniceTop = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _NarudzbenicaGraniceTop = 1 Else _NarudzbenicaGraniceTop = 0
        End Set
    End Property

    Public Property NarudzbenicaGraniceGore() As Boolean
        Get
            If _NarudzbenicaGraniceGore = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _NarudzbenicaGraniceGore = 1 Else _NarudzbenicaGraniceGore = 0
        End Set
    End Property
    ''' <summary>
    ''' Kept unchanged with no range check, so negative or out-of-range numbers are stored as given
    ''' and left to the reading code.
    ''' </summary>
    Public Property NarudzbenicaZaglavljeLogo() As Integer
        Get
            Return _NarudzbenicaZaglavljeLogo
        End Get
        Set(ByVal value As Integer)
            _NarudzbenicaZaglavljeLogo = value
        End Set
    End Property

    Public Property NarudzbenicaFooterLogo() As Integer
        Get
            Return _NarudzbenicaFooterLogo
        End Get
        Set(ByVal value As Integer)
            _NarudzbenicaFooterLogo = value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the flags above, the getter tests for zero rather than for one, so any nonzero field
    ''' value, for example 2, reads True. The setter still writes only 1 or 0.
    ''' </summary>
    Public Property NarudzbenicaDoleAutoLogoSize() As Boolean
        Get
            If _NarudzbenicaDoleAutoLogoSize = 0 Then
                Return False
            Else
                Return True
            End If

        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                _NarudzbenicaDoleAutoLogoSize = 1
            Else
                _NarudzbenicaDoleAutoLogoSize = 0
            End If

        End Set
    End Property
    ''' <summary>
    ''' Exact-1 flag: a stored value other than 0 or 1 reads False here, whereas the zero-tested
    ''' properties in this class would read it as True.
    ''' </summary>
    Public Property NarudzbenicaArtikliSlika() As Boolean
        Get
            If _NarudzbenicaArtikliSlika = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _NarudzbenicaArtikliSlika = 1 Else _NarudzbenicaArtikliSlika = 0
        End Set
    End Property
    ''' <summary>
    ''' Decimal height stored as given; zero or negative heights are not rejected here.
    ''' </summary>
    Public Property NarudzbenicaArtikliSlikaVisina() As Decimal
        Get
            Return _NarudzbenicaArtikliSlikaVisina
        End Get
        Set(ByVal value As Decimal)
            _NarudzbenicaArtikliSlikaVisina = value
        End Set
    End Property
    Public Property NarudzbenicaArtikliSlikaPozicija() As Integer
        Get
            Return _NarudzbenicaArtikliSlikaPozicija
        End Get
        Set(ByVal value As Integer)
            _NarudzbenicaArtikliSlikaPozicija = value
        End Set
    End Property
    ''' <summary>
    ''' Declared as an Integer even though the other auto-size properties are Boolean, so the number
    ''' passes through untouched with no 1/0 normalization.
    ''' </summary>
    Public Property NarudzbenicaArtikliSlikaAutoSize() As Integer
        Get
            Return _NarudzbenicaArtikliSlikaAutoSize
        End Get
        Set(ByVal value As Integer)
            _NarudzbenicaArtikliSlikaAutoSize = value
        End Set
    End Property
    ''' <summary>
    ''' Exact-1 flags for which company details appear on the order form; each setter writes only 1
    ''' or 0 and does not notify.
    ''' </summary>
    Public Property NarudzbenicaIspisZiroTvrtka() As Boolean
        Get
            If _NarudzbenicaIspisZiroTvrtka = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _NarudzbenicaIspisZiroTvrtka = 1 Else _NarudzbenicaIspisZiroTvrtka = 0
        End Set
    End Property
    Public Property NarudzbenicaIspisFax() As Boolean
        Get
            If _NarudzbenicaIspisFax = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _NarudzbenicaIspisFax = 1 Else _NarudzbenicaIspisFax = 0
        End Set
    End Property
    Public Property NarudzbenicaIspisMobitel() As Boolean
        Get
            If _NarudzbenicaIspisMobitel = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _NarudzbenicaIspisMobitel = 1 Else _NarudzbenicaIspisMobitel = 0
        End Set
    End Property
    ''' <summary>
    ''' One of the few flag setters in this part that notifies listeners after writing the field.
    ''' </summary>
    Public Property SlanjeMailVertikalno() As Boolean
        Get
            If _SlanjeMailVertikalno = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _SlanjeMailVertikalno = 1 Else _SlanjeMailVertikalno = 0
            ' Raises PropertyChanged with the property name as a literal string, so renaming the
            ' property means updating this string, or listeners that filter on the name stop
            ' reacting.
            Me.NotifyPropertyChanged("SlanjeMailVertikalno")
        End Set
    End Property

    Public Property NarudzbenicaIspisTelefon() As Boolean
        Get
            If _NarudzbenicaIspisTelefon = 1 Then Return True
            Return False

        End Get
        Set(ByVal value As Boolean)
            ' No notification here, in contrast to SlanjeMailVertikalno above and
            ' NarudzbenicaIspisMBTvrtke below, so bound controls do not see changes made from
            ' code.
            If value Then _NarudzbenicaIspisTelefon = 1 Else _NarudzbenicaIspisTelefon = 0

        End Set
    End Property
    Public Property NarudzbenicaIspisMail() As Boolean
        Get
            If _NarudzbenicaIspisMail = 1 Then Return True
            Return False

        End Get
        Set(ByVal value As Boolean)
            If value Then _NarudzbenicaIspisMail = 1 Else _NarudzbenicaIspisMail = 0

        End Set
    End Property
    Public Property NarudzbenicaIspisMBTvrtke() As Boolean
        Get
            If _NarudzbenicaIspisMBTvrtke = 1 Then Return True
            Return False

        End Get
        Set(ByVal value As Boolean)
            If value Then _NarudzbenicaIspisMBTvrtke = 1 Else _NarudzbenicaIspisMBTvrtke = 0
            ' Notifies on every assignment, even when the value is unchanged, because the old
            ' field value is not compared first.
            Me.NotifyPropertyChanged("NarudzbenicaIspisMBTvrtke")
        End Set
    End Property
    Public Property NarudzbenicaIspisSjedisteTvrtka() As Boolean
        Get
            If _NarudzbenicaIspisSjedisteTvrtka = 1 Then Return True
            Return False

        End Get
        Set(ByVal value As Boolean)
            If value Then _NarudzbenicaIspisSjedisteTvrtka = 1 Else _NarudzbenicaIspisSjedisteTvrtka = 0

        End Set
    End Property
    Public Property NarudzbenicaIspisSjedisteDrzava() As Boolean
        Get
            If _NarudzbenicaIspisSjedisteDrzava = 1 Then Return True
            Return False

        End Get
        Set(ByVal value As Boolean)
            If value Then _NarudzbenicaIspisSjedisteDrzava = 1 Else _NarudzbenicaIspisSjedisteDrzava = 0

        End Set
    End Property
    Public Property NarudzbenicaIspisAdresaTvrtka() As Boolean
        Get
            If _NarudzbenicaIspisAdresaTvrtka = 1 Then Return True
            Return False

        End Get
        Set(ByVal value As Boolean)
            If value Then _NarudzbenicaIspisAdresaTvrtka = 1 Else _NarudzbenicaIspisAdresaTvrtka = 0

        End Set
    End Property
    Public Property NarudzbenicaIspisNazivTvrtka() As Boolean
        Get
            If _NarudzbenicaIspisNazivTvrtka = 1 Then Return True
            Return False

        End Get
        Set(ByVal value As Boolean)
            If value Then _NarudzbenicaIspisNazivTvrtka = 1 Else _NarudzbenicaIspisNazivTvrtka = 0

        End Set
    End Property

    Public Property NarudzbenicaIspisKontaktTvrtka() As Boolean
        Get
            If _NarudzbenicaIspisKontaktTvrtka = 1 Then Return True
            Return False

        End Get
        Set(ByVal value As Boolean)
            If value Then _NarudzbenicaIspisKontaktTvrtka = 1 Else _NarudzbenicaIspisKontaktTvrtka = 0

        End Set
    End Property

    ''' <summary>
    ''' Zero-versus-nonzero test like NarudzbenicaDoleAutoLogoSize: a stored 5 reads True, and a set
    ''' then normalizes it to 1.
    ''' </summary>
    Public Property NarudzbenicaAutoLogoSize() As Boolean
        Get
            If _NarudzbenicaAutoLogoSize = 0 Then
                Return False
            Else
                Return True
            End If

        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                _NarudzbenicaAutoLogoSize = 1
            Else
                _NarudzbenicaAutoLogoSize = 0
            End If

        End Set
    End Property
    Public Property NarudzbenicaZaglavljeTekst() As Integer
        Get
            Return _NarudzbenicaZaglavljeTekst
        End Get
        Set(ByVal value As Integer)
            _NarudzbenicaZaglavljeTekst = value
        End Set
    End Property
    ''' <summary>
    ''' Another zero-tested flag; because the setter writes 1 for True, any nonzero value the field
    ''' held before is replaced on the first set.
    ''' </summary>
    Public Property NarudzbenicaLOGO() As Boolean
        Get
            If _NarudzbenicaLOGO = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                _NarudzbenicaLOGO = 1
            Else
                _NarudzbenicaLOGO = 0
            End If

        End Set
    End Property
    Public Property NarudzbenicaLOGO_DOLE() As Boolean
        Get
            If _NarudzbenicaLOGO_DOLE = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                _NarudzbenicaLOGO_DOLE = 1
            Else
                _NarudzbenicaLOGO_DOLE = 0
            End If

        End Set
    End Property
    ''' <summary>
    ''' Returns a fractional column count for the order-form item table: a base of 3.5 plus 1 for
    ''' each of six optional columns whose flag equals exactly 1. For example, with only the
    ''' row-number and amount flags set, the result is 3.5 + 1 + 1 = 5.5; with none set it is 3.5,
    ''' and with all six set it is 9.5.
    ''' </summary>
    Public Function NarudzbenicaBrojKolona() As Single
        Dim broj As Single = 3.5
        ' Tests the raw fields for exactly 1, matching the getters of the exact-1 flags, so a
        ' field holding 2 adds nothing to the count.
        If _NarudzbenicaArtikliRbr = 1 Then broj += 1
        If _NarudzbenicaArtikliSifra = 1 Then broj += 1
        If _NarudzbenicaArtikliMjera = 1 Then broj += 1
        If _NarudzbenicaArtikliKataloski = 1 Then broj += 1
        If _NarudzbenicaArtikliNabavnaCijena = 1 Then broj += 1
        If _NarudzbenicaArtikliIznos = 1 Then broj += 1
        Return broj
    End Function
    Public Property InventuraKoloneAuto() As Boolean
        Get
            If _InventuraKoloneAuto = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _InventuraKoloneAuto = 1 Else _InventuraKoloneAuto = 0
        End Set
    End Property
    Public Property SkladistePanelUkupno() As Boolean
        Get
            If _SkladistePanelUkupno = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _SkladistePanelUkupno = 1 Else _SkladistePanelUkupno = 0
        End Set
    End Property
    ''' <summary>
    ''' The Category attribute only groups this property under "READONLY" in a property grid; it
    ''' does not stop the setter from running, and the setter has side effects on the settings file.
    ''' </summary>
    <System.ComponentModel.Category("READONLY")> Public Property IDFirme() As Integer
        Get
            Return _IDFirme
        End Get
        Set(ByVal value As Integer)
            ' The field is assigned before loading or saving, so UcitajSetings and SpremiSettings
            ' run with the new company ID already in place.
            _IDFirme = value
            If _IDFirme = 0 Then
                ' An ID of 0 always takes the load branch with no file check. When ucitavam is
                ' True the load is skipped, so assigning IDFirme while that flag is set does not
                ' start a nested load.
                If ucitavam = False Then UcitajSetings(Nothing)
            Else
                ' Builds the path from mAppPath, a backslash, the ID and "\config.xml"; for
                ' example, ID 7 with mAppPath "C:\App" checks "C:\App\7\config.xml".
                If File.Exists(mAppPath & "\" & _IDFirme.ToString & "\config.xml") Then
                    If ucitavam = False Then UcitajSetings(Nothing)
                Else
                    ' When no config file exists for a nonzero ID, the current settings are saved
                    ' instead of loaded. This branch does not check ucitavam, so it runs even
                    ' while that flag is set.
                    SpremiSettings(Nothing)
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Exact-1 flags for grid locking and logo printing, stored as 1 or 0 with no notification.
    ''' </summary>
    Public Property UlazneFakturePrintajLogo() As Boolean
        Get
            If _UlazneFakturePrintajLogo = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _UlazneFakturePrintajLogo = 1 Else _UlazneFakturePrintajLogo = 0
        End Set
    End Property
    Public Property UslugeGridLock() As Boolean
        Get
            If _UslugeGridLock = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _UslugeGridLock = 1 Else _UslugeGridLock = 0
        End Set
    End Property
    Public Property PartneriGridLock() As Boolean
        Get
            If _PartneriGridLock = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _PartneriGridLock = 1 Else _PartneriGridLock = 0
        End Set
    End Property
    Public Property ArtikliGridLock() As Boolean
        Get
            If _ArtikliGridLock = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _ArtikliGridLock = 1 Else _ArtikliGridLock = 0
        End Set
    End Property
    ''' <summary>
    ''' Stores the Font reference itself, so the caller and this object share one Font instance;
    ''' disposing it elsewhere also affects this setting.
    ''' </summary>
    Public Property IzvjestajFontM() As Font
        Get
            Return _IzvjestajFontM
        End Get
        Set(ByVal value As Font)
            _IzvjestajFontM = value

        End Set
    End Property

    Public Property IzvjestajFontV() As Font
        Get
            Return _IzvjestajFontV
        End Get
        Set(ByVal value As Font)
            _IzvjestajFontV = value

        End Set
    End Property
    Public Property NumeriranjeCustomString() As String
        Get
            Return _NumeriranjeCustomString
        End Get
        Set(ByVal value As String)
            _NumeriranjeCustomString = value
        End Set
    End Property
    Public Property PotpisDirektor() As String
        Get
            Return _PotpisDirektor
        End Get
        Set(ByVal value As String)
            _PotpisDirektor = value
        End Set
    End Property
    ''' <summary>
    ''' Backup path setter that notifies listeners, unlike the other path properties further down.
    ''' </summary>
    Public Property BazaBackPath() As String
        Get
            Return _BazaBackPath
        End Get
        Set(ByVal value As String)
            _BazaBackPath = value
            ' The literal name must match the property name for bindings to pick up the change.
            Me.NotifyPropertyChanged("BazaBackPath")
        End Set
    End Property
    ''' <summary>
    ''' Color is a structure, so the value is copied in; Color.Empty is accepted like any other
    ''' color.
    ''' </summary>
    Public Property Boja2() As Color
        Get
            Return _Boja2

        End Get
        Set(ByVal value As Color)
            _Boja2 = value
        End Set
    End Property
    Public Property Boja1() As Color
        Get
            Return _Boja1

        End Get
        Set(ByVal value As Color)
            _Boja1 = value
        End Set
    End Property
    ''' <summary>
    ''' Exact-1 flag, normalized to 1 or 0 on write.
    ''' </summary>
    Public Property BACK() As Boolean
        Get
            If _BACK = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _BACK = 1 Else _BACK = 0
        End Set
    End Property
    ''' <summary>
    ''' The auto-size switches for partners, items and services all use the exact-1 test, so only a
    ''' stored 1 turns them on.
    ''' </summary>
    Public Property PartneriAutoVer() As Boolean
        Get
            If _PartneriAutoVer = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _PartneriAutoVer = 1 Else _PartneriAutoVer = 0
        End Set
    End Property
    Public Property PartneriAutoHor() As Boolean
        Get
            If _PartneriAutoHor = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _PartneriAutoHor = 1 Else _PartneriAutoHor = 0
        End Set
    End Property
    Public Property ArtikliAutoHor() As Boolean
        Get
            If _ArtikliAutoHor = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _ArtikliAutoHor = 1 Else _ArtikliAutoHor = 0
        End Set
    End Property
    Public Property ArtikliBojanje() As Boolean
        Get
            If _ArtikliBojanje = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _ArtikliBojanje = 1 Else _ArtikliBojanje = 0
        End Set
    End Property

    Public Property ArtikliAutoVer() As Boolean
        Get
            If _ArtikliAutoVer = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _ArtikliAutoVer = 1 Else _ArtikliAutoVer = 0
        End Set
    End Property
    Public Property UslugeAutoHor() As Boolean
        Get
            If _UslugeAutoHor = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _UslugeAutoHor = 1 Else _UslugeAutoHor = 0
        End Set
    End Property
    Public Property UslugeAutoVer() As Boolean
        Get
            If _UslugeAutoVer = 1 Then Return True
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value Then _UslugeAutoVer = 1 Else _UslugeAutoVer = 0
        End Set
    End Property
    ''' <summary>
    ''' Byte-typed, so only 0 to 255 fits; with Option Strict Off, assigning a larger Integer such
    ''' as 300 converts implicitly and throws OverflowException at the call site rather than being
    ''' clamped.
    ''' </summary>
    Public Property NumeriranjeInterval() As Byte
        Get
            Return _NumeriranjeInterval
        End Get
        Set(ByVal value As Byte)
            _NumeriranjeInterval = value
        End Set
    End Property
    ''' <summary>
    ''' Starting number stored without validation; negative values are kept.
    ''' </summary>
    Public Property NumeriranjeStart() As Integer
        Get
            Return _NumeriranjeStart
        End Get
        Set(ByVal value As Integer)
            _NumeriranjeStart = value
        End Set
    End Property
    ''' <summary>
    ''' Both backup indexes are plain integers with no bounds check against any list they may index.
    ''' </summary>
    Public Property BackupIndex() As Integer
        Get
            Return _BackupIndex
        End Get
        Set(ByVal value As Integer)
            _BackupIndex = value
        End Set
    End Property
    Public Property AutoBackupIndex() As Integer
        Get
            Return _AutoBackupIndex
        End Get
        Set(ByVal value As Integer)
            _AutoBackupIndex = value
        End Set
    End Property

    ''' <summary>
    ''' Byte-typed like NumeriranjeInterval, so out-of-range values overflow on conversion instead
    ''' of being stored.
    ''' </summary>
    Public Property NumeriranjeRacuna() As Byte
        Get
            Return _NumeriranjeRacuna
        End Get
        Set(ByVal value As Byte)
            _NumeriranjeRacuna = value
        End Set
    End Property

    ''' <summary>
    ''' Contact and bank strings are stored exactly as given, including Nothing, with no trimming or
    ''' format check.
    ''' </summary>
    Public Property Telefon() As String
        Get
            Return _Telefon
        End Get
        Set(ByVal value As String)
            _Telefon = value
        End Set
    End Property
    Public Property Ziro() As String
        Get
            Return _Ziro
        End Get
        Set(ByVal value As String)
            _Ziro = value
        End Set
    End Property
    Public Property WEB() As String
        Get
            Return _Web
        End Get
        Set(ByVal value As String)
            _Web = value
        End Set
    End Property
    Public Property Mail() As String
        Get
            Return _Mail
        End Get
        Set(ByVal value As String)
            _Mail = value
        End Set
    End Property
    Public Property Mobitel() As String
        Get
            Return _Mobitel
        End Get
        Set(ByVal value As String)
            _Mobitel = value
        End Set
    End Property
    Public Property Fax() As String
        Get
            Return _Fax
        End Get
        Set(ByVal value As String)
            _Fax = value
        End Set
    End Property
    Public Property Banka() As String
        Get
            Return _Banka
        End Get
        Set(ByVal value As String)
            _Banka = value
        End Set
    End Property
    Public Property Banka1() As String
        Get
            Return _Banka1
        End Get
        Set(ByVal value As String)
            _Banka1 = value
        End Set
    End Property
    Public Property Ziro1() As String
        Get
            Return _Ziro1
        End Get
        Set(ByVal value As String)
            _Ziro1 = value
        End Set
    End Property

    ''' <summary>
    ''' Byte mode value stored without checking which values are meaningful.
    ''' </summary>
    Public Property FarbanjeMode() As Byte
        Get
            Return _FarbanjeMode
        End Get
        Set(ByVal value As Byte)
            _FarbanjeMode = value
        End Set
    End Property
    ''' <summary>
    ''' Reminder texts are kept verbatim; an empty or Nothing text is accepted.
    ''' </summary>
    Public Property OpomenaTekstPrije() As String
        Get
            Return _OpomenaTekstPrije
        End Get
        Set(ByVal value As String)
            _OpomenaTekstPrije = value
        End Set
    End Property
    Public Property OpomenaTekstPoslije() As String
        Get
            Return _OpomenaTekstPoslije
        End Get
        Set(ByVal value As String)
            _OpomenaTekstPoslije = value
        End Set
    End Property
    Public Property OpomenaTekstPotpis() As String
        Get
            Return _OpomenaTekstPotpis
        End Get
        Set(ByVal value As String)
            _OpomenaTekstPotpis = value
        End Set
    End Property
    Public Property OpomenaNaslov() As String
        Get
            Return _OpomenaNaslov
        End Get
        Set(ByVal value As String)
            _OpomenaNaslov = value
        End Set
    End Property
    ''' <summary>
    ''' Zero-tested flag: any nonzero stored value reads True.
    ''' </summary>
    Public Property OpomenaPotpis() As Boolean
        Get
            If _OpomenaPotpis = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                _OpomenaPotpis = 1
            Else
                _OpomenaPotpis = 0
            End If

        End Set
    End Property
    Public Property OpomenaMailNaslov() As String
        Get
            Return _OpomenaMailNaslov
        End Get
        Set(ByVal value As String)
            _OpomenaMailNaslov = value
        End Set
    End Property
    Public Property OpomenaMailPoruka() As String
        Get
            Return _OpomenaMailPoruka
        End Get
        Set(ByVal value As String)
            _OpomenaMailPoruka = value
        End Set
    End Property
    ''' <summary>
    ''' Texts printed before the item lists are stored verbatim for each document type.
    ''' </summary>
    Public Property FakturaTekstPrijeArtikala() As String
        Get
            Return _FakturaTekstPrijeArtikala
        End Get
        Set(ByVal value As String)
            _FakturaTekstPrijeArtikala = value
        End Set
    End Property
    Public Property PonudaTekstPrijeArtikala() As String
        Get
            Return _PonudaTekstPrijeArtikala
        End Get
        Set(ByVal value As String)
            _PonudaTekstPrijeArtikala = value
        End Set
    End Property
    Public Property OtpremnicaTekstPrijeArtikala() As String
        Get
            Return _OtpremnicaTekstPrijeArtikala
        End Get
        Set(ByVal value As String)
            _OtpremnicaTekstPrijeArtikala = value
        End Set
    End Property
    ''' <summary>
    ''' Each assignment raises PropertyChanged, whether or not the date changed.
    ''' </summary>
    Public Property FiskalizacijaPocetakNumeracijaDatum() As Date
        Get
            Return _FiskalizacijaPocetakNumeracijaDatum
        End Get
        Set(ByVal value As Date)
            _FiskalizacijaPocetakNumeracijaDatum = value
            NotifyPropertyChanged("FiskalizacijaPocetakNumeracijaDatum")
        End Set
    End Property
    ''' <summary>
    ''' Unlike the flag properties above, these fiscalization switches return and store the field
    ''' with no 1/0 translation, and each set raises PropertyChanged.
    ''' </summary>
    Public Property FiskalizacijaPocetakNumeracijaOdJedan() As Boolean
        Get
            Return _FiskalizacijaPocetakNumeracijaOdJedan
        End Get
        Set(ByVal value As Boolean)
            _FiskalizacijaPocetakNumeracijaOdJedan = value
            NotifyPropertyChanged("FiskalizacijaPocetakNumeracijaOdJedan")
        End Set
    End Property
    Public Property FiskalizacijaNumeracijaMaloprodaja() As Boolean
        Get
            Return _FiskalizacijaNumeracijaMaloprodaja
        End Get
        Set(ByVal value As Boolean)
            _FiskalizacijaNumeracijaMaloprodaja = value
            NotifyPropertyChanged("FiskalizacijaNumeracijaMaloprodaja")
        End Set
    End Property
    Public Property FiskalizacijaNumeracijaVeleprodaja() As Boolean
        Get
            Return _FiskalizacijaNumeracijaVeleprodaja
        End Get
        Set(ByVal value As Boolean)
            _FiskalizacijaNumeracijaVeleprodaja = value
            NotifyPropertyChanged("FiskalizacijaNumeracijaVeleprodaja")
        End Set
    End Property
    Public Property FiskalizacijaNumeracijaAvans() As Boolean
        Get
            Return _FiskalizacijaNumeracijaAvans
        End Get
        Set(ByVal value As Boolean)
            _FiskalizacijaNumeracijaAvans = value
            NotifyPropertyChanged("FiskalizacijaNumeracijaAvans")
        End Set
    End Property
    ''' <summary>
    ''' Raw numeric form of the shared cash-numbering setting, passed through unchanged;
    ''' BlagajnickiZajednickoNumeriranjeBool below reads and writes the same field.
    ''' </summary>
    Public Property BlagajnickiZajednickoNumeriranje() As Integer
        Get
            Return _BlagajnickiZajednickoNumeriranje
        End Get
        Set(ByVal value As Integer)
            _BlagajnickiZajednickoNumeriranje = value
        End Set
    End Property
    ''' <summary>
    ''' Boolean view over the same field as BlagajnickiZajednickoNumeriranje. Any nonzero value
    ''' reads True, and setting it overwrites the number with 1 or 0; for example, a stored 3 reads
    ''' True and becomes 1 after this property is set to True.
    ''' </summary>
    <System.ComponentModel.Category("Opcija")> Public Property BlagajnickiZajednickoNumeriranjeBool() As Boolean
        Get
            If _BlagajnickiZajednickoNumeriranje = 0 Then Return False Else Return True
        End Get
        Set(ByVal value As Boolean)
            If value Then _BlagajnickiZajednickoNumeriranje = 1 Else _BlagajnickiZajednickoNumeriranje = 0
        End Set
    End Property
    Public Property BazaBackFormat() As Integer
        Get
            Return _BazaBackFormat
        End Get
        Set(ByVal value As Integer)
            _BazaBackFormat = value
        End Set
    End Property
    ''' <summary>
    ''' Paths are kept as given, with no existence check and no trailing separator added.
    ''' </summary>
    Public Property IzvodiPath() As String
        Get
            Return _IzvodiPath

        End Get
        Set(ByVal value As String)
            _IzvodiPath = value
        End Set
    End Property
    Public Property BackupPath() As String
        Get
            Return _BackupPath
        End Get
        Set(ByVal value As String)
            _BackupPath = value

        End Set
    End Property
    Public Property PartneriLogoPath() As String
        Get
            Return _PartneriLogoPath
        End Get
        Set(ByVal value As String)
            _PartneriLogoPath = value

        End Set
    End Property
    Public Property SpremanjePdfPath() As String
        Get
            Return _SpremanjePdfPath
        End Get
        Set(ByVal value As String)
            _SpremanjePdfPath = value

        End Set
    End Property
    Public Property Posta() As String
        Get
            Return _Posta
        End Get
        Set(ByVal value As String)
            _Posta = value
        End Set
    End Property
    ''' <summary>
    ''' Decimal line width stored with no range check.
    ''' </summary>
    Public Property OtpremnicaArtikliDodatnoCrtaSirina() As Decimal
        Get
            Return _OtpremnicaArtikliDodatnoCrtaSirina
        End Get
        Set(ByVal value As Decimal)
            _OtpremnicaArtikliDodatnoCrtaSirina = value
        End Set
    End Property
    Public Property Kontakt() As String
        Get
            Return _Kontakt
        End Get
        Set(ByVal value As String)
            _Kontakt = value
        End Set
    End Property

    ''' <summary>
    ''' Applies a saved layout string to Grid. The string is a list of entries separated by
    ''' backticks, each entry being "name~visible~width", as in
    ''' "clmNaziv~True~120`clmCijena~False~80". The two flags choose whether visibility, widths or
    ''' both are restored. Returns True when the loop finishes and False when any step throws. An
    ''' empty string skips everything and the function falls through to the default False; a Nothing
    ''' string throws before the Try is reached.
    ''' </summary>
    Public Function UcitajOpcijeGrid(ByVal Grid As DataGridView, ByVal opcije_string As String, ByVal ucitaj_sirinu As Boolean, ByVal ucitaj_vidljivo As Boolean) As Boolean
        If opcije_string.Length > 0 Then
            Try
                ' Split always yields at least one element, so the length check that follows never
                ' rejects a non-empty string.
                Dim polje() As String = opcije_string.Split("`".ToCharArray)
                If polje.Length > 0 Then
                    Dim polje_kratko() As String
                    For i As Integer = 0 To polje.Length - 1
                        polje_kratko = polje(i).Split("~".ToCharArray)
                        ' Entries with fewer than two parts, such as a trailing empty piece, are
                        ' skipped silently.
                        If polje_kratko.Length >= 2 Then
                            ' Entries for the clmValuta column are ignored, matching
                            ' SpremiOpcijeGrid, which never writes that column.
                            If polje_kratko(0) <> "clmValuta" Then
                                ' Visibility is restored only when the column's AutoSizeMode is
                                ' not None, the same condition SpremiOpcijeGrid uses to decide
                                ' which columns it writes. A column name not present in the grid
                                ' gives Nothing from the name indexer, which throws and lands in
                                ' the Catch.
                                If ucitaj_vidljivo = True Then If Grid.Columns(polje_kratko(0)).AutoSizeMode <> Windows.Forms.DataGridViewAutoSizeColumnMode.None Then Grid.Columns(polje_kratko(0)).Visible = Boolean.Parse(polje_kratko(1))
                                ' Width is restored only when the column does not auto-size to
                                ' AllCells, because such a column recomputes its width from its
                                ' contents. CInt turns the saved text, such as "120", back into
                                ' pixels.
                                If ucitaj_sirinu = True Then If Grid.Columns(polje_kratko(0)).AutoSizeMode <> Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells Then Grid.Columns(polje_kratko(0)).Width = CInt(polje_kratko(2))
                            End If
                        End If
                    Next
                    Return True
                End If
            Catch ex As Exception
                ' Any failure part way through returns False, but columns already changed earlier
                ' in the loop keep their new visibility and width.
                Return False
            End Try
        End If
    End Function
    ''' <summary>
    ''' Builds the layout string that UcitajOpcijeGrid reads, one "name~visible~width" entry per
    ''' eligible column, joined by backticks. With two eligible columns it yields, for example,
    ''' "clmNaziv~True~120`clmCijena~False~80". Column names must not contain a backtick or tilde,
    ''' or the loader splits them wrongly.
    ''' </summary>
    Public Function SpremiOpcijeGrid(ByVal Grid As DataGridView) As String
        Dim rez As String = String.Empty
        Try
            For i As Integer = 0 To Grid.Columns.Count - 1
                ' Columns with AutoSizeMode None are left out of the string.
                If Grid.Columns(i).AutoSizeMode <> Windows.Forms.DataGridViewAutoSizeColumnMode.None Then
                    If Grid.Columns(i).Name <> "clmValuta" Then
                        ' The separator is added only before the second and later entries, so the
                        ' result never starts or ends with a backtick.
                        If rez.Length > 0 Then rez += "`"
                        ' Visible.ToString produces "True" or "False", which Boolean.Parse in the
                        ' loader accepts, and the width is written as a plain integer for CInt to
                        ' read back.
                        rez += Grid.Columns(i).Name + "~" + Grid.Columns(i).Visible.ToString + "~" + Grid.Columns(i).Width.ToString
                    End If
                End If
            Next
            Return rez
        Catch ex As Exception
            ' On any exception the partial result is dropped and an empty string is returned,
            ' which UcitajOpcijeGrid then treats as nothing to load and answers with False.
            Return String.Empty
        End Try
    End Function
End Class
