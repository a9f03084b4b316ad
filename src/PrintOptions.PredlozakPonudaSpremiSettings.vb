' Saves print settings to XML files in two ways, both producing a root element that holds one
' Opcije element whose attributes carry the values. SpremiPredlozakPonuda writes a fixed list of
' quote fields as raw text, parses it into the shared _xmlDocument field and saves it.
' SpremiSettings uses reflection over the class's public properties and builds the same shape node
' by node. Both store decimals as OLE Automation currency integers and colours as "A;R;G;B" text,
' and both send fonts through a helper that returns a string. The first method catches every error
' and returns 1, while the second returns at once when ucitavam is set and lets its exceptions
' reach the caller.
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml

Partial Public Class PrintOptions
    Implements INotifyPropertyChanged


   ''' <summary>
   ''' Writes the quote print settings as attributes of a single Opcije element under root. Any
   ''' failure, including a bad path or a decimal out of the currency range, is shown in a
   ''' message box, and the function then returns 1 instead of 0.
   ''' </summary>
   Public Function SpremiPredlozakPonuda(ByVal file_name As String) As Byte
        Try


            Dim sb = New System.Text.StringBuilder
            ' The declaration and the root tag are plain text, so the whole string only has to be
            ' well-formed by the time LoadXml parses it below.
            sb.AppendLine("<?xml version=""1.0"" standalone=""yes""?>")
            sb.AppendLine("<root>")

            ' One concatenation builds the single Opcije element, and its attribute names are
            ' written as literal strings. Some of them differ from their fields: PonudaFooterAlajn
            ' comes from _PonudaFooterAlign and PonudaFooterDodatniTekstAlajn from
            ' _PonudaFooterDodatniTekstAlign. Any reader of the file must match these exact
            ' spellings. Decimal.ToOACurrency stores a decimal as a 64-bit integer scaled by
            ' 10000, so 2.5 becomes "25000", and Decimal.FromOACurrency turns it back. Colours
            ' become "A;R;G;B", so opaque red is "255;255;0;0". Free-text fields pass through
            ' FormatXml before they go between the quotes.
            sb.AppendLine( _
               "<Opcije " & _
             "PonudaLOGO=""" & _PonudaLOGO.ToString() & """" & _
             " PonudaFooterDodatniRazmak=""" & Decimal.ToOACurrency(_PonudaFooterDodatniRazmak).ToString() & """" & _
             " PonudeCijeneMaloprodaja=""" & _PonudeCijeneMaloprodaja.ToString() & """" & _
             " PonudaOIBPartnerLijevo=""" & _PonudaOIBPartnerLijevo.ToString() & """" & _
             " PonudaArtikliSlika=""" & _PonudaArtikliSlika.ToString() & """" & _
             " PonudaArtikliSlikaVisina=""" & Decimal.ToOACurrency(_PonudaArtikliSlikaVisina).ToString() & """" & _
             " PonudaArtikliSlikaAutoSize=""" & _PonudaArtikliSlikaAutoSize.ToString() & """" & _
             " PonudaArtikliSlikaPozicija=""" & _PonudaArtikliSlikaPozicija.ToString() & """" & _
             " PonudaLOGO_DOLE=""" & _PonudaLOGO_DOLE.ToString() & """" & _
             " PonudaDoleAutoLogoSize=""" & _PonudaDoleAutoLogoSize & """" & _
             " PonudaLogoDoleSirina=""" & Decimal.ToOACurrency(_PonudaLogoDoleSirina).ToString() & """" & _
             " PonudaLogoDoleVisina=""" & Decimal.ToOACurrency(_PonudaLogoDoleVisina).ToString() & """" & _
             " PonudeTekstIznadDatumaTekst=""" & FormatXml(_PonudeTekstIznadDatumaTekst) & """" & _
             " PonudeTekstIznadDatuma=""" & _PonudeTekstIznadDatuma.ToString() & """" & _
             " PonudaMargineDesno=""" & Decimal.ToOACurrency(_PonudaMargineDesno).ToString() & """" & _
             " PonudaMargineLijevo=""" & Decimal.ToOACurrency(_PonudaMargineLijevo).ToString() & """" & _
             " PonudeIzradioTekst=""" & FormatXml(_PonudeIzradioTekst) & """" & _
             " PonudeIzradio=""" & _PonudeIzradio.ToString() & """" & _
             " PonudaIspisSlovima=""" & _PonudaIspisSlovima.ToString() & """" & _
             " PonudeIspisMaloprodaja=""" & _PonudeIspisMaloprodaja.ToString() & """" & _
             " PonudaRedosljedNazivSifra=""" & _PonudaRedosljedNazivSifra.ToString() & """" & _
             " PonudaInozemniTecaj=""" & _PonudaInozemniTecaj.ToString() & """" & _
             " PonudaTekstPrijeArtikala=""" & FormatXml(_PonudaTekstPrijeArtikala) & """" & _
             " PonudaMargine=""" & _PonudaMargine.ToString() & """" & _
             " PonudaPECAT=""" & _PonudaPECAT.ToString() & """" & _
             " PonudaPecatSirina=""" & Decimal.ToOACurrency(_PonudaPecatSirina).ToString() & """" & _
             " PonudaPecatVisina=""" & Decimal.ToOACurrency(_PonudaPecatVisina).ToString() & """" & _
             " PonudaAutoPecatSize=""" & _PonudaAutoPecatSize.ToString() & """" & _
             " PonudaPecatPozicija=""" & _PonudaPecatPozicija.ToString() & """" & _
             " PonudaFooterMBS=""" & _PonudaFooterMBS.ToString() & """" & _
             " PonudaFooterOIB=""" & _PonudaFooterOIB.ToString() & """" & _
             " PonudaFooterTemeljniKapital=""" & _PonudaFooterTemeljniKapital.ToString() & """" & _
             " PonudaFooterOdgovornaOsoba=""" & _PonudaFooterOdgovornaOsoba.ToString() & """" & _
             " PonudaHeaderOIB=""" & _PonudaHeaderOIB.ToString() & """" & _
             " PonudaFooterAlajn=""" & _PonudaFooterAlign.ToString() & """" & _
             " PonudaFooterDodatniTekst=""" & FormatXml(_PonudaFooterDodatniTekst) & """" & _
             " PonudaFooterDodatniTekstAlajn=""" & _PonudaFooterDodatniTekstAlign.ToString() & """" & _
             " PonudaKolicinaDecimala=""" & _PonudaKolicinaDecimala.ToString() & """" & _
             " PonudaCijenaDecimala=""" & _PonudaCijenaDecimala.ToString() & """" & _
             " PonudaFontDodatnoBoja=""" & _PonudaFontDodatnoBoja.A.ToString() & ";" & _PonudaFontDodatnoBoja.R.ToString() & ";" & _PonudaFontDodatnoBoja.G.ToString() & ";" & _PonudaFontDodatnoBoja.B.ToString() & """" & _
             " PonudaFontDodatno=""" & DajFontString(15) & """" & _
             " PonudaArtikliDodatnoCrta=""" & _PonudaArtikliDodatnoCrta.ToString() & """" & _
             " PonudaArtikliDodatnoCrtaBoja=""" & _PonudaArtikliDodatnoCrtaBoja.A.ToString() & ";" & _PonudaArtikliDodatnoCrtaBoja.R.ToString() & ";" & _PonudaArtikliDodatnoCrtaBoja.G.ToString() & ";" & _PonudaArtikliDodatnoCrtaBoja.B.ToString() & """" & _
             " PonudaArtikliDodatnoCrtaSirina=""" & Decimal.ToOACurrency(_PonudaArtikliDodatnoCrtaSirina).ToString() & """" & _
             " PonudaArtikliDodatno=""" & _PonudaArtikliDodatno.ToString() & """" & _
             " PonudaTesktIspredDatuma=""" & FormatXml(_PonudaTesktIspredDatuma) & """" & _
             " PonudaTesktIspredDatumaBool=""" & _PonudaTesktIspredDatumaBool.ToString() & """" & _
             " PonudaUkupnoBold=""" & _PonudaUkupnoBold.ToString() & """" & _
             " PonudaHeaderLinijaIspodWidth=""" & _PonudaHeaderLinijaIspodWidth.ToString() & """" & _
             " PonudaHeaderLinijaIspodBoja=""" & _PonudaHeaderLinijaIspodBoja.A.ToString() & ";" & _PonudaHeaderLinijaIspodBoja.R.ToString() & ";" & _PonudaHeaderLinijaIspodBoja.G.ToString() & ";" & _PonudaHeaderLinijaIspodBoja.B.ToString() & """" & _
             " PonudaHeaderLinijaIspod=""" & _PonudaHeaderLinijaIspod.ToString() & """" & _
             " SjedisteDatumPonuda=""" & _SjedisteDatumPonuda.ToString() & """" & _
             " PonudaPrimateljAlajn=""" & _PonudaPrimateljAlajn.ToString() & """" & _
             " NaslovPonuda=""" & FormatXml(_NaslovPonuda) & """" & _
             " PonudaTXTDodatni=""" & FormatXml(_PonudaTXTDodatni) & """" & _
             " PonudaZaglavljeTekst=""" & _PonudaZaglavljeTekst.ToString() & """" & _
             " PonudaAutoLogoSize=""" & _PonudaAutoLogoSize.ToString() & """" & _
             " PonudaIspisNazivTvrtka=""" & _PonudaIspisNazivTvrtka.ToString() & """" & _
             " PonudaIspisAdresaTvrtka=""" & _PonudaIspisAdresaTvrtka.ToString() & """" & _
             " PonudaIspisSjedisteTvrtka=""" & _PonudaIspisSjedisteTvrtka.ToString() & """" & _
             " PonudaIspisSjedisteDrzava=""" & _PonudaIspisSjedisteDrzava.ToString() & """" & _
             " PonudaIspisMBTvrtke=""" & _PonudaIspisMBTvrtke.ToString() & """" & _
             " PonudaIspisZiroTvrtka=""" & _PonudaIspisZiroTvrtka.ToString() & """" & _
             " PonudaIspisKontaktTvrtka=""" & _PonudaIspisKontaktTvrtka.ToString() & """" & _
             " PonudaIspisMail=""" & _PonudaIspisMail.ToString() & """" & _
             " PonudaIspisFax=""" & _PonudaIspisFax.ToString() & """" & _
             " PonudaIspisTelefon=""" & _PonudaIspisTelefon.ToString() & """" & _
             " PonudaIspisMobitel=""" & _PonudaIspisMobitel.ToString() & """" & _
             " PonudaZaglavljeLogo=""" & _PonudaZaglavljeLogo.ToString() & """" & _
             " PonudaFooterLogo=""" & _PonudaFooterLogo.ToString() & """" & _
             " PonudaGraniceGore=""" & _PonudaGraniceGore.ToString() & """" & _
             " PonudaGraniceTop=""" & _PonudaGraniceTop.ToString() & """" & _
             " PonudaGraniceRubovi=""" & _PonudaGraniceRubovi.ToString() & """" & _
             " PonudaGraniceDole=""" & _PonudaGraniceDole.ToString() & """" & _
             " PonudaGraniceArtikli=""" & _PonudaGraniceArtikli.ToString() & """" & _
             " PonudaIspisBanka=""" & _PonudaIspisBanka.ToString() & """" & _
             " PonudaNaslovValutaPlacanja=""" & _PonudaNaslovValutaPlacanja.ToString() & """" & _
             " PonudaArtikliSirina=""" & Decimal.ToOACurrency(_PonudaArtikliSirina).ToString() & """" & _
             " PonudaDonjaSirina=""" & Decimal.ToOACurrency(_PonudaDonjaSirina).ToString() & """" & _
             " PonudaRuboviSirina=""" & Decimal.ToOACurrency(_PonudaRuboviSirina).ToString() & """" & _
             " PonudaVrhSirina=""" & Decimal.ToOACurrency(_PonudaVrhSirina).ToString() & """" & _
             " PonudaArtikliRazmak=""" & Decimal.ToOACurrency(_PonudaArtikliRazmak).ToString() & """" & _
             " PonudaGornjaSirina=""" & Decimal.ToOACurrency(_PonudaGornjaSirina).ToString() & """" & _
             " PonudaLogoSirina=""" & Decimal.ToOACurrency(_PonudaLogoSirina).ToString() & """" & _
             " PonudaLogoVisina=""" & Decimal.ToOACurrency(_PonudaLogoVisina).ToString() & """" & _
             " PonudaRazmakNaslov=""" & Decimal.ToOACurrency(_PonudaRazmakNaslov).ToString() & """" & _
             " PonudaRazmakNakonContent=""" & Decimal.ToOACurrency(_PonudaRazmakNakonContent).ToString() & """" & _
             " IspisPonudaBojaRubovi=""" & _IspisPonudaBojaRubovi.A.ToString() & ";" & _IspisPonudaBojaRubovi.R.ToString() & ";" & _IspisPonudaBojaRubovi.G.ToString() & ";" & _IspisPonudaBojaRubovi.B.ToString() & """" & _
             " IspisPonudaBojaArtikli=""" & _IspisPonudaBojaArtikli.A.ToString() & ";" & _IspisPonudaBojaArtikli.R.ToString() & ";" & _IspisPonudaBojaArtikli.G.ToString() & ";" & _IspisPonudaBojaArtikli.B.ToString() & """" & _
             " IspisPonudaBojaDole=""" & _IspisPonudaBojaDole.A.ToString() & ";" & _IspisPonudaBojaDole.R.ToString() & ";" & _IspisPonudaBojaDole.G.ToString() & ";" & _IspisPonudaBojaDole.B.ToString() & """" & _
             " IspisPonudaBojaGore=""" & _IspisPonudaBojaGore.A.ToString() & ";" & _IspisPonudaBojaGore.R.ToString() & ";" & _IspisPonudaBojaGore.G.ToString() & ";" & _IspisPonudaBojaGore.B.ToString() & """" & _
             " IspisPonudaBojaVrh=""" & _IspisPonudaBojaVrh.A.ToString() & ";" & _IspisPonudaBojaVrh.R.ToString() & ";" & _IspisPonudaBojaVrh.G.ToString() & ";" & _IspisPonudaBojaVrh.B.ToString() & """" & _
             " PonudaBojaHeader=""" & _PonudaBojaHeader.A.ToString() & ";" & _PonudaBojaHeader.R.ToString() & ";" & _PonudaBojaHeader.G.ToString() & ";" & _PonudaBojaHeader.B.ToString() & """" & _
             " PonudaBojaFooter=""" & _PonudaBojaFooter.A.ToString() & ";" & _PonudaBojaFooter.R.ToString() & ";" & _PonudaBojaFooter.G.ToString() & ";" & _PonudaBojaFooter.B.ToString() & """" & _
             " PonudaBojaContent=""" & _PonudaBojaContent.A.ToString() & ";" & _PonudaBojaContent.R.ToString() & ";" & _PonudaBojaContent.G.ToString() & ";" & _PonudaBojaContent.B.ToString() & """" & _
             " PonudaBojaNaslov=""" & _PonudaBojaNaslov.A.ToString() & ";" & _PonudaBojaNaslov.R.ToString() & ";" & _PonudaBojaNaslov.G.ToString() & ";" & _PonudaBojaNaslov.B.ToString() & """" & _
             " PonudaArtikliSifra=""" & _PonudaArtikliSifra.ToString() & """" & _
             " PonudaArtikliMjera=""" & _PonudaArtikliMjera.ToString() & """" & _
             " PonudaArtikliKataloski=""" & _PonudaArtikliKataloski.ToString() & """" & _
             " PonudaArtikliRabatKN=""" & _PonudaArtikliRabatKN.ToString() & """" & _
             " PonudaArtikliRabatPosto=""" & _PonudaArtikliRabatPosto.ToString() & """" & _
             " PonudaArtikliPopust=""" & _PonudaArtikliPopust.ToString() & """" & _
             " PonudaArtikliPopustPosto=""" & _PonudaArtikliPopustPosto.ToString() & """" & _
             " PonudaArtikliPoreznaStopa=""" & _PonudaArtikliPoreznaStopa.ToString() & """" & _
             " PonudaArtikliCijenaRabat=""" & _PonudaArtikliCijenaRabat.ToString() & """" & _
             " PonudaPotpisDirektora=""" & _PonudaPotpisDirektora.ToString() & """" & _
             " PotpisDirektor=""" & FormatXml(_PotpisDirektor) & """" & _
             " RedniBrojeviArtikliPonuda=""" & _RedniBrojeviArtikliPonuda.ToString() & """" & _
             " PonudaFooterImeTvrtke=""" & _PonudaFooterImeTvrtke.ToString() & """" & _
             " PonudaFooterAdresa=""" & _PonudaFooterAdresa.ToString() & """" & _
             " PonudaFooterSjediste=""" & _PonudaFooterSjediste.ToString() & """" & _
             " PonudaFooterTelefon=""" & _PonudaFooterTelefon.ToString & """" & _
             " PonudaFooterMobitel=""" & _PonudaFooterMobitel.ToString & """" & _
             " PonudaFooterEmail=""" & _PonudaFooterEmail.ToString() & """" & _
             " PonudaFooterDrzava=""" & _PonudaFooterDrzava.ToString() & """" & _
             " PonudaFooterWeb=""" & _PonudaFooterWeb.ToString() & """" & _
             " PonudaFooterFax=""" & _PonudaFooterFax.ToString() & """" & _
             " PonudaFontNaslov=""" & DajFontString(9) & """" & _
             " PonudaFontV=""" & DajFontString(0) & """" & _
             " PonudaFontVNaziv=""" & DajFontString(23) & """" & _
             " PonudaFontM=""" & DajFontString(1) & """" & _
             " PonudaFontF=""" & DajFontString(4) & """" & _
             " />")

            'zavrsni tag
            sb.AppendLine("</root>")

            ' Parsing the built text before saving means that output which is not well-formed
            ' throws here, inside the Try, before anything is written to file_name.
            _xmlDocument = New XmlDocument
            _xmlDocument.LoadXml(sb.ToString)

            ' XmlDocument.Save creates the file or overwrites an existing one at file_name. On
            ' success the function reaches its end without a Return, so the caller gets the Byte
            ' default of 0.
            _xmlDocument.Save(file_name)
            'oslobadam memoriju, zatvaram sve
            _xmlDocument = Nothing

        Catch ex As Exception
            ' The message box shows the failure, and the caller gets 1 instead of 0.
            MsgBox(ex.Message)
            Return 1
        End Try
    End Function

   ''' <summary>
   ''' Writes every public property that can be written and has no custom attributes, so it needs no
   ''' list of names kept in step with the fields. It returns 0 when it finishes or skips, and it
   ''' has no Try, so an exception from GetValue, a currency overflow or a failed save reaches the
   ''' caller.
   ''' </summary>
   Public Function SpremiSettings(Optional ByVal _FileName As String = Nothing) As Byte
        ' While ucitavam is True, nothing is built or saved, and the Byte default of 0 is
        ' returned.
        If ucitavam Then Exit Function

        Dim fileName As String
        ' GetProperties() with no arguments returns the public instance and static properties of
        ' the runtime type, so properties declared in other parts of this partial class are
        ' included as well.
        Dim properties As System.Reflection.PropertyInfo() = Me.GetType().GetProperties()
        Dim xml As New XmlDocument()
        xml.LoadXml("<root></root>")
        Dim root As XmlNode = xml.DocumentElement
        Dim child As XmlElement = xml.CreateElement("Opcije")
        root.AppendChild(child)
        Dim att_s As XmlAttribute = Nothing
        For Each prop As System.Reflection.PropertyInfo In properties
         ' GetCustomAttributes(False) looks only at attributes declared directly on the property.
         ' Putting any attribute on a property therefore leaves it out of the saved file, and so
         ' does leaving it without a setter.
         If prop IsNot Nothing AndAlso prop.CanWrite AndAlso (prop.GetCustomAttributes(False).Length = 0) Then

           ' Each attribute is named exactly after its property, so renaming a property changes
           ' the key in the file.
           att_s = xml.CreateAttribute(prop.Name)
               ' The switch compares full type names as strings. Enums, nullable types and any
               ' type not listed go to Case Else.
               SELECT CASE prop.PropertyType.ToString()
                  Case "System.String"
                     ' A string still Nothing is written as an empty attribute.
                     att_s.Value = CStr(prop.GetValue(Me, Nothing))
                  Case "System.Boolean"
                     att_s.Value = prop.GetValue(Me, Nothing).ToString()
                  Case "System.Byte"
                     att_s.Value = prop.GetValue(Me, Nothing).ToString()
                  Case "System.Int32"
                     att_s.Value = prop.GetValue(Me, Nothing).ToString()
                  Case "System.Decimal"
                     ' The same encoding as the fixed writer is used: 0.5 is stored as "5000".
                     ' Digits past the fourth decimal place are not kept, and values outside the
                     ' currency range throw.
                     att_s.Value = Decimal.ToOACurrency(CDec(prop.GetValue(Me, Nothing))).ToString()
                  Case "System.Drawing.Color"
                     Dim color As System.Drawing.Color = prop.GetValue(Me, Nothing)

                     ' The four channels are each 0 to 255 and are joined in A, R, G, B order. For
                     ' example, a half-transparent blue is written as "128;0;0;255".
                     att_s.Value = color.A.ToString() & ";" & color.R.ToString() & ";" & color.G.ToString() & ";" & color.B.ToString()
                  Case "System.Drawing.Font"
                        ' If serialization fails, FontDajFontString returns an empty string, and
                        ' the attribute is saved empty without any error.
                        att_s.Value = FontDajFontString(prop.GetValue(Me, Nothing))
                  Case "System.DateTime"
                     ' DateTime.ToBinary packs the ticks and the Kind into one Int64, and
                     ' DateTime.FromBinary restores the date from that number.
                     att_s.Value = CDate(prop.GetValue(Me, Nothing)).ToBinary().ToString()
                  Case Else
                       ' This calls ToString on the value, so an enum is written by its member
                       ' name. A property of an unlisted reference type that holds Nothing throws
                       ' here.
                       att_s.Value = prop.GetValue(Me, Nothing).ToString()
                  End Select
                  child.Attributes.Append(att_s)

            End If
        Next
        ' In Visual Basic, comparing a String with "= Nothing" is also True for an empty string,
        ' so both Nothing and "" take the default path.
        If _FileName = Nothing Then
            ' For an _IDFirme of 0 the file is mAppPath\config.xml, and for 7 it is
            ' mAppPath\7\config.xml. That folder must already exist, or Save throws.
            If _IDFirme = 0 Then
                fileName = mAppPath & "\config.xml"
            Else
                fileName = mAppPath & "\" & _IDFirme.ToString() & "\config.xml"
            End If
        Else
            fileName = _FileName
        End If
        ' This overwrites any existing file. The element is built from the DOM, so property values
        ' that hold markup characters are escaped by the XmlDocument itself.
        xml.Save(fileName)
        xml = Nothing

    End Function
    ''' <summary>
    ''' Serializes a Font with BinaryFormatter and returns the bytes as Base64 text passed through
    ''' FormatXml, ready to be used as an attribute value.
    ''' </summary>
    Private Function FontDajFontString(ByVal font As Font) As String
        ' Create an instance of the '_fontString' and initialize to EmptyString.
        Dim _fontString As String = String.Empty
        ' Any exception from serializing is swallowed, so the caller cannot tell a failed font
        ' from one that produced an empty string.
        Try
            ' Create an instance of the 'BinaryFormatter' object.
            Dim formatter As New BinaryFormatter()
            ' Create a MemoryStream object.
            Dim xMemStream As New MemoryStream()
            ' Serrialize 'Font' object to 'MemoryStream'. 
            formatter.Serialize(xMemStream, font)
            ' Assign the serrialized 'Font' object to 'FontString'.
            _fontString = FormatXml(Convert.ToBase64String(xMemStream.ToArray()))
            ' Close the memorystream object.
            xMemStream.Close()
        Catch mException As Exception
        End Try
        ' This is String.Empty if any step above threw, because _fontString is only assigned after
        ' Serialize and the Base64 conversion succeed.
        Return _fontString
    End Function


End Class
