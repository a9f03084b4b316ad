' Finds the folder of the running assembly once, in the constructor, and exposes it read-only
' through DirectoryPath. The rest of the class only declares option enumerations, whose explicit
' numeric values fix how each choice maps to a stored number.
Option Explicit On
Option Strict On
Option Compare Binary
Imports System.Reflection
Imports System.IO


Public Class AssemblyPathInfo

  ''' <summary>
  ''' Set only by the constructor and returned unchanged by DirectoryPath.
  ''' </summary>
  Private m_PutDoDir As String
  Private proces As Process
  Enum render As Integer
    Professional = 0
    System = 1
    Custom = 2
  End Enum

  ReadOnly Property DirectoryPath() As String
    Get
      Return m_PutDoDir
    End Get
  End Property
  Public Sub New()
    Dim ss As String
    Dim slash As Integer

    ' CodeBase is a URI, so the directory still begins with its scheme, which the colon search
    ' removes.
    ss = Path.GetDirectoryName( _
     Assembly.GetExecutingAssembly().GetName().CodeBase)

    ' The first colon is the scheme's, not the drive's: for file:\C:\App this gives 4,
    ' Substring(5) yields \C:\App, and the trim leaves C:\App.
    slash = ss.IndexOf(":")
    ' Skipping that colon and a backslash after it leaves C:\App on Windows and /usr/lib/app on
    ' Linux. With no colon, IndexOf gives -1 and only leading backslashes are dropped.
    m_PutDoDir = ss.Substring(slash + 1).TrimStart("\"c)
  End Sub

  Public Enum IspisR1 As Byte
    Ništa = 0
    R1 = 1
    R2 = 2
  End Enum
  ''' <summary>
  ''' The values run opposite to declaration order, so FIFO converts to 1 and LIFO to 0.
  ''' </summary>
  Public Enum Metoda As Integer
    FIFO = 1
    LIFO = 0
  End Enum

  Enum SlanjeMail As Byte
    System_Default = 0
    GMail = 1
  End Enum

  Public Enum Rend As Byte
    Professional_Blue = 0
    Professional_System = 1
    System = 2
    Custom = 3
    Office2007 = 4
    System_Tan = 5
    Vista = 6
    Windows7 = 7
  End Enum

  Enum PartnerIspisMBOIB As Integer
    MB = 0
    OIB = 1
  End Enum
  Enum IntervalNumeriranje As Byte
    Godina = 0
    Mjesec = 1
    Dan = 2
  End Enum
  Enum NumeriranjeRacuna As Byte
    Standardno = 0
    GodinaMjesecBroj = 1
    Prilagođeno = 2
  End Enum
  Enum PisPOdaci As Integer
    Normalno = 0
    Podcrtano = 1
    Masno = 2
  End Enum
  Enum VrstaPOSIspis As Integer
    GENERIC_TEXT = 0
    RAW_DATA = 1
  End Enum
  Enum VIzvjestaj As Integer
    Tekstualni = 1
    Tablični = 0
  End Enum
  Enum AutoSifraNacin As Byte
    Ništa = 0
    Prefiks = 1
    Sufiks = 2
  End Enum

  Enum NacinZaokruzivanje As Byte
    NA_BLIZI_BROJ = 0
    NA_VECI_BROJ = 1
  End Enum

  ''' <summary>
  ''' Converting to Integer gives 1 for Da and 0 for Ne.
  ''' </summary>
  Enum Dozvoljeno As Integer
    Da = 1
    Ne = 0
  End Enum

  Enum BazaAutoBackFileFormat As Integer
    ZIP_Datoteka = 0
    SevenZip_Datoteka = 1
  End Enum

  Enum BazaAutoBackFileNameFormat As Integer
    Datum = 0
    Datum_Sat = 1
    Datum_Sat_Minuta = 2
  End Enum

End Class
