' Stores one part of the PrintOptions settings: saved grid layouts and column visibility, grid
' sort state, numeric report switches, company identity text for printed documents, and the look
' of printed invoices (colours, fonts, separator lines, spacing, footer items, titles and
' business-unit labels). Nearly every property is a thin wrapper that reads and writes one private
' field with no validation, so whatever a caller assigns is exactly what the next reader gets
' back. Yes/no options keep their state in numeric fields as 1 or 0 and convert in the accessors,
' but the getters do not all agree on which stored numbers count as True. Only two setters here
' hand a name to NotifyPropertyChanged, and FakturaMargine reaches that call indirectly by
' assigning NotFakturaMargine, so the order of those two setters matters.
Option Strict Off
Option Explicit On
Imports System.Xml.Serialization
Imports System.ComponentModel

Partial Public Class PrintOptions
    Implements INotifyPropertyChanged

#Region "---Grid velicina container/sirine kolona"

    ''' <summary>
    ''' The setter keeps the string exactly as given and the getter returns it unchanged; nothing
    ''' here parses, trims or checks its format, so a Nothing or malformed value is stored and
    ''' handed back, and the code that applies it to a grid must cope. Most grids in this region
    ''' follow the same pattern with up to three strings each: one for the whole grid, one for
    ''' column widths and one for column visibility.
    ''' </summary>
    Public Property UlazniRacuniGrid() As String
        Get
            Return _UlazniRacuniGrid
        End Get
        Set(ByVal Value As String)
            _UlazniRacuniGrid = Value
        End Set
    End Property

    ''' <summary>
    ''' The incoming-invoice grid pairs this visibility string only with UlazniRacuniGrid; among
    ''' these properties it has no SirineKolona counterpart, unlike most of the grids below.
    ''' </summary>
    Public Property UlazniRacuniGridKolonaVidljive() As String
        Get
            Return _UlazniRacuniGridKolonaVidljive
        End Get
        Set(ByVal Value As String)
            _UlazniRacuniGridKolonaVidljive = Value
        End Set
    End Property

    ''' <summary>
    ''' The property name ends in SirineKolona while its field ends in KolonaSirine; the same swap
    ''' holds for every SirineKolona property in this region, so searching for the property name
    ''' will not turn up the field.
    ''' </summary>
    Public Property DostavniceDobavljacaGridSirineKolona() As String
        Get
            Return _DostavniceDobavljacaGridKolonaSirine
        End Get
        Set(ByVal Value As String)
            _DostavniceDobavljacaGridKolonaSirine = Value
        End Set
    End Property

    Public Property DostavniceDobavljacaGrid() As String
        Get
            Return _DostavniceDobavljacaGrid
        End Get
        Set(ByVal Value As String)
            _DostavniceDobavljacaGrid = Value
        End Set
    End Property

    Public Property DostavniceDobavljacaGridKolonaVidljive() As String
        Get
            Return _DostavniceDobavljacaGridKolonaVidljive
        End Get
        Set(ByVal Value As String)
            _DostavniceDobavljacaGridKolonaVidljive = Value
        End Set
    End Property

    ''' <summary>
    ''' Widths, layout and visibility for this grid are three independent strings; each setter
    ''' changes only its own field, so keeping them consistent with one another (for example a width
    ''' list that still fits the visible columns) is up to the caller.
    ''' </summary>
    Public Property NarudzbeniceGridSirineKolona() As String
        Get
            Return _NarudzbeniceGridKolonaSirine
        End Get
        Set(ByVal Value As String)
            _NarudzbeniceGridKolonaSirine = Value
        End Set
    End Property

    Public Property NarudzbeniceGrid() As String
        Get
            Return _NarudzbeniceGrid
        End Get
        Set(ByVal Value As String)
            _NarudzbeniceGrid = Value
        End Set
    End Property

    Public Property NarudzbeniceGridKolonaVidljive() As String
        Get
            Return _NarudzbeniceGridKolonaVidljive
        End Get
        Set(ByVal Value As String)
            _NarudzbeniceGridKolonaVidljive = Value
        End Set
    End Property

    ''' <summary>
    ''' The customer-return grid has the same three strings as the other grids, only declared in a
    ''' different order; each accessor touches nothing but its own field.
    ''' </summary>
    Public Property PovratniceKupcaGridSirineKolona() As String
        Get
            Return _PovratniceKupcaGridKolonaSirine
        End Get
        Set(ByVal Value As String)
            _PovratniceKupcaGridKolonaSirine = Value
        End Set
    End Property

    Public Property PovratniceKupcaGridKolonaVidljive() As String
        Get
            Return _PovratniceKupcaGridKolonaVidljive
        End Get
        Set(ByVal Value As String)
            _PovratniceKupcaGridKolonaVidljive = Value
        End Set
    End Property

    Public Property PovratniceKupcaGrid() As String
        Get
            Return _PovratniceKupcaGrid
        End Get
        Set(ByVal Value As String)
            _PovratniceKupcaGrid = Value
        End Set
    End Property

    ''' <summary>
    ''' Supplier-return settings mirror the customer-return ones field for field but are stored
    ''' separately, so changing one grid's layout never changes the other's.
    ''' </summary>
    Public Property PovratniceDobavljacuGridSirineKolona() As String
        Get
            Return _PovratniceDobavljacuGridKolonaSirine
        End Get
        Set(ByVal Value As String)
            _PovratniceDobavljacuGridKolonaSirine = Value
        End Set
    End Property

    Public Property PovratniceDobavljacuGridKolonaVidljive() As String
        Get
            Return _PovratniceDobavljacuGridKolonaVidljive
        End Get
        Set(ByVal Value As String)
            _PovratniceDobavljacuGridKolonaVidljive = Value
        End Set
    End Property

    Public Property PovratniceDobavljacuGrid() As String
        Get
            Return _PovratniceDobavljacuGrid
        End Get
        Set(ByVal Value As String)
            _PovratniceDobavljacuGrid = Value
        End Set
    End Property

    ''' <summary>
    ''' Same three-string layout for the services grid; an empty string is stored as is, with no
    ''' default substituted here.
    ''' </summary>
    Public Property UslugeGridSirineKolona() As String
        Get
            Return _UslugeGridKolonaSirine
        End Get
        Set(ByVal Value As String)
            _UslugeGridKolonaSirine = Value
        End Set
    End Property

    Public Property UslugeGridKolonaVidljive() As String
        Get
            Return _UslugeGridKolonaVidljive
        End Get
        Set(ByVal Value As String)
            _UslugeGridKolonaVidljive = Value
        End Set
    End Property

    Public Property UslugeGrid() As String
        Get
            Return _UslugeGrid
        End Get
        Set(ByVal Value As String)
            _UslugeGrid = Value
        End Set
    End Property

    ''' <summary>
    ''' Same three-string layout for the articles grid, each string kept and returned verbatim.
    ''' </summary>
    Public Property ArtikliGridSirineKolona() As String
        Get
            Return _ArtikliGridKolonaSirine
        End Get
        Set(ByVal Value As String)
            _ArtikliGridKolonaSirine = Value
        End Set
    End Property

    Public Property ArtikliGridKolonaVidljive() As String
        Get
            Return _ArtikliGridKolonaVidljive
        End Get
        Set(ByVal Value As String)
            _ArtikliGridKolonaVidljive = Value
        End Set
    End Property

    Public Property ArtikliGrid() As String
        Get
            Return _ArtikliGrid
        End Get
        Set(ByVal Value As String)
            _ArtikliGrid = Value
        End Set
    End Property

    ''' <summary>
    ''' Partner grid widths, stored as given; the visibility and whole-grid strings for this grid
    ''' follow after the product-code pair.
    ''' </summary>
    Public Property PartneriGridSirineKolona() As String
        Get
            Return _PartneriGridKolonaSirine
        End Get
        Set(ByVal Value As String)
            _PartneriGridKolonaSirine = Value
        End Set
    End Property

    ''' <summary>
    ''' The product-code settings omit the word Grid from both property and field names and have no
    ''' whole-grid string, only this visibility string and the widths below.
    ''' </summary>
    Public Property SifreProizvodaKolonaVidljive() As String
        Get
            Return _SifreProizvodaKolonaVidljive
        End Get
        Set(ByVal Value As String)
            _SifreProizvodaKolonaVidljive = Value
        End Set
    End Property

    Public Property SifreProizvodaSirineKolona() As String
        Get
            Return _SifreProizvodaKolonaSirine
        End Get
        Set(ByVal Value As String)
            _SifreProizvodaKolonaSirine = Value
        End Set
    End Property

    Public Property PartneriGridKolonaVidljive() As String
        Get
            Return _PartneriGridKolonaVidljive
        End Get
        Set(ByVal Value As String)
            _PartneriGridKolonaVidljive = Value
        End Set
    End Property

    Public Property PartneriGrid() As String
        Get
            Return _PartneriGrid
        End Get
        Set(ByVal Value As String)
            _PartneriGrid = Value
        End Set
    End Property

