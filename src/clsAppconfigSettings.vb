Imports System.Configuration

''' <summary>
''' Saves appSettings into the program's own .config (the file BackUpConfig copies).
''' </summary>
Public Class clsAppconfigSettings

    ''' <summary>
    ''' Sets the key, adding it when missing, saves the file and rereads the section, so that
    ''' ConfigurationManager.AppSettings gives the new value at once.
    ''' </summary>
    Public Shared Sub WriteSetting(ByVal strKey As String, ByVal strValue As String)
        Dim cfg As Configuration = ConfigurationManager.OpenExeConfiguration(System.Reflection.Assembly.GetExecutingAssembly.Location)
        cfg.AppSettings.Settings.Remove(strKey)
        cfg.AppSettings.Settings.Add(strKey, strValue)
        cfg.Save(ConfigurationSaveMode.Modified)
        ConfigurationManager.RefreshSection("appSettings")
    End Sub

End Class
