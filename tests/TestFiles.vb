''' <summary>
''' Folders and settings files for the tests.
''' </summary>
Friend Module TestFiles

    ''' <summary>
    ''' A new empty folder under the temp folder.
    ''' </summary>
    Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "tipovi-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Writes a settings file whose Opcije element holds the given attribute text.
    ''' </summary>
    Function WriteOpcije(fileName As String, attributes As String) As String
        File.WriteAllText(fileName, "<root><Opcije " & attributes & " /></root>")
        Return fileName
    End Function

    ''' <summary>
    ''' The Opcije element of a settings file.
    ''' </summary>
    Function Opcije(fileName As String) As Xml.XmlNode
        Dim xml As New Xml.XmlDocument()
        xml.Load(fileName)
        Return xml.SelectSingleNode("//Opcije")
    End Function

    ''' <summary>
    ''' The attribute of the Opcije element of a settings file, Nothing when it is not there.
    ''' </summary>
    Function ReadOpcije(fileName As String, name As String) As String
        Dim attribute As Xml.XmlAttribute = Opcije(fileName).Attributes(name)
        Return If(attribute Is Nothing, Nothing, attribute.Value)
    End Function

    ''' <summary>
    ''' The default settings file in the program folder.
    ''' </summary>
    Function DefaultFile() As String
        Return Path.Combine(New AssemblyPathInfo().DirectoryPath, "config.xml")
    End Function

End Module
