''' <summary>
''' Reads and writes the module's configuration file, which lies beside this assembly.
''' </summary>
Public Class ConfigurationManager
    Private Shared ReadOnly ConfigFile As String = Path.Combine(Path.GetDirectoryName(GetType(ConfigurationManager).Assembly.Location), "SplioConfig.xml")

    ''' <summary>
    ''' The stored configuration, or the starting values with an empty header for each output file
    ''' type where there is no file yet.
    ''' </summary>
    Public Shared Function ReadConfig() As Configuration
        If Not File.Exists(ConfigFile) Then
            Dim config As New Configuration
            For Each t As def.OutputFileType In [Enum].GetValues(GetType(def.OutputFileType))
                config.headers.Add(New OutputHeader With {.OutputType = t})
            Next
            Return config
        End If
        Using stream = File.OpenRead(ConfigFile)
            Return New XmlSerializer(GetType(Configuration)).Deserialize(stream)
        End Using
    End Function

    ''' <summary>
    ''' Stores def.gConfig in the configuration file.
    ''' </summary>
    Public Shared Sub WriteConfig()
        Using stream = File.Create(ConfigFile)
            Call New XmlSerializer(GetType(Configuration)).Serialize(stream, def.gConfig)
        End Using
    End Sub
End Class
