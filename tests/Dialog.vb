' def holds globals, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Does the host's part for the tests: a database made from stubs/syvoza.sql, the configuration file
''' beside SplioExport, and the dialog opened on them.
''' </summary>
Module Dialog
    Public ReadOnly Folder As String = Path.GetDirectoryName(GetType(def).Assembly.Location)
    Public ReadOnly ConfigFile As String = Path.Combine(Folder, "SplioConfig.xml")

    ''' <summary>
    ''' Stores the configuration that fill makes of the starting one, in a new configuration file,
    ''' and opens the dialog on a new database, as a new process of the host would.
    ''' </summary>
    Public Function Open(Optional ByVal fill As Action(Of Configuration) = Nothing) As extSplio.frmOptions
        Dim database = Path.Combine(Folder, "syvoza.sdf")
        File.Delete(database)
        Using cx As New SqliteConnection("Data Source=" & database)
            cx.Open()
            Using cmd = cx.CreateCommand()
                cmd.CommandText = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "syvoza.sql"))
                cmd.ExecuteNonQuery()
            End Using
        End Using
        def.gCxString = "Data Source=" & database
        File.Delete(ConfigFile)
        def.gConfig = ConfigurationManager.ReadConfig()
        If fill IsNot Nothing Then fill(def.gConfig)
        ConfigurationManager.WriteConfig()
        def.gConfig = ConfigurationManager.ReadConfig()
        Dim frm As New extSplio.frmOptions
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>
    ''' What the dialog says (SyvozaMessage) while the button is clicked.
    ''' </summary>
    Public Function Click(ByVal button As Button) As String
        Dim said As New StringWriter
        Dim out = Console.Out
        Console.SetOut(said)
        Try
            button.PerformClick()
            Application.DoEvents()
        Finally
            Console.SetOut(out)
        End Try
        Return said.ToString
    End Function
End Module
