Imports System.Reflection

''' <summary>
''' Print templates, job J4. Loading a template writes the default config.xml, so these tests
''' share the collection of the other tests that use the default location.
''' </summary>
<Collection("DefaultLocation")>
Public Class TemplateTests

    ''' <summary>
    ''' The names come back in the order the attributes appear on the Opcije element.
    ''' </summary>
    Private Shared Function AttributeNames(fileName As String) As List(Of String)
        Return Opcije(fileName).Attributes.Cast(Of Xml.XmlAttribute)().Select(Function(a) a.Name).ToList()
    End Function

    ''' <summary>
    ''' A value of the property's type that differs from the one a new PrintOptions holds; texts
    ''' carry the characters that FormatXml escapes.
    ''' </summary>
    Private Shared Function OtherValue(prop As PropertyInfo, fresh As PrintOptions) As Object
        ' Values are chosen by the short type name; any other property type throws, so a template
        ' property of a new type fails loudly instead of being skipped.
        Select Case prop.PropertyType.Name
            Case "String" : Return prop.Name & " <&>"""
            ' Negating the fresh value makes this value always differ from the default.
            Case "Boolean" : Return Not CBool(prop.GetValue(fresh, Nothing))
            Case "Byte" : Return CByte(3)
            Case "Int32" : Return 7
            Case "Decimal" : Return 2.5D
            Case "Color" : Return Color.FromArgb(200, 1, 2, 3)
            Case "Font" : Return New Font(FontFamily.GenericSansSerif, 9.5F, FontStyle.Italic)
        End Select
        Throw New NotSupportedException(prop.PropertyType.Name)
    End Function

    <Theory>
    <InlineData("Faktura")>
    <InlineData("Ponuda")>
    <InlineData("Otpremnica")>
    <InlineData("Narudzbenica")>
    Public Sub EveryTemplateAttributeComesBackIntoItsProperty(document As String)
        Dim folder As String = NewFolder()
        Dim fresh As New PrintOptions()
        Dim source As New PrintOptions()
        ' The lambda chooses SpremiPredlozakFaktura, SpremiPredlozakPonuda and so on from the row,
        ' so one test body covers every document.
        Dim save = Sub(fileName As String) CallByName(source, "SpremiPredlozak" & document, CallType.Method, fileName)

        Dim namesFile As String = Path.Combine(folder, "names.xml")
        ' This first save uses default values only to learn which attributes the template writes;
        ' each must name a PrintOptions property.
        save(namesFile)
        Dim names As List(Of String) = AttributeNames(namesFile)
        Assert.Empty(names.Where(Function(n) GetType(PrintOptions).GetProperty(n) Is Nothing))
        For Each name As String In names
            Dim prop As PropertyInfo = GetType(PrintOptions).GetProperty(name)
            prop.SetValue(source, OtherValue(prop, fresh), Nothing)
        Next

        Dim template As String = Path.Combine(folder, document & ".xml")
        save(template)
        Dim loaded As New PrintOptions()
        ' A template is read with the same UcitajSetings that reads the settings file.
        loaded.UcitajSetings(template)

        Dim unchanged As New List(Of String)
        Dim lost As New List(Of String)
        For Each name As String In AttributeNames(template)
            Dim prop As PropertyInfo = GetType(PrintOptions).GetProperty(name)
            ' A value equal to the default would hide a lost attribute, so the test also fails
            ' when OtherValue did not change a property.
            If Equals(prop.GetValue(fresh, Nothing), prop.GetValue(source, Nothing)) Then unchanged.Add(name)
            If Not Equals(prop.GetValue(source, Nothing), prop.GetValue(loaded, Nothing)) Then lost.Add(name)
        Next
        Assert.Empty(unchanged)
        Assert.Empty(lost)
    End Sub

    <Fact>
    Public Sub TheIndexedFontLoaderTakesThePurchaseOrderTitleAndFooterFonts()
        Dim source As New PrintOptions()
        source.NarudzbenicaFontNaslov = New Font(FontFamily.GenericSansSerif, 16.0F, FontStyle.Bold)
        source.NarudzbenicaFontF = New Font(FontFamily.GenericSansSerif, 7.0F)
        Dim template As String = Path.Combine(NewFolder(), "Narudzbenica.xml")
        source.SpremiPredlozakNarudzbenica(template)

        Dim loaded As New PrintOptions()
        ' UcitajFont is not public, so it is reached through reflection with NonPublic and
        ' Instance binding flags.
        Dim ucitajFont As MethodInfo = GetType(PrintOptions).GetMethod("UcitajFont", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' The second argument picks the target property: the assertions expect 18 to set
        ' NarudzbenicaFontNaslov and 21 to set NarudzbenicaFontF.
        ucitajFont.Invoke(loaded, {ReadOpcije(template, "NarudzbenicaFontNaslov"), 18})
        ucitajFont.Invoke(loaded, {ReadOpcije(template, "NarudzbenicaFontF"), 21})

        Assert.Equal(16.0F, loaded.NarudzbenicaFontNaslov.Size)
        Assert.Equal(7.0F, loaded.NarudzbenicaFontF.Size)
    End Sub

    <Fact>
    Public Sub FormatXmlEscapesMarkupAndTakesNothing()
        Dim p As New PrintOptions()
        ' The ampersand appears once as &amp;, so it is escaped only once, not again after the
        ' other entities are added.
        Assert.Equal("a &lt;b&gt; &amp; &quot;c&quot;", p.FormatXml("a <b> & ""c"""))
        Assert.Equal("", p.FormatXml(Nothing))
    End Sub

End Class
