' Converts the print-option fonts to and from text and reloads all settings from an XML config
' file. DajFontString serializes one numbered font field with BinaryFormatter and Base64, and
' UcitajFont and FontUcitajFont turn that text back into a Font, with FontSerializationBinder
' limiting which types deserialization may produce. UcitajSetings picks the config path, then
' walks the attributes of one element and matches each attribute name to a property of this class
' by reflection, converting the text according to the property's type. After the loop it fills
' empty name fonts and adjusts delivery-note columns, and when an explicit file was given it saves
' again through SpremiSettings. The ucitavam flag is True while values are being applied and is
' always reset in Finally.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Drawing
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml
Imports System.IO

Partial Public Class PrintOptions
    Implements INotifyPropertyChanged

    'pravi font u neki oblik koji se uspješno može spremiti u xml file
    Private Function DajFontString(ByVal koji As Integer) As String
        ' The koji index picks which font field to serialize; the numbering 0–25 must stay the
        ' same as in UcitajFont, or a saved font would be read back into the wrong field. An index
        ' outside 0–25 writes nothing to the stream.
        Dim bf As New BinaryFormatter
        Dim ms As New MemoryStream
        Dim st As String
        Try
            Select Case koji
                Case 0
                    bf.Serialize(ms, Me._PonudaFontV)
                Case 1
                    bf.Serialize(ms, Me._PonudaFontM)
                Case 2
                    bf.Serialize(ms, Me._FakturaFontV)
                Case 3
                    bf.Serialize(ms, Me._FakturaFontM)
                Case 4
                    bf.Serialize(ms, Me._PonudaFontF)
                Case 5
                    bf.Serialize(ms, Me._FakturaFontF)
                Case 6
                    bf.Serialize(ms, Me._IzvjestajFontM)
                Case 7
                    bf.Serialize(ms, Me._IzvjestajFontV)
                Case 8
                    bf.Serialize(ms, Me._FakturaFontNaslov)
                Case 9
                    bf.Serialize(ms, Me._PonudaFontNaslov)
                Case 10
                    bf.Serialize(ms, Me._OtpremnicaFontV)
                Case 11
                    bf.Serialize(ms, Me._OtpremnicaFontM)
                Case 12
                    bf.Serialize(ms, Me._OtpremnicaFontF)
                Case 13
                    bf.Serialize(ms, Me._OtpremnicaFontNaslov)
                Case 14
                    bf.Serialize(ms, Me._FakturaFontDodatno)
                Case 15
                    bf.Serialize(ms, Me._PonudaFontDodatno)
                Case 16
                    bf.Serialize(ms, Me._OtpremnicaFontDodatno)
                Case 17
                    bf.Serialize(ms, Me._NarudzbenicaFontDodatno)
                Case 18
                    bf.Serialize(ms, Me._NarudzbenicaFontNaslov)
                Case 19
                    bf.Serialize(ms, Me._NarudzbenicaFontV)
                Case 20
                    bf.Serialize(ms, Me._NarudzbenicaFontM)
                Case 21
                    bf.Serialize(ms, Me._NarudzbenicaFontF)
                Case 22
                    bf.Serialize(ms, Me._FakturaFontVNaziv)
                Case 23
                    bf.Serialize(ms, Me._PonudaFontVNaziv)
                Case 24
                    bf.Serialize(ms, Me._OtpremnicaFontVNaziv)
                Case 25
                    bf.Serialize(ms, Me._NarudzbenicaFontVNaziv)
            End Select
            ' Base64 text contains only letters, digits, '+', '/' and '=', so FormatXml leaves it
            ' unchanged here and the result is the plain Base64 string.
            st = FormatXml(Convert.ToBase64String(ms.ToArray))
            ms.Close()
        Catch ex As Exception
            ' Any exception during serialization or encoding makes the method return an empty
            ' string instead of throwing.
            st = String.Empty
        End Try
        Return st
    End Function
    'pravi od tog stringa font
    Private Function FontUcitajFont(ByVal InnerText As String) As Font
        ' Returns Nothing on any failure, such as invalid Base64, a type the binder refuses, or an
        ' object that cannot be converted to Font; UcitajSetings then leaves the property as it
        ' was.
        Dim ff As Font = Nothing
        Try
            Dim bf As New BinaryFormatter
            ' The binder is set before Deserialize so that only the font-related System.Drawing
            ' types can be resolved from the stream.
            bf.Binder = New FontSerializationBinder
            Dim nFont() As Byte = Convert.FromBase64String(InnerText)
            Dim ms As MemoryStream = New MemoryStream(nFont)
            ff = bf.Deserialize(ms)
        Catch ex As Exception
        End Try
        Return ff
    End Function

    ''' <summary>
    ''' Writes the decoded font directly into the backing field chosen by koji, using the same
    ''' numbering as DajFontString. The Byte result is never assigned, so callers always receive 0.
    ''' </summary>
    Private Function UcitajFont(ByVal InnerText As String, ByVal koji As Integer) As Byte
        Try
            Dim bf As New BinaryFormatter
            bf.Binder = New FontSerializationBinder
            Dim nFont() As Byte = Convert.FromBase64String(InnerText)
            Dim ms As MemoryStream = New MemoryStream(nFont)
            Select Case koji
                Case 22
                    Me._FakturaFontVNaziv = bf.Deserialize(ms)
                Case 23
                    Me._PonudaFontVNaziv = bf.Deserialize(ms)
                Case 24
                    Me._OtpremnicaFontVNaziv = bf.Deserialize(ms)
                Case 25
                    Me._NarudzbenicaFontVNaziv = bf.Deserialize(ms)
                Case 18
                    Me._NarudzbenicaFontNaslov = bf.Deserialize(ms)
                Case 20
                    Me._NarudzbenicaFontM = bf.Deserialize(ms)
                Case 19
                    Me._NarudzbenicaFontV = bf.Deserialize(ms)
                Case 21
                    Me._NarudzbenicaFontF = bf.Deserialize(ms)
                Case 17
                    Me._NarudzbenicaFontDodatno = bf.Deserialize(ms)
                Case 14
                    Me._FakturaFontDodatno = bf.Deserialize(ms)
                Case 15
                    Me._PonudaFontDodatno = bf.Deserialize(ms)
                Case 16
                    Me._OtpremnicaFontDodatno = bf.Deserialize(ms)
                Case 10
                    Me._OtpremnicaFontV = bf.Deserialize(ms)
                Case 11
                    Me._OtpremnicaFontM = bf.Deserialize(ms)
                Case 12
                    Me._OtpremnicaFontF = bf.Deserialize(ms)
                Case 13
                    Me._OtpremnicaFontNaslov = bf.Deserialize(ms)
                Case 0
                    Me._PonudaFontV = bf.Deserialize(ms)
                Case 1
                    Me._PonudaFontM = bf.Deserialize(ms)
                Case 2
                    Me._FakturaFontV = bf.Deserialize(ms)
                Case 3
                    Me._FakturaFontM = bf.Deserialize(ms)
                Case 4
                    Me._PonudaFontF = bf.Deserialize(ms)
                Case 5
                    Me._FakturaFontF = bf.Deserialize(ms)
                Case 6
                    Me._IzvjestajFontM = bf.Deserialize(ms)
                Case 7
                    Me._IzvjestajFontV = bf.Deserialize(ms)
                Case 8
                    Me._FakturaFontNaslov = bf.Deserialize(ms)
                Case 9
                    Me._PonudaFontNaslov = bf.Deserialize(ms)
            End Select
        Catch ex As Exception
            ' On failure a Tahoma default is assigned only for indexes 0–9 and 17–21, for example
            ' 11 pt for most V fonts, 9 pt for most M fonts and 8 pt for F fonts. For indexes
            ' 10–16 and 22–25 the field keeps whatever value it had before.
            Select Case koji
                Case 18
                    Me._NarudzbenicaFontNaslov = New Font("Tahoma", 9, FontStyle.Regular)
                Case 20
                    Me._NarudzbenicaFontM = New Font("Tahoma", 9, FontStyle.Regular)
                Case 19
                    Me._NarudzbenicaFontV = New Font("Tahoma", 11, FontStyle.Regular)
                Case 21
                    Me._NarudzbenicaFontF = New Font("Tahoma", 8, FontStyle.Regular)
                Case 17
                    Me._NarudzbenicaFontDodatno = New Font("Tahoma", 8, FontStyle.Regular)
                Case 0
                    Me._PonudaFontV = New Font("Tahoma", 11, FontStyle.Regular)
                Case 1
                    Me._PonudaFontM = New Font("Tahoma", 9, FontStyle.Regular)
                Case 2
                    Me._FakturaFontV = New Font("Tahoma", 11, FontStyle.Regular)
                Case 3
                    Me._FakturaFontM = New Font("Tahoma", 11, FontStyle.Regular)
                Case 4
                    Me._PonudaFontF = New Font("Tahoma", 8, FontStyle.Regular)
                Case 5
                    Me._FakturaFontF = New Font("Tahoma", 8, FontStyle.Regular)
                Case 6
                    Me._IzvjestajFontM = New Font("Tahoma", 9, FontStyle.Regular)
                Case 7
                    Me._IzvjestajFontV = New Font("Tahoma", 8, FontStyle.Regular)
                Case 8
                    Me._FakturaFontNaslov = New Font("Tahoma", 9, FontStyle.Regular)
                Case 9
                    Me._PonudaFontNaslov = New Font("Tahoma", 9, FontStyle.Regular)
            End Select
        End Try

    End Function

    ''' <summary>
    ''' The path comes from file_name when one is passed. Otherwise it comes from mAppPath: with
    ''' _IDFirme = 0 it is mAppPath\config.xml, and with _IDFirme = 5 it is mAppPath\5\config.xml.
    ''' If the file does not exist, nothing is changed.
    ''' </summary>
    Public Function UcitajSetings(Optional ByVal file_name As String = Nothing) As Byte
        Try
            ucitavam = True
            Dim s As String = String.Empty
            If file_name IsNot Nothing Then
                s = file_name
            ElseIf _IDFirme = 0 Then
                s = Me.mAppPath & "\config.xml"
            Else
                s = Me.mAppPath & "\" & _IDFirme.ToString & "\config.xml"
            End If

            If IO.File.Exists(s) Then
                _xmlDocument = New XmlDocument
                _xmlDocument.Load(s)
                Dim xel As XmlNode
                ' When the first node is exactly this XML declaration, the settings element is the
                ' first child of the second node. Otherwise it is taken as the first child of the
                ' first node.
                If _xmlDocument.ChildNodes(0).InnerText = "version=""1.0"" standalone=""yes""" Then
                    xel = _xmlDocument.ChildNodes(1).ChildNodes(0)
                Else
                    xel = _xmlDocument.ChildNodes(0).ChildNodes(0)
                End If

                ' Each attribute name is looked up as a property name on the runtime type.
                ' Properties that carry any custom attribute, or that cannot be written, are
                ' skipped. Attributes with no matching property are ignored.
                For Each i As XmlAttribute In xel.Attributes
                    ' The per-attribute Try means a bad value or a failed conversion skips only
                    ' that one attribute, and the loop goes on with the rest.
                    Try
                        Dim pi As System.Reflection.PropertyInfo = Me.GetType().GetProperty(i.Name)
                        If pi IsNot Nothing AndAlso pi.GetCustomAttributes(False).Length = 0 Then
                            If pi.CanWrite Then
                                Select Case pi.PropertyType.ToString
                                    Case "System.String"
                                        pi.SetValue(Me, i.Value, Nothing)
                                    Case "System.Boolean"
                                        pi.SetValue(Me, CBool(i.Value), Nothing)
                                    Case "System.Byte"
                                        pi.SetValue(Me, CByte(i.Value), Nothing)
                                    Case "System.Int32"
                                        pi.SetValue(Me, CInt(i.Value), Nothing)
                                    Case "System.Decimal"
                                        ' Decimals are stored as OLE Automation currency integers
                                        ' scaled by 10000, so the text "125000" loads as 12.5.
                                        pi.SetValue(Me, Decimal.FromOACurrency(CLng(i.Value)), Nothing)
                                    Case "System.Drawing.Color"
                                        ' A colour is stored as "A;R;G;B", for example
                                        ' "255;0;128;255". Text that does not split into exactly
                                        ' four parts leaves the property unchanged.
                                        Dim a() = i.Value.Split(";".ToCharArray())
                                        If a.Length = 4 Then
                                            Dim alpha As Integer = CInt(a(0))
                                            Dim r As Integer = CInt(a(1))
                                            Dim g As Integer = CInt(a(2))
                                            Dim b As Integer = CInt(a(3))
                                            pi.SetValue(Me, Color.FromArgb(alpha, r, g, b), Nothing)
                                        End If
                                    Case "System.Drawing.Font"
                                        Dim f As Font = Me.FontUcitajFont(i.Value)
                                        If f IsNot Nothing Then
                                            pi.SetValue(Me, f, Nothing)
                                        End If
                                    Case "System.DateTime"
                                        Try
                                            ' Dates are stored as the Int64 from
                                            ' DateTime.ToBinary. A value that cannot be converted
                                            ' is ignored by this inner Try.
                                            pi.SetValue(Me, Date.FromBinary(CLng(i.Value)), Nothing)
                                        Catch ex As Exception

                                        End Try
                                    Case Else
                                        ' Any other property type receives the raw string. If the
                                        ' property cannot accept a string, SetValue throws and the
                                        ' per-attribute Catch skips it.
                                        pi.SetValue(Me, i.Value, Nothing)
                                End Select
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                Next
                _xmlDocument = Nothing

                ' Any name font that is still Nothing after loading gets the same Font object as
                ' the matching V font, so the two fields share one instance.
                If Me._FakturaFontVNaziv Is Nothing Then
                    Me._FakturaFontVNaziv = Me._FakturaFontV
                End If
                If Me._PonudaFontVNaziv Is Nothing Then
                    Me._PonudaFontVNaziv = Me._PonudaFontV
                End If
                If Me._OtpremnicaFontVNaziv Is Nothing Then
                    Me._OtpremnicaFontVNaziv = Me._OtpremnicaFontV
                End If
                If Me._NarudzbenicaFontVNaziv Is Nothing Then
                    Me._NarudzbenicaFontVNaziv = Me._NarudzbenicaFontV
                End If
                ' When the delivery note is printed with quantities only, its price and discount
                ' column settings are forced to 0, whatever the file contained.
                If Me.DostavnicaIspisSamoKolicina Then
                    Me._OtpremnicaArtikliCijenaRabat = 0
                    Me._OtpremnicaArtikliRabatKN = 0
                    Me._OtpremnicaArtikliRabatPosto = 0
                End If

                ' Only loads from an explicit, non-empty file name are saved again. ucitavam is
                ' cleared before the call so SpremiSettings runs outside the loading state.
                If file_name IsNot Nothing AndAlso file_name.Length > 0 Then
                    ucitavam = False
                    Me.SpremiSettings(Nothing)
                End If
            End If
        Catch ex As Exception
            ' Errors are shown to the user only when an explicit file was requested; a failed load
            ' of the default config is silent.
            If file_name IsNot Nothing Then
                MsgBox(ex.Message)
            End If
        Finally
            ' Runs on every exit path, so the flag and the document are cleared even after an
            ' exception.
            ucitavam = False
            _xmlDocument = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Escapes the characters that are special in XML attribute text, and returns an empty string
    ''' for Nothing. '&amp;' is replaced first so the entities added afterwards are not escaped
    ''' again; for example "&lt;" becomes "&amp;lt;" and not "&amp;amp;lt;".
    ''' </summary>
    Public Function FormatXml(ByVal nesto As String) As String
        If nesto Is Nothing Then
            Return String.Empty
        End If
        Dim a As String = nesto.Replace("&", "&amp;")
        a = a.Replace("<", "&lt;")
        a = a.Replace(">", "&gt;")
        a = a.Replace(Chr(34), "&quot;")
        Return a
    End Function

    ''' <summary>
    ''' Raises PropertyChanged with the given property name, letting bound controls refresh.
    ''' </summary>
    Private Sub NotifyPropertyChanged(ByVal info As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(info))
    End Sub

End Class

' dozvoljava samo tipove potrebne za učitavanje fonta
Friend NotInheritable Class FontSerializationBinder
    Inherits SerializationBinder

    ''' <summary>
    ''' Only the Font, FontStyle and GraphicsUnit type names are resolved, and always from the
    ''' assembly that defines Font, whatever assemblyName the stream names. Every other type throws
    ''' SerializationException, which the font loaders catch.
    ''' </summary>
    Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
        Select Case typeName
            Case "System.Drawing.Font", "System.Drawing.FontStyle", "System.Drawing.GraphicsUnit"
                Return GetType(Font).Assembly.GetType(typeName)
        End Select
        Throw New SerializationException("Nedozvoljen tip: " & typeName)
    End Function
End Class
