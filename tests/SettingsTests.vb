Imports Westwind.Utilities.Configuration

''' <summary>
''' Reads the settings in an AppDomain of its own, so each probe gets a fresh App and loads the
''' settings file again.
''' </summary>
Public Class SettingsProbe
    Inherits MarshalByRefObject

    Public Function ConfigFile() As String
        Return CType(App.Configuration.Provider, ConfigurationFileConfigurationProvider(Of AppConfig)).ConfigurationFile
    End Function

    Public Function StationName() As String
        Return App.Configuration.StationName
    End Function

    Public Sub WriteStationName(name As String)
        App.Configuration.StationName = name
        App.Configuration.Write()
    End Sub

    ''' <summary>Runs the action against a probe in a new AppDomain.</summary>
    Public Shared Function Fresh(Of T)(action As Func(Of SettingsProbe, T)) As T
        Dim domain As AppDomain = AppDomain.CreateDomain("settings", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            Return action(CType(domain.CreateInstanceAndUnwrap(GetType(SettingsProbe).Assembly.FullName, GetType(SettingsProbe).FullName), SettingsProbe))
        Finally
            AppDomain.Unload(domain)
        End Try
    End Function

End Class

Public Class SettingsTests

    ''' <summary>Runs the test and puts the settings file back as it was.</summary>
    Private Shared Sub KeepingSettingsFile(test As Action(Of String))
        Dim configFile As String = SettingsProbe.Fresh(Function(p) p.ConfigFile())
        Dim saved As Byte() = File.ReadAllBytes(configFile)
        Dim oldBadFiles As String() = Directory.GetFiles(Path.GetDirectoryName(configFile), "*.BAD.xml")
        Try
            test(configFile)
        Finally
            File.WriteAllBytes(configFile, saved)
            For Each badFile As String In Directory.GetFiles(Path.GetDirectoryName(configFile), "*.BAD.xml").Except(oldBadFiles)
                File.Delete(badFile)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub WrittenValueIsReadBackByAFreshLoad()
        KeepingSettingsFile(Sub(configFile)
                                SettingsProbe.Fresh(Function(p)
                                                        p.WriteStationName("Tent 42")
                                                        Return True
                                                    End Function)
                                Assert.Equal("Tent 42", SettingsProbe.Fresh(Function(p) p.StationName()))
                                ' The settings folder's names drop what a file name can't hold.
                                Assert.Equal("ab", GlobalFunctions.RemoveInvalidFileNameChars("a/b"))
                            End Sub)
    End Sub

    <Fact>
    Public Sub BrokenFileIsMovedAsideAndReplacedByDefaults()
        KeepingSettingsFile(Sub(configFile)
                                Dim folder As String = Path.GetDirectoryName(configFile)
                                Dim oldBadFiles As String() = Directory.GetFiles(folder, "*.BAD.xml")
                                ' A value that does not parse as its property's type makes the load fail.
                                Dim broken As String = "<configuration><AppConfig><add key=""StationName"" value=""Tent 7"" /><add key=""MessageTimeOut_Seconds"" value=""ten"" /></AppConfig></configuration>"
                                File.WriteAllText(configFile, broken)

                                Assert.Equal("Tent 1", SettingsProbe.Fresh(Function(p) p.StationName()))

                                Dim badFile As String = Assert.Single(Directory.GetFiles(folder, "*.BAD.xml").Except(oldBadFiles))
                                Assert.Equal(broken, File.ReadAllText(badFile))
                                Assert.Contains("key=""StationName"" value=""Tent 1""", File.ReadAllText(configFile))
                            End Sub)
    End Sub

End Class
