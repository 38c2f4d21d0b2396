Imports System.Configuration
Imports ValtatiaQuoteBusinessFramework

Public Class clsApplicationObjects

#Region "Variables"
    Public Shared AppConfig As AppConfig
    Public Shared Users As Users
    Public Shared ApplicationEvent As ApplicationEvent
    Public Shared UserAuthorisations As UserAuthorisations
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Initialises the instances declared above from the XML file. 
    ''' This is really nothing more than an simple way to load the data an place it into an object
    ''' </summary>
    ''' <remarks>
    ''' Justification   : Simply populates an object with data from an XML file. The XML file helps to decouple the application from the database
    ''' </remarks>
    Shared Sub New()

        ' Runs once, before first use of any shared member. A failure is only logged, so members
        ' set after the failing step stay Nothing.
        Try

            ' Create object
            clsApplicationObjects.AppConfig = New AppConfig(ConfigurationManager.AppSettings.Item("XmlFile"))

            ' Create object
            clsApplicationObjects.ApplicationEvent = New ApplicationEvent(clsApplicationObjects.AppConfig.AppName)
            clsApplicationObjects.UserAuthorisations = New UserAuthorisations

            clsApplicationObjects.Users = New Users

        Catch ex As Exception
            clsLogging.Log(ex)
        End Try

    End Sub
#End Region

End Class
