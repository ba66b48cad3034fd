Imports System.IO
Imports System.Xml.Serialization

''' <summary>
''' Reads and writes def.gConfig in the module's configuration file, beside the module.
''' </summary>
Public Class ConfigurationManager
    ''' <summary>
    ''' The path comes from the assembly's own location rather than the current directory, so the
    ''' file is found beside the module whatever folder the host runs from.
    ''' </summary>
    Public Shared ReadOnly ConfigFile As String = Path.Combine(Path.GetDirectoryName(GetType(ConfigurationManager).Assembly.Location), "SplioConfig.xml")

    Public Shared Sub ReadConfig()
        Using reader As New StreamReader(ConfigFile)
            ' The whole def.gConfig object is replaced by the deserialised one, and a missing or
            ' malformed file throws here.
            def.gConfig = CType(New XmlSerializer(GetType(Config)).Deserialize(reader), Config)
        End Using
    End Sub

    Public Shared Sub WriteConfig()
        ' StreamWriter truncates and rewrites the file in full on every save.
        Using writer As New StreamWriter(ConfigFile)
            Call New XmlSerializer(GetType(Config)).Serialize(writer, def.gConfig)
        End Using
    End Sub
End Class
