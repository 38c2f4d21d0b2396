Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports System.Xml
Imports System.Xml.XPath
''' <summary>
''' Backs up the program's .config under local application data and recovers a tested connection
''' string from that copy.
''' </summary>
Friend Module mdlConfig


    ''' <summary>
    ''' Copies the backed-up config back beside the executable, overwriting the current one, then
    ''' reads its ConnectionString appSetting; returns True only when that string is non-empty and
    ''' opens a connection.
    ''' </summary>
    Public Function RestoreConfig(ByVal strApplicationFolderName As String) As Boolean

        Dim blnResult As Boolean = True
        Dim strSettingsPath As String = ""
        Dim strConnectionString As String = ""


        Try

            'First check if file exists where it should
            strSettingsPath = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & strApplicationFolderName & "\" & Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly.Location & ".config")

            ' The path matches the one BackUpConfig writes: local application data, the folder
            ' name, then the executable's file name with .config added.
            If System.IO.File.Exists(strSettingsPath) = True Then
                'Copy original file from backup
                System.IO.File.Copy(strSettingsPath, Windows.Forms.Application.StartupPath & "\" & Path.GetFileName(strSettingsPath), True)
                'Attempt to restore DB connection

                strConnectionString = GetNodeValueFromXML("configuration/appSettings", strSettingsPath)

            End If

            ' VB's Or evaluates both sides, so when no backup exists the empty string is still
            ' tried; a failed open or an empty string gives False.
            If Not ConnectToDatabase(strConnectionString) = True Or strConnectionString.Length = 0 Then
                blnResult = False
            Else
                gStringConnection = strConnectionString
            End If

        Catch ex As Exception
            blnResult = False
            LogError("RestoreConfig: " & ex.Message)

        End Try

        Return blnResult

    End Function

    ''' <summary>
    ''' Creates the folder if needed and copies the executable's .config into it, replacing any
    ''' earlier copy; errors are logged rather than raised.
    ''' </summary>
    Public Sub BackUpConfig(ByVal strFolderName As String)

        Dim strConfigFileToBackUp As String = System.Reflection.Assembly.GetExecutingAssembly.Location & ".config"
        Dim strBackUpDirectory As String

        strBackUpDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & strFolderName
 
        Try
            'Ensure backup folder is created
            If Not System.IO.Directory.Exists(strBackUpDirectory) Then
                System.IO.Directory.CreateDirectory(strBackUpDirectory)
            End If

            'Copy config file backup
            If System.IO.File.Exists(strConfigFileToBackUp) = True Then
                System.IO.File.Copy(strConfigFileToBackUp, strBackUpDirectory & "\" & Path.GetFileName(strConfigFileToBackUp), True)
            End If

        Catch ex As Exception
            LogError("BackUpConfig: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the value attribute of an element with key ConnectionString below the nodes matched
    ''' by the XPath strNode, or an empty string when there is none.
    ''' </summary>
    Public Function GetNodeValueFromXML(ByVal strNode As String, ByVal strXMLPath As String)

        Dim strKeyValue As String = ""

        '   create document
        Dim xmlSettings As New XmlReaderSettings()
        ' With no resolver, external DTDs or entities referenced by the file are not fetched.
        xmlSettings.XmlResolver = Nothing
        Dim xPathDoc As XPathDocument
        Using objReader As XmlReader = XmlReader.Create(strXMLPath, xmlSettings)
            xPathDoc = New XPathDocument(objReader)
        End Using
        '   create navigator
        Dim XMLNav As XPathNavigator = xPathDoc.CreateNavigator()

        Dim xPathNodeIt As XPathNodeIterator
        Dim xPathNav As XPathNavigator
        Dim xPathNodeIt2 As XPathNodeIterator

        '   select appropriate subset of the document
        xPathNodeIt = XMLNav.Select(strNode)
        '   evaluate them
        Do While (xPathNodeIt.MoveNext)
            '   get the current element
            xPathNav = xPathNodeIt.Current
            '   retrieve all children that are of element type...
            xPathNodeIt2 = xPathNav.SelectDescendants(XPathNodeType.Element, False)
            ' False leaves out the matched node itself, so for appSettings this walks its add
            ' elements; Exit Do leaves only this loop, so with several matched nodes the last one
            ' holding the key wins.
            Do While (xPathNodeIt2.MoveNext)

                ' GetAttribute gives an empty string for a missing attribute, so elements without
                ' key are skipped; the match is case-sensitive.
                If (xPathNodeIt2.Current.GetAttribute("key", "").Equals("ConnectionString")) Then
                    strKeyValue = xPathNodeIt2.Current.GetAttribute("value", "")
                    Exit Do
                End If

            Loop

            '   iterate through children...
        Loop

        Return strKeyValue

    End Function

    ''' <summary>
    ''' Tests a connection string by opening and closing a connection; any exception, such as from a
    ''' malformed, empty or unreachable target, gives False.
    ''' </summary>
    Public Function ConnectToDatabase(ByVal strConnectionString As String) As Boolean

        Dim blnResult As Boolean = False
        Dim SqlConnectionObj As SqlConnection = Nothing

        Try

            SqlConnectionObj = New SqlClient.SqlConnection(strConnectionString)
            SqlConnectionObj.Open()

            blnResult = True

        Catch ex As Exception
            blnResult = False
        Finally
            ' The connection is Nothing when the constructor threw, hence the check before Close.
            If Not SqlConnectionObj Is Nothing Then
                'Close connection
                SqlConnectionObj.Close()

            End If
        End Try

        Return blnResult

    End Function

End Module