#End Region

#Region "---Veličina - pozicija na koloni po kojoj je sortiran Gird"

    ''' <summary>
    ''' Sort state is kept as Byte, so each column position and direction must fit 0 to 255 and
    ''' cannot be negative. Most screens have a SortKolona and a SortDirection pair; neither setter
    ''' checks the value against the grid's actual column count, so a stale position survives after
    ''' columns are removed and must be range-checked where it is applied.
    ''' </summary>
    Public Property UlazniRacuniSortKolona() As Byte
        Get
            Return _UlazniRacuniSortKolona
        End Get
        Set(ByVal Value As Byte)
            _UlazniRacuniSortKolona = Value
        End Set
    End Property

    ''' <summary>
    ''' Direction and column are separate bytes; setting one neither resets nor validates the other,
    ''' so restoring a sort means reading both.
    ''' </summary>
    Public Property DostavniceDobavljacaSortDirection() As Byte
        Get
            Return _DostavniceDobavljacaSortDirection
        End Get
        Set(ByVal Value As Byte)
            _DostavniceDobavljacaSortDirection = Value
        End Set
    End Property

    Public Property DostavniceDobavljacaSortKolona() As Byte
        Get
            Return _DostavniceDobavljacaSortKolona
        End Get
        Set(ByVal Value As Byte)
            _DostavniceDobavljacaSortKolona = Value
        End Set
    End Property

    Public Property UlazniRacuniSortDirection() As Byte
        Get
            Return _UlazniRacuniSortDirection
        End Get
        Set(ByVal Value As Byte)
            _UlazniRacuniSortDirection = Value
        End Set
    End Property

    ''' <summary>
    ''' Delivery-note sort pair; like the others it stores any byte unchanged, including 0.
    ''' </summary>
    Public Property OtpremniceSortKolona() As Byte
        Get
            Return _OtpremniceSortKolona
        End Get
        Set(ByVal Value As Byte)
            _OtpremniceSortKolona = Value
        End Set
    End Property

    Public Property OtpremniceSortDirection() As Byte
        Get
            Return _OtpremniceSortDirection
        End Get
        Set(ByVal Value As Byte)
            _OtpremniceSortDirection = Value
        End Set
    End Property

    Public Property NarudzbeniceSortKolona() As Byte
        Get
            Return _NarudzbeniceSortKolona
        End Get
        Set(ByVal Value As Byte)
            _NarudzbeniceSortKolona = Value
        End Set
    End Property

    Public Property NarudzbeniceSortDirection() As Byte
        Get
            Return _NarudzbeniceSortDirection
        End Get
        Set(ByVal Value As Byte)
            _NarudzbeniceSortDirection = Value
        End Set
    End Property

    ''' <summary>
    ''' Offer sort pair, independent of the invoice pair below even though both are plain bytes.
    ''' </summary>
    Public Property PonudeSortKolona() As Byte
        Get
            Return _PonudeSortKolona
        End Get
        Set(ByVal Value As Byte)
            _PonudeSortKolona = Value
        End Set
    End Property

    Public Property PonudeSortDirection() As Byte
        Get
            Return _PonudeSortDirection
        End Get
        Set(ByVal Value As Byte)
            _PonudeSortDirection = Value
        End Set
    End Property

    Public Property FaktureSortKolona() As Byte
        Get
            Return _FaktureSortKolona
        End Get
        Set(ByVal Value As Byte)
            _FaktureSortKolona = Value
        End Set
    End Property

    Public Property FaktureSortDirection() As Byte
        Get
            Return _FaktureSortDirection
        End Get
        Set(ByVal Value As Byte)
            _FaktureSortDirection = Value
        End Set
    End Property

    ''' <summary>
    ''' From here the setters name their parameter value in lower case; VB is case-insensitive, so
    ''' this changes nothing about how they behave.
    ''' </summary>
    Public Property ArtikliSortKolona() As Byte
        Get
            Return _ArtikliSortKolona
        End Get
        Set(ByVal value As Byte)
            _ArtikliSortKolona = value
        End Set
    End Property

    Public Property UslugeSortKolona() As Byte
        Get
            Return _UslugeSortKolona
        End Get
        Set(ByVal value As Byte)
            _UslugeSortKolona = value
        End Set
    End Property

    Public Property ArtikliSortDirection() As Byte
        Get
            Return _ArtikliSortDirection
        End Get
        Set(ByVal value As Byte)
            _ArtikliSortDirection = value
        End Set
    End Property

    Public Property UslugeSortDirection() As Byte
        Get
            Return _UslugeSortDirection
        End Get
        Set(ByVal value As Byte)
            _UslugeSortDirection = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' These column and mode settings are Integer rather than Byte, so they accept negatives and
    ''' numbers above 255; nothing in these accessors limits them to a range.
    ''' </summary>
    Public Property FaktureKolonaRazlika() As Integer
        Get
            Return _FaktureKolonaRazlika
        End Get
        Set(ByVal Value As Integer)
            _FaktureKolonaRazlika = Value
        End Set
    End Property

    Public Property FaktureKolonaPlaceno() As Integer
        Get
            Return _FaktureKolonaPlaceno
        End Get
        Set(ByVal Value As Integer)
            _FaktureKolonaPlaceno = Value
        End Set
    End Property

    ''' <summary>
    ''' The incoming-invoice column settings are separate fields from the outgoing FaktureKolona
    ''' ones above, so each side is configured on its own.
    ''' </summary>
    Public Property UlazneFaktureKolonaRazlika() As Integer
        Get
            Return _UlazneFaktureKolonaRazlika
        End Get
        Set(ByVal Value As Integer)
            _UlazneFaktureKolonaRazlika = Value
        End Set
    End Property

    Public Property UlazneFaktureKolonaPlaceno() As Integer
        Get
            Return _UlazneFaktureKolonaPlaceno
        End Get
        Set(ByVal Value As Integer)
            _UlazneFaktureKolonaPlaceno = Value
        End Set
    End Property

    Public Property UlazneFaktureKolonaProdaja() As Integer
        Get
            Return _UlazneFaktureKolonaProdaja
        End Get
        Set(ByVal Value As Integer)
            _UlazneFaktureKolonaProdaja = Value
        End Set
    End Property

    ''' <summary>
    ''' A plain Integer switch with no Boolean view here, unlike PlacanjeDetaljno below, so callers
    ''' read and compare the number themselves.
    ''' </summary>
    Public Property PlacanjeUlazneDetaljno() As Integer
        Get
            Return _PlacanjeUlazneDetaljno
        End Get
        Set(ByVal Value As Integer)
            _PlacanjeUlazneDetaljno = Value
        End Set
    End Property

    ''' <summary>
    ''' FaktureSustav and DostavniceSustav are stored Integers with no mapping to named values in
    ''' this class; any number is accepted.
    ''' </summary>
    Public Property FaktureSustav() As Integer
        Get
            Return _FaktureSustav
        End Get
        Set(ByVal Value As Integer)
            _FaktureSustav = Value
        End Set
    End Property

    Public Property DostavniceSustav() As Integer
        Get
            Return _DostavniceSustav
        End Get
        Set(ByVal Value As Integer)
            _DostavniceSustav = Value
        End Set
    End Property

    ''' <summary>
    ''' Shares its field with PlacanjeDetaljnoBool: assigning 5 here stores 5, after which
    ''' PlacanjeDetaljnoBool reads True, and any later assignment through PlacanjeDetaljnoBool
    ''' overwrites the field with 0 or 1, so the 5 is lost.
    ''' </summary>
    Public Property PlacanjeDetaljno() As Integer
        Get
            Return _PlacanjeDetaljno
        End Get
        Set(ByVal Value As Integer)
            _PlacanjeDetaljno = Value
        End Set
    End Property

    ''' <summary>
    ''' The Category attribute from System.ComponentModel groups this property under Opcija when it
    ''' is shown in a PropertyGrid; it is the only property in this file that carries one.
    ''' </summary>
    <System.ComponentModel.Category("Opcija")> _
    Public Property PlacanjeDetaljnoBool() As Boolean
        Get
            ' Any nonzero stored number, including a negative one, reads as True; only exactly 0
            ' reads False.
            If _PlacanjeDetaljno = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' Writes only 0 or 1, so after any Boolean assignment the Integer view
            ' PlacanjeDetaljno returns one of those two values.
            If Value = True Then
                _PlacanjeDetaljno = 1
            Else
                _PlacanjeDetaljno = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Free text kept verbatim; an empty string or Nothing is stored and returned without
    ''' substitution.
    ''' </summary>
    Public Property DodajUArtikalNazivTekst() As String
        Get
            Return _DodajUArtikalNazivTekst
        End Get
        Set(ByVal Value As String)
            _DodajUArtikalNazivTekst = Value
        End Set
    End Property

    ' IBAN, SWIFT i Devizni račun potrebno definisati u Opcijama jer je potrebno voditi 
    ' dva računa pod istim matičnim brojem - IBAN, SWIFT, Devizni račun, 
    Public Property SWIFT() As String
        Get
            Return _SWIFT
        End Get
        Set(ByVal Value As String)
            _SWIFT = Value
        End Set
    End Property

    ''' <summary>
    ''' The company-identity strings from here through IBAN1 are stored verbatim; none of the
    ''' setters checks the format of identification numbers, tax IDs or account codes, so any
    ''' validation has to happen before they are assigned.
    ''' </summary>
    Public Property OdgovornaOsoba() As String
        Get
            Return _OdgovornaOsoba
        End Get
        Set(ByVal Value As String)
            _OdgovornaOsoba = Value
        End Set
    End Property

    Public Property PDV_ID() As String
        Get
            Return _PDV_ID
        End Get
        Set(ByVal Value As String)
            _PDV_ID = Value
        End Set
    End Property

    Public Property TemeljniKapital() As String
        Get
            Return _TemeljniKapital
        End Get
        Set(ByVal Value As String)
            _TemeljniKapital = Value
        End Set
    End Property

    Public Property MBS() As String
        Get
            Return _MBS
        End Get
        Set(ByVal Value As String)
            _MBS = Value
        End Set
    End Property

    Public Property OIB() As String
        Get
            Return _OIB
        End Get
        Set(ByVal Value As String)
            _OIB = Value
        End Set
    End Property

    Public Property MB() As String
        Get
            Return _MB
        End Get
        Set(ByVal Value As String)
            _MB = Value
        End Set
    End Property

    Public Property Dodatno() As String
        Get
            Return _Dodatno
        End Get
        Set(ByVal Value As String)
            _Dodatno = Value
        End Set
    End Property

    ''' <summary>
    ''' Dodatno and Dodatno1 are two independent free-text fields; setting one leaves the other
    ''' untouched.
    ''' </summary>
    Public Property Dodatno1() As String
        Get
            Return _Dodatno1
        End Get
        Set(ByVal Value As String)
            _Dodatno1 = Value
        End Set
    End Property

    Public Property Sjediste() As String
        Get
            Return _Sjediste
        End Get
        Set(ByVal Value As String)
            _Sjediste = Value
        End Set
    End Property

    Public Property Drzava() As String
        Get
            Return _Drzava
        End Get
        Set(ByVal Value As String)
            _Drzava = Value
        End Set
    End Property

    Public Property Adresa() As String
        Get
            Return _Adresa
        End Get
        Set(ByVal Value As String)
            _Adresa = Value
        End Set
    End Property

    Public Property DevizniRacun() As String
        Get
            Return _DevizniRacun
        End Get
        Set(ByVal Value As String)
            _DevizniRacun = Value
        End Set
    End Property

    Public Property IBAN() As String
        Get
            Return _IBAN
        End Get
        Set(ByVal Value As String)
            _IBAN = Value
        End Set
    End Property

    ''' <summary>
    ''' IBAN1 is a second account string beside IBAN; nothing in these accessors links the two or
    ''' decides which one ends up on a document.
    ''' </summary>
    Public Property IBAN1() As String
        Get
            Return _IBAN1
        End Get
        Set(ByVal Value As String)
            _IBAN1 = Value
        End Set
    End Property

    ''' <summary>
    ''' The stored flag is inverted: setting True writes 0 and setting False writes 1. The getter
    ''' treats exactly 0 as True and every other number, such as 1 or 2, as False, so a field that
    ''' holds 0 reports True even if this setter was never called.
    ''' </summary>
    Public Property ToolStripDockDesno() As Boolean
        Get
            If _ToolStripDockDesno = 0 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _ToolStripDockDesno = 0
            Else
                _ToolStripDockDesno = 1
            End If
        End Set
    End Property

    ''' <summary>
    ''' Normal polarity, unlike ToolStripDockDesno just above: 0 reads False and any other number
    ''' reads True, while the setter writes only 0 or 1.
    ''' </summary>
    Public Property AutoZatvaranjePanela() As Boolean
        Get
            If _AutoZatvaranjePanela = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _AutoZatvaranjePanela = 1
            Else
                _AutoZatvaranjePanela = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same 0-is-False rule; a stored 3 reads True, and assigning True back stores 1.
    ''' </summary>
    Public Property PartneriDetailView() As Boolean
        Get
            If _PartneriDetailView = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _PartneriDetailView = 1
            Else
                _PartneriDetailView = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Kept as a Byte rather than a Boolean, so more than two orderings can be represented; the
    ''' accessors pass the number through without any range check.
    ''' </summary>
    Public Property FakturaRedosljedNazivSifra() As Byte
        Get
            Return _FakturaRedosljedNazivSifra
        End Get
        Set(ByVal Value As Byte)
            _FakturaRedosljedNazivSifra = Value
        End Set
    End Property

    ''' <summary>
    ''' This switch and the FakturaInozemni switches below all use the rule where any nonzero number
    ''' reads True; each has its own field, so turning one off does not affect the others.
    ''' </summary>
    Public Property FakturaIspisSlovima() As Boolean
        Get
            If _FakturaIspisSlovima = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _FakturaIspisSlovima = 1
            Else
                _FakturaIspisSlovima = 0
            End If
        End Set
    End Property

    Public Property FakturaInozemniIspisSlovima() As Boolean
        Get
            If _FakturaInozemniIspisSlovima = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _FakturaInozemniIspisSlovima = 1
            Else
                _FakturaInozemniIspisSlovima = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Only a yes/no switch; the SWIFT text itself lives in the SWIFT property, which this setter
    ''' neither reads nor changes. The same holds for the IBAN and DevizniRacun switches that
    ''' follow.
    ''' </summary>
    Public Property FakturaInozemniSWIFT() As Boolean
        Get
            If _FakturaInozemniSWIFT = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _FakturaInozemniSWIFT = 1
            Else
                _FakturaInozemniSWIFT = 0
            End If
        End Set
    End Property

    Public Property FakturaInozemniIBAN() As Boolean
        Get
            If _FakturaInozemniIBAN = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _FakturaInozemniIBAN = 1
            Else
                _FakturaInozemniIBAN = 0
            End If
        End Set
    End Property

    Public Property FakturaInozemniDevizniRacun() As Boolean
        Get
            If _FakturaInozemniDevizniRacun = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _FakturaInozemniDevizniRacun = 1
            Else
                _FakturaInozemniDevizniRacun = 0
            End If
        End Set
    End Property

    Public Property FakturaInozemniTecaj() As Boolean
        Get
            If _FakturaInozemniTecaj = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _FakturaInozemniTecaj = 1
            Else
                _FakturaInozemniTecaj = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Besides storing 0 or 1, the setter assigns NotFakturaMargine so that the inverse property's
    ''' name reaches NotifyPropertyChanged; this setter never passes the name FakturaMargine itself,
    ''' so only listeners watching the inverse name are told of the change.
    ''' </summary>
    Public Property FakturaMargine() As Boolean
        Get
            If _FakturaMargine = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _FakturaMargine = 1
            Else
                _FakturaMargine = 0
            End If
            ' The True assigned here is ignored by NotFakturaMargine's setter; the assignment
            ' exists only to run that setter's notification, so it must come after the field is
            ' written, or anyone reading the inverse during the notification would see the old
            ' margin state.
            NotFakturaMargine = True
        End Set
    End Property

    ''' <summary>
    ''' Has no field of its own: the getter derives its value from FakturaMargine, so it reads True
    ''' when the margin flag holds 0 and False when it holds 1 or any other nonzero number.
    ''' </summary>
    Public Property NotFakturaMargine() As Boolean
        Get
            Return Not FakturaMargine
        End Get
        Set(ByVal Value As Boolean)
            ' Value is discarded, so assigning False here from outside does not switch margins on;
            ' the setter only passes the property name to NotifyPropertyChanged.
            NotifyPropertyChanged("NotFakturaMargine")
        End Set
    End Property

    ''' <summary>
    ''' Colours are stored as given; Color is a structure, so the getter returns a copy, and
    ''' changing that copy does not alter the stored option.
    ''' </summary>
    Public Property BojaDostavnice() As Color
        Get
            Return _BojaDostavnice
        End Get
        Set(ByVal Value As Color)
            _BojaDostavnice = Value
        End Set
    End Property

    Public Property BojaStorno() As Color
        Get
            Return _BojaStorno
        End Get
        Set(ByVal Value As Color)
            _BojaStorno = Value
        End Set
    End Property

    ''' <summary>
    ''' The F-suffixed colours form a second set beside the unsuffixed ones for Dostavnice, Storno,
    ''' Periodicni, Inozemni and Rate; each is a separate field, so setting one member of a pair
    ''' leaves its partner unchanged.
    ''' </summary>
    Public Property BojaStornoF() As Color
        Get
            Return _BojaStornoF
        End Get
        Set(ByVal Value As Color)
            _BojaStornoF = Value
        End Set
    End Property

#Region "----Boje na ekranu fakture"
    ''' <summary>
    ''' Colour pairs used on the invoice screen, stored and returned verbatim with no defaulting of
    ''' an empty Color.
    ''' </summary>
    Public Property BojaPeriodicni() As Color
        Get
            Return _BojaPeriodicni
        End Get
        Set(ByVal Value As Color)
            _BojaPeriodicni = Value
        End Set
    End Property

    Public Property BojaInozemni() As Color
        Get
            Return _BojaInozemni
        End Get
        Set(ByVal Value As Color)
            _BojaInozemni = Value
        End Set
    End Property

    Public Property BojaRate() As Color
        Get
            Return _BojaRate
        End Get
        Set(ByVal Value As Color)
            _BojaRate = Value
        End Set
    End Property

    Public Property BojaDostavniceF() As Color
        Get
            Return _BojaDostavniceF
        End Get
        Set(ByVal Value As Color)
            _BojaDostavniceF = Value
        End Set
    End Property

    Public Property BojaPeriodicniF() As Color
        Get
            Return _BojaPeriodicniF
        End Get
        Set(ByVal Value As Color)
            _BojaPeriodicniF = Value
        End Set
    End Property

    Public Property BojaInozemniF() As Color
        Get
            Return _BojaInozemniF
        End Get
        Set(ByVal Value As Color)
            _BojaInozemniF = Value
        End Set
    End Property

    Public Property BojaRateF() As Color
        Get
            Return _BojaRateF
        End Get
        Set(ByVal Value As Color)
            _BojaRateF = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Uses a greater-than-zero test, so a stored negative number reads False here, whereas the
    ''' getters written as "= 0 Then Return False" would read the same number as True; positive
    ''' numbers such as 2 read True.
    ''' </summary>
    Public Property FakturaTesktIspredDatumaBool() As Boolean
        Get
            Return _FakturaTesktIspredDatumaBool > 0
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _FakturaTesktIspredDatumaBool = 1 Else _FakturaTesktIspredDatumaBool = 0
        End Set
    End Property

    ''' <summary>
    ''' The text is kept whatever the Boolean switch above says; turning that switch off leaves this
    ''' string intact for when it is turned back on.
    ''' </summary>
    Public Property FakturaTesktIspredDatuma() As String
        Get
            Return _FakturaTesktIspredDatuma
        End Get
        Set(ByVal Value As String)
            _FakturaTesktIspredDatuma = Value
        End Set
    End Property

    ''' <summary>
    ''' Same greater-than-zero rule as the text switch above, and a separate field from the offer
    ''' variant below, so tax recapitulation is switched for invoices and offers independently.
    ''' </summary>
    Public Property IspisRekapitulacijaPoreza() As Boolean
        Get
            Return _IspisRekapitulacijaPoreza > 0
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _IspisRekapitulacijaPoreza = 1 Else _IspisRekapitulacijaPoreza = 0
        End Set
    End Property

    Public Property IspisRekapitulacijaPorezaPonude() As Boolean
        Get
            Return _IspisRekapitulacijaPorezaPonude > 0
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _IspisRekapitulacijaPorezaPonude = 1 Else _IspisRekapitulacijaPorezaPonude = 0
        End Set
    End Property

    ''' <summary>
    ''' Retail-style invoicing and the advance-payment variant below are separate flags; setting one
    ''' never changes the other.
    ''' </summary>
    Public Property FakturaMaloprodajniNacin() As Boolean
        Get
            If _FakturaMaloprodajniNacin = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _FakturaMaloprodajniNacin = 1
            Else
                _FakturaMaloprodajniNacin = 0
            End If
        End Set
    End Property

    Public Property FakturaPredujamMaloprodajniNacin() As Boolean
        Get
            If _FakturaPredujamMaloprodajniNacin = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _FakturaPredujamMaloprodajniNacin = 1
            Else
                _FakturaPredujamMaloprodajniNacin = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Excel purchase-price switch and the method switch below have separate fields; turning
    ''' this one off leaves the method flag as it was, so it still applies if this is turned back
    ''' on.
    ''' </summary>
    Public Property FakturaNabCijenaExcel() As Boolean
        Get
            If _FakturaNabCijenaExcel = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _FakturaNabCijenaExcel = 1
            Else
                _FakturaNabCijenaExcel = 0
            End If
        End Set
    End Property

    Public Property FakturaNabCijenaExcelMetoda() As Boolean
        Get
            If _FakturaNabCijenaExcelMetoda = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _FakturaNabCijenaExcelMetoda = 1
            Else
                _FakturaNabCijenaExcelMetoda = 0
            End If
        End Set
    End Property

    Public Property FakturaArtikliDodatnoCrta() As Boolean
        Get
            If _FakturaArtikliDodatnoCrta = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _FakturaArtikliDodatnoCrta = 1
            Else
                _FakturaArtikliDodatnoCrta = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same nonzero-is-True rule; the setter writes only 0 or 1.
    ''' </summary>
    Public Property FakturaNaslovValutaPlacanja() As Boolean
        Get
            If _FakturaNaslovValutaPlacanja = 0 Then Return False
            Return True
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _FakturaNaslovValutaPlacanja = 1
            Else
                _FakturaNaslovValutaPlacanja = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' The lower-case font refers to the same type as Font because VB ignores case. Font is a
    ''' class, so the getter returns the very object that was stored rather than a copy, and
    ''' disposing the returned Font disposes the one this option holds.
    ''' </summary>
    Public Property FakturaFontNaslov() As font
        Get
            Return _FakturaFontNaslov
        End Get
        Set(ByVal Value As font)
            _FakturaFontNaslov = Value
        End Set
    End Property

    Public Property FakturaBojaNaslov() As Color
        Get
            Return _FakturaBojaNaslov
        End Get
        Set(ByVal Value As Color)
            _FakturaBojaNaslov = Value
        End Set
    End Property

    ''' <summary>
    ''' Line width is an Integer with no range check; zero or a negative number is stored as is, and
    ''' whatever draws the line has to deal with it.
    ''' </summary>
    Public Property FakturaHeaderLinijaIspodWidth() As Integer
        Get
            Return _FakturaHeaderLinijaIspodWidth
        End Get
        Set(ByVal Value As Integer)
            _FakturaHeaderLinijaIspodWidth = Value
        End Set
    End Property

    ''' <summary>
    ''' Width and colour are kept even while the line flag is off; the flag setter below does not
    ''' touch them.
    ''' </summary>
    Public Property FakturaHeaderLinijaIspodBoja() As Color
        Get
            Return _FakturaHeaderLinijaIspodBoja
        End Get
        Set(ByVal Value As Color)
            _FakturaHeaderLinijaIspodBoja = Value
        End Set
    End Property

    ''' <summary>
    ''' From here to the end of the file every Boolean getter tests for exactly 1: a stored 2 or -1
    ''' reads False, which differs from the nonzero rule used by FakturaMargine and its neighbours.
    ''' Each of these setters writes only 0 or 1, so a value set through the property always reads
    ''' back the same.
    ''' </summary>
    Public Property FakturaHeaderLinijaIspod() As Boolean
        Get
            If _FakturaHeaderLinijaIspod = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _FakturaHeaderLinijaIspod = 1
            Else
                _FakturaHeaderLinijaIspod = 0
            End If
        End Set
    End Property

    Public Property FakturaFooterLinijaIznadWidth() As Integer
        Get
            Return _FakturaFooterLinijaIznadWidth
        End Get
        Set(ByVal Value As Integer)
            _FakturaFooterLinijaIznadWidth = Value
        End Set
    End Property

    Public Property FakturaFooterLinijaIznadBoja() As Color
        Get
            Return _FakturaFooterLinijaIznadBoja
        End Get
        Set(ByVal Value As Color)
            _FakturaFooterLinijaIznadBoja = Value
        End Set
    End Property

    ''' <summary>
    ''' Footer-line flag with the same exactly-1 rule; its width and colour above stay stored even
    ''' when the line is switched off.
    ''' </summary>
    Public Property FakturaFooterLinijaIznad() As Boolean
        Get
            If _FakturaFooterLinijaIznad = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _FakturaFooterLinijaIznad = 1
            Else
                _FakturaFooterLinijaIznad = 0
            End If
        End Set
    End Property

    Public Property SjedisteDatumRacun() As Boolean
        Get
            If _SjedisteDatumRacun = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                _SjedisteDatumRacun = 1
            Else
                _SjedisteDatumRacun = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Alignment is kept as a plain Integer; this class does not restrict it to any set of codes,
    ''' so any number is stored.
    ''' </summary>
    Public Property FakturaPrimateljAlajn() As Integer
        Get
            Return _FakturaPrimateljAlajn
        End Get
        Set(ByVal Value As Integer)
            _FakturaPrimateljAlajn = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes _FakturaFooterAlign, spelled differently from the property name; the same
    ''' holds for FakturaFooterDodatniTekstAlajn, while FakturaPrimateljAlajn and FakturaR1Alajn use
    ''' Alajn in both property and field.
    ''' </summary>
    Public Property FakturaFooterAlajn() As Integer
        Get
            Return _FakturaFooterAlign
        End Get
        Set(ByVal Value As Integer)
            _FakturaFooterAlign = Value
        End Set
    End Property

    ''' <summary>
    ''' Spacing values are Decimal, so fractional amounts are kept without rounding; nothing here
    ''' rejects zero or negative spacing.
    ''' </summary>
    Public Property FakturaFooterDodatniRazmak() As Decimal
        Get
            Return _FakturaFooterDodatniRazmak
        End Get
        Set(ByVal Value As Decimal)
            _FakturaFooterDodatniRazmak = Value
        End Set
    End Property

    Public Property FakturaFooterDodatniTekst() As String
        Get
            Return _FakturaFooterDodatniTekst
        End Get
        Set(ByVal Value As String)
            _FakturaFooterDodatniTekst = Value
        End Set
    End Property

    Public Property FakturaFooterDodatniTekstAlajn() As Integer
        Get
            Return _FakturaFooterDodatniTekstAlign
        End Get
        Set(ByVal Value As Integer)
            _FakturaFooterDodatniTekstAlign = Value
        End Set
    End Property

    ''' <summary>
    ''' Decimal-place counts are Bytes, so they cannot be negative, but the setter does not cap
    ''' them, so a value such as 200 is kept as is and the code that formats quantities has to
    ''' handle it.
    ''' </summary>
    Public Property FakturaKolicinaDecimala() As Byte
        Get
            Return _FakturaKolicinaDecimala
        End Get
        Set(ByVal Value As Byte)
            _FakturaKolicinaDecimala = Value
        End Set
    End Property

    Public Property FakturaCijenaDecimala() As Byte
        Get
            Return _FakturaCijenaDecimala
        End Get
        Set(ByVal Value As Byte)
            _FakturaCijenaDecimala = Value
        End Set
    End Property

    Public Property FakturaR1Alajn() As Integer
        Get
            Return _FakturaR1Alajn
        End Get
        Set(ByVal Value As Integer)
            _FakturaR1Alajn = Value
        End Set
    End Property

    ''' <summary>
    ''' Titles for ordinary, advance and advance-reversal invoices are separate strings; an empty or
    ''' Nothing title is stored unchanged, and this class supplies no fallback text.
    ''' </summary>
    Public Property NaslovFaktura() As String
        Get
            Return _NaslovFaktura
        End Get
        Set(ByVal Value As String)
            _NaslovFaktura = Value
        End Set
    End Property

    Public Property NaslovFakturaPredujam() As String
        Get
            Return _NaslovFakturaPredujam
        End Get
        Set(ByVal Value As String)
            _NaslovFakturaPredujam = Value
        End Set
    End Property

    Public Property NaslovFakturaPredujamStorno() As String
        Get
            Return _NaslovFakturaPredujamStorno
        End Get
        Set(ByVal Value As String)
            _NaslovFakturaPredujamStorno = Value
        End Set
    End Property

    ''' <summary>
    ''' Each layout gap has its own Decimal field, so changing one gap never shifts the others.
    ''' </summary>
    Public Property FakturaRazmakZaglavljePrimatelj() As Decimal
        Get
            Return _FakturaRazmakZaglavljePrimatelj
        End Get
        Set(ByVal Value As Decimal)
            _FakturaRazmakZaglavljePrimatelj = Value
        End Set
    End Property

    Public Property FakturaRazmakNaslov() As Decimal
        Get
            Return _FakturaRazmakNaslov
        End Get
        Set(ByVal Value As Decimal)
            _FakturaRazmakNaslov = Value
        End Set
    End Property

    Public Property FakturaRazmakNakonContent() As Decimal
        Get
            Return _FakturaRazmakNakonContent
        End Get
        Set(ByVal Value As Decimal)
            _FakturaRazmakNakonContent = Value
        End Set
    End Property

    Public Property NaslovFakturaMalo() As String
        Get
            Return _NaslovFakturaMalo
        End Get
        Set(ByVal Value As String)
            _NaslovFakturaMalo = Value
        End Set
    End Property

    ''' <summary>
    ''' Business-unit names and device numbers come in three parallel sets (Veleprodaja,
    ''' Maloprodaja, Predujmovi); the device numbers are stored as text, so leading zeros in a value
    ''' such as 01 are preserved.
    ''' </summary>
    Public Property FakturaNazivPoslovneVeleprodaja() As String
        Get
            Return _FakturaNazivPoslovneVeleprodaja
        End Get
        Set(ByVal Value As String)
            _FakturaNazivPoslovneVeleprodaja = Value
        End Set
    End Property

    Public Property FakturaNazivPoslovneMaloprodaja() As String
        Get
            Return _FakturaNazivPoslovneMaloprodaja
        End Get
        Set(ByVal Value As String)
            _FakturaNazivPoslovneMaloprodaja = Value
        End Set
    End Property

    Public Property FakturaNazivPoslovnePredujmovi() As String
        Get
            Return _FakturaNazivPoslovnePredujmovi
        End Get
        Set(ByVal Value As String)
            _FakturaNazivPoslovnePredujmovi = Value
        End Set
    End Property

    Public Property FakturaBrojUredjajaVeleprodaja() As String
        Get
            Return _FakturaBrojUredjajaVeleprodaja
        End Get
        Set(ByVal Value As String)
            _FakturaBrojUredjajaVeleprodaja = Value
        End Set
    End Property

    Public Property FakturaBrojUredjajaMaloprodaja() As String
        Get
            Return _FakturaBrojUredjajaMaloprodaja
        End Get
        Set(ByVal Value As String)
            _FakturaBrojUredjajaMaloprodaja = Value
        End Set
    End Property

    Public Property FakturaBrojUredjajaPredujmovi() As String
        Get
            Return _FakturaBrojUredjajaPredujmovi
        End Get
        Set(ByVal Value As String)
            _FakturaBrojUredjajaPredujmovi = Value
        End Set
    End Property

    ''' <summary>
    ''' The single-line If form behaves the same as the multi-line setters above: True stores 1 and
    ''' False stores 0, and the getter accepts only 1 as True.
    ''' </summary>
    Public Property FakturaFooterFax() As Boolean
        Get
            If _FakturaFooterFax = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _FakturaFooterFax = 1 Else _FakturaFooterFax = 0
        End Set
    End Property

    Public Property FakturaFooterZiro() As Boolean
        Get
            If _FakturaFooterZiro = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _FakturaFooterZiro = 1 Else _FakturaFooterZiro = 0
        End Set
    End Property

    Public Property FakturaFooterBanka() As Boolean
        Get
            If _FakturaFooterBanka = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _FakturaFooterBanka = 1 Else _FakturaFooterBanka = 0
        End Set
    End Property

    ''' <summary>
    ''' Content, footer and header colours are separate fields, so restyling one part of the invoice
    ''' does not change the others.
    ''' </summary>
    Public Property FakturaBojaContent() As Color
        Get
            Return _FakturaBojaContent
        End Get
        Set(ByVal Value As Color)
            _FakturaBojaContent = Value
        End Set
    End Property

    ''' <summary>
    ''' Each footer item has its own flag under the exactly-1 rule; setting one never changes
    ''' another.
    ''' </summary>
    Public Property FakturaFooterWeb() As Boolean
        Get
            If _FakturaFooterWeb = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _FakturaFooterWeb = 1 Else _FakturaFooterWeb = 0
        End Set
    End Property

    Public Property FakturaFooterEmail() As Boolean
        Get
            If _FakturaFooterEmail = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _FakturaFooterEmail = 1 Else _FakturaFooterEmail = 0
        End Set
    End Property

    Public Property FakturaFooterDrzava() As Boolean
        Get
            If _FakturaFooterDrzava = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _FakturaFooterDrzava = 1 Else _FakturaFooterDrzava = 0
        End Set
    End Property

    Public Property FakturaFooterMobitel() As Boolean
        Get
            If _FakturaFooterMobitel = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _FakturaFooterMobitel = 1 Else _FakturaFooterMobitel = 0
        End Set
    End Property

    Public Property FakturaFooterTelefon() As Boolean
        Get
            If _FakturaFooterTelefon = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _FakturaFooterTelefon = 1 Else _FakturaFooterTelefon = 0
        End Set
    End Property

    Public Property FakturaFooterSjediste() As Boolean
        Get
            If _FakturaFooterSjediste = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _FakturaFooterSjediste = 1 Else _FakturaFooterSjediste = 0
        End Set
    End Property

    Public Property FakturaFooterAdresa() As Boolean
        Get
            If _FakturaFooterAdresa = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _FakturaFooterAdresa = 1 Else _FakturaFooterAdresa = 0
        End Set
    End Property

    Public Property FakturaFooterImeTvrtke() As Boolean
        Get
            If _FakturaFooterImeTvrtke = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _FakturaFooterImeTvrtke = 1 Else _FakturaFooterImeTvrtke = 0
        End Set
    End Property

    Public Property FakturaBojaFooter() As Color
        Get
            Return _FakturaBojaFooter
        End Get
        Set(ByVal Value As Color)
            _FakturaBojaFooter = Value
        End Set
    End Property

    Public Property FakturaBojaHeader() As Color
        Get
            Return _FakturaBojaHeader
        End Get
        Set(ByVal Value As Color)
            _FakturaBojaHeader = Value
        End Set
    End Property

    ''' <summary>
    ''' Each Font option holds its own reference; assigning the same Font object to two of them
    ''' makes both options share one instance, so disposing it through either one affects both.
    ''' </summary>
    Public Property FakturaFontF() As Font
        Get
            Return _FakturaFontF
        End Get
        Set(ByVal Value As Font)
            _FakturaFontF = Value
        End Set
    End Property

    Public Property FakturaFontM() As Font
        Get
            Return _FakturaFontM
        End Get
        Set(ByVal Value As Font)
            _FakturaFontM = Value
        End Set
    End Property

    ''' <summary>
    ''' The colour for the additional font is stored separately from that Font, so swapping the font
    ''' keeps the colour.
    ''' </summary>
    Public Property FakturaFontDodatnoBoja() As Color
        Get
            Return _FakturaFontDodatnoBoja
        End Get
        Set(ByVal Value As Color)
            _FakturaFontDodatnoBoja = Value
        End Set
    End Property

    Public Property FakturaFontDodatno() As Font
        Get
            Return _FakturaFontDodatno
        End Get
        Set(ByVal Value As Font)
            _FakturaFontDodatno = Value
        End Set
    End Property

    Public Property FakturaFontV() As Font
        Get
            Return _FakturaFontV
        End Get
        Set(ByVal Value As Font)
            _FakturaFontV = Value
        End Set
    End Property

    Public Property FakturaFontVNaziv() As Font
        Get
            Return _FakturaFontVNaziv
        End Get
        Set(ByVal Value As Font)
            _FakturaFontVNaziv = Value
        End Set
    End Property

    ''' <summary>
    ''' Same exactly-1 rule; a stored value other than 0 or 1 reads False until the setter rewrites
    ''' it.
    ''' </summary>
    Public Property RedniBrojeviArtikliFaktura() As Boolean
        Get
            If _RedniBrojeviArtikliFaktura = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _RedniBrojeviArtikliFaktura = 1 Else _RedniBrojeviArtikliFaktura = 0
        End Set
    End Property

    Public Property FakturaPotpisDirektora() As Boolean
        Get
            If _FakturaPotpisDirektora = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _FakturaPotpisDirektora = 1 Else _FakturaPotpisDirektora = 0
        End Set
    End Property

    Public Property FakturaRobuPreuzeo() As Boolean
        Get
            If _FakturaRobuPreuzeo = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _FakturaRobuPreuzeo = 1 Else _FakturaRobuPreuzeo = 0
        End Set
    End Property

    ''' <summary>
    ''' The price-discount and percent-discount switches are independent flags, so both can be on at
    ''' once; nothing here makes them exclusive.
    ''' </summary>
    Public Property FakturaArtikliCijenaRabat() As Boolean
        Get
            If _FakturaArtikliCijenaRabat = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _FakturaArtikliCijenaRabat = 1 Else _FakturaArtikliCijenaRabat = 0
        End Set
    End Property

    Public Property FakturaArtikliRabatPosto() As Boolean
        Get
            If _FakturaArtikliRabatPosto = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _FakturaArtikliRabatPosto = 1 Else _FakturaArtikliRabatPosto = 0
        End Set
    End Property

    ''' <summary>
    ''' The only exactly-1 property here that announces itself: after storing 0 or 1, the setter
    ''' passes its own name to NotifyPropertyChanged on every assignment, even when the value has
    ''' not changed.
    ''' </summary>
    Public Property DokumentUnosRabat() As Boolean
        Get
            If _DokumentUnosRabat = 1 Then Return True Else Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then _DokumentUnosRabat = 1 Else _DokumentUnosRabat = 0
            ' Runs after the field is written, so a listener that reads DokumentUnosRabat during
            ' this call sees the new value; moving it above the If would expose the old one.
            NotifyPropertyChanged("DokumentUnosRabat")
        End Set
    End Property
End Class
