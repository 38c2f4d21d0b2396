''' <summary>
''' The application objects that clsApplicationObjects creates, with the members it uses.
''' </summary>
Public Class AppConfig

    Public ReadOnly AppName As String

    ''' <summary>
    ''' The application's name comes from the AppName element of the XML file when that file is
    ''' there, and is the program's own product name otherwise.
    ''' </summary>
    Public Sub New(ByVal strXmlFile As String)
        If IO.File.Exists(strXmlFile) Then
            AppName = Xml.Linq.XElement.Load(strXmlFile).Element("AppName").Value
        Else
            AppName = Application.ProductName
        End If
    End Sub

End Class

Public Class ApplicationEvent

    Public ReadOnly AppName As String

    Public Sub New(ByVal strAppName As String)
        AppName = strAppName
    End Sub

End Class

Public Class Users
End Class

Public Class UserAuthorisations
End Class
