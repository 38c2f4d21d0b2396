' Shared helpers used across the application: reading image files into byte arrays and back into
' Bitmaps, writing to the Windows event log and a daily text log, exporting the current quote as a
' PDF with Crystal Reports, lenient number parsing, and backing up and restoring the executable's
' .config file under the user's local application data folder. The helpers do not throw; failures
' are shown in a message box, written to a log, or turned into a return value such as Nothing,
' False or -1. ExportQuoteReportToDisk and RestoreConfig read or write the shared
' ApplicationVariables globals, so the quote ID and file name must be set before an export.
Option Explicit On
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class clsGeneralMethods

    ''' <summary>
    ''' Reads the whole file in one Read call into an array sized from FileInfo.Length; an empty
    ''' file gives a zero-length array, and if opening or sizing fails the message box is shown and
    ''' Nothing is returned.
    ''' </summary>
    Public Shared Function ReadImageToByteArray(ByVal strFileName As String) As Byte()

        Dim FS As FileStream
        Dim FI As FileInfo
        Dim BR() As Byte = Nothing

        FS = Nothing

        Try
            ' Open file for reading
            FS = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
            'Open the file for reading to Filestream object

            FI = New FileInfo(strFileName)

            Dim lngFileSize As Long
            lngFileSize = FI.Length 'get the length of the file to the lngFileSize

            Dim intFileSize As Int32
            ' Convert.ToInt32 throws OverflowException for files over Int32.MaxValue bytes, which
            ' lands in the Catch.
            intFileSize = Convert.ToInt32(lngFileSize)

            ' ReDim takes the upper bound, so a 1000-byte file gives BR(999), with indices 0 to
            ' 999.
            ReDim BR(intFileSize - 1)

            'Read the file to the byte array
            FS.Read(BR, 0, intFileSize)

        Catch ex As Exception
            MessageBox.Show("Error reading image to array :" + ex.Message)
        Finally
            ' Closing in Finally releases the file handle whether or not the read failed.
            If FS IsNot Nothing Then FS.Close()
        End Try

        Return (BR)

    End Function


    ''' <summary>
    ''' Returns Nothing and shows a message when the bytes are Nothing or are not a readable image.
    ''' </summary>
    Public Shared Function GetImageFromByteArray(ByVal bytePicture As Byte()) As Image
        'Creating Memory Stream to hold  the bytes(that store the picture )
        Dim mstream As MemoryStream = Nothing
        Dim bitPicture As Image = Nothing

        Try
            'Initialise the MemoryStream with the byte data of the img field
            mstream = New MemoryStream(bytePicture)

            'Read the stream  into an image object
            Using imgFromStream As Image = Bitmap.FromStream(mstream)
                ' Copying into a new Bitmap detaches the image from the stream, because an image
                ' loaded with FromStream needs its stream left open; this lets the Finally block
                ' close mstream while the returned image stays usable.
                bitPicture = New Bitmap(imgFromStream)
            End Using

        Catch ex As Exception
            'Error reading stream
            MessageBox.Show("GetImageFromByteArray :" + ex.Message)
        Finally
            'close the stream and dispose of the stream object
            'If we missed that we would have a serious memory leak
            If mstream IsNot Nothing Then
                mstream.Close()
                mstream.Dispose()
            End If
        End Try

        Return (bitPicture)

    End Function


    ''' <summary>
    ''' Uses the same read pattern as ReadImageToByteArray, fixed to a JPEG named Autumn Leaves.jpg
    ''' in the executable's folder; if that file is missing, the message box is shown and Nothing is
    ''' returned.
    ''' </summary>
    Public Shared Function GetDefaultPicture() As Byte()
        Dim FS As FileStream
        Dim FI As FileInfo
        Dim BR() As Byte = Nothing
        Dim intFileSize As Integer

        Dim strImageFileName As String

        strImageFileName = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Application.ExecutablePath), "Autumn Leaves.jpg")


        FS = Nothing
        Try
            ' Open file for reading
            FS = New FileStream(strImageFileName, FileMode.Open, FileAccess.Read) 'Open the file for reading to Filestream object

            FI = New FileInfo(strImageFileName)

            Dim lngFileSize As Long
            lngFileSize = FI.Length() 'get the length of the file to the lngFileSize 

            intFileSize = Convert.ToInt32(lngFileSize)

            ReDim BR(intFileSize - 1)

            'Read the file to the byte array
            FS.Read(BR, 0, intFileSize)

        Catch ex As Exception
            MessageBox.Show("Error reading image to array :" + ex.Message)
        Finally
            If FS IsNot Nothing Then FS.Close()
        End Try

        Return (BR)

    End Function


    ''' <summary>
    ''' Returns True once the entry is written and False on any failure, including a failure to
    ''' create the source.
    ''' </summary>
    Public Shared Function WriteToEventLog(ByVal Entry As String, Optional ByVal AppName As String = "VB.NET Application", Optional ByVal EventType As EventLogEntryType = EventLogEntryType.Information, Optional ByVal LogName As String = "Application") As Boolean
        Dim objEventLog As New EventLog()
        Dim bResult As Boolean

        Try
            ' A new source is registered under LogName only when AppName is not yet registered; an
            ' existing source keeps the log it already has.
            If Not EventLog.SourceExists(AppName) Then EventLog.CreateEventSource(AppName, LogName)
            objEventLog.Source = AppName
            objEventLog.WriteEntry(Entry, EventType)
            bResult = True
        Catch ex As Exception
            bResult = False
        End Try
        Return bResult
    End Function

    ''' <summary>
    ''' Returns True only after a PDF is written; when the quote query returns no rows nothing is
    ''' assigned, so the function returns its default of False.
    ''' </summary>
    Public Shared Function ExportQuoteReportToDisk() As Boolean

        Dim rdQuote As New ReportDocument
        Dim ds As DataSet
        Dim strQuotePDFFilePath As String = Nothing
        Dim txtAttention As TextObject
        Dim txtFrom As TextObject
        Dim txtDate As TextObject
        Dim txtFreight As TextObject
        Dim txtGST As TextObject
        Dim txtCurrencyVariation As TextObject
        Dim txtProfessionalIndemnity As TextObject
        Dim daQuoteReport As vwQuoteReportDataAdapter

        Try
            ' The report file is loaded by a relative path, so it resolves against the current
            ' working directory.
            rdQuote.Load("rptQuotePreview.rpt")
            ds = New vwQuoteReportDataSet
            daQuoteReport = New vwQuoteReportDataAdapter
            ' Fills the view for the quote whose ID is held in ApplicationVariables.gQuoteID.
            daQuoteReport.Fill(DirectCast(ds, vwQuoteReportDataSet), ApplicationVariables.gQuoteID)

            If ds.Tables(0).Rows.Count > 0 Then
                ' Get attention and from
                txtAttention = DirectCast(rdQuote.ReportDefinition.ReportObjects("txtAttention"), TextObject)
                ' Only the first row supplies the header fields, and each pair of name columns is
                ' joined with a space.
                txtAttention.Text = ds.Tables(0).Rows(0).Item("qCustomerContactContactFirstName") & " " & ds.Tables(0).Rows(0).Item("qCustomerContactContactLastName")
                txtFrom = DirectCast(rdQuote.ReportDefinition.ReportObjects("txtFrom"), TextObject)
                txtFrom.Text = ds.Tables(0).Rows(0).Item("qEmployeeContactContactFirstName") & " " & ds.Tables(0).Rows(0).Item("qEmployeeContactContactLastName")

                ' get date
                txtDate = DirectCast(rdQuote.ReportDefinition.ReportObjects("txtDate"), TextObject)
                txtDate.Text = ds.Tables(0).Rows(0).Item("QuoteDateTime")

                ' Get freight
                txtFreight = DirectCast(rdQuote.ReportDefinition.ReportObjects("txtFreight"), TextObject)
                ' Math.Round with 0 digits rounds halves to the even number, so 1234.5 shows as
                ' $1234 and 1235.5 as $1236.
                txtFreight.Text = "$" & Math.Round(ds.Tables(0).Rows(0).Item("QuoteFreight"), 0)

                ' Get GST
                Dim dsReport As DataSet
                ' Each configuration lookup takes its value from column 1 of the first row, and a
                ' text object is overwritten only when the setting exists; otherwise the report
                ' keeps the text stored in the report file.
                dsReport = clsDatabaseFunctions.ConfigurationGetDataset("GST", "", "")
                If dsReport.Tables(0).Rows.Count > 0 Then
                    txtGST = DirectCast(rdQuote.ReportDefinition.ReportObjects("txtGST"), TextObject)
                    ' A stored value of 10 displays as 10%.
                    txtGST.Text = dsReport.Tables(0).Rows(0)(1) & "%"
                End If

                ' Get Professional Indemnity
                dsReport = clsDatabaseFunctions.ConfigurationGetDataset("Professional Indemnity", "", "")
                If dsReport.Tables(0).Rows.Count > 0 Then
                    txtProfessionalIndemnity = DirectCast(rdQuote.ReportDefinition.ReportObjects("txtProfessionalIndemnity"), TextObject)
                    txtProfessionalIndemnity.Text = dsReport.Tables(0).Rows(0)(1)
                End If

                ' Get Currency Variation
                dsReport = clsDatabaseFunctions.ConfigurationGetDataset("Currency Variation", "", "")
                If dsReport.Tables(0).Rows.Count > 0 Then
                    txtCurrencyVariation = DirectCast(rdQuote.ReportDefinition.ReportObjects("txtCurrencyVariation"), TextObject)
                    txtCurrencyVariation.Text = (dsReport.Tables(0).Rows(0)(1))
                End If

                ' Get PDF file save path
                dsReport = clsDatabaseFunctions.ConfigurationGetDataset("Report PDF Path", "", "")
                If dsReport.Tables(0).Rows.Count > 0 Then
                    strQuotePDFFilePath = dsReport.Tables(0).Rows(0)(1)

                    ' A failure creating the directory only shows a message and records False;
                    ' execution continues to the export, and any exception there is caught by the
                    ' outer handler.
                    Try
                        If Not Directory.Exists(strQuotePDFFilePath) Then
                            Directory.CreateDirectory(strQuotePDFFilePath)
                        End If

                    Catch err As Exception
                        MsgBox("Error: creating directory " & err.Message)
                        ExportQuoteReportToDisk = False
                    End Try
                End If

                ' A missing Report PDF Path setting leaves the path Nothing, so the export stops
                ' here with False.
                If String.IsNullOrEmpty(strQuotePDFFilePath) Then
                    LogError("Report PDF Path is not configured")
                    Return False
                End If

                ds.Tables(0).TableName = "quote"
                ds.DataSetName = "quote"
                rdQuote.SetDataSource(ds.Tables(0))
                ' The output file is the configured folder, a backslash,
                ' ApplicationVariables.gQuoteFileName and .pdf.
                rdQuote.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, strQuotePDFFilePath + "\" + ApplicationVariables.gQuoteFileName + ".pdf")
                ExportQuoteReportToDisk = True
            End If

        Catch err As Exception
            LogError("Error loading report" + err.Message)
            ExportQuoteReportToDisk = False
        Finally
            ' The report document is closed and disposed on every path, including the early Return
            ' False.
            rdQuote.Close()
            rdQuote.Dispose()
        End Try

    End Function


    ''' <summary>
    ''' Any parse failure, including Nothing, gives -1, so callers cannot tell a failed parse from
    ''' the text -1; for example, 12 gives 12 and abc gives -1.
    ''' </summary>
    Public Shared Function ConvertToInteger(ByVal str As String) As Integer
        Dim x As Integer = 0

        Try
            x = Int32.Parse(str)
        Catch ex As Exception
            x = -1
        End Try

        Return x

    End Function

    ''' <summary>
    ''' Parses with the current culture's number format and returns -1 on failure, as
    ''' ConvertToInteger does.
    ''' </summary>
    Public Shared Function ConvertToDouble(ByVal str As String) As Double
        Dim x As Double = 0

        Try
            x = Double.Parse(str)
        Catch ex As Exception
            x = -1
        End Try

        Return x

    End Function


    ''' <summary>
    ''' Follows the same -1 convention; for example, 12.5 gives 12.5 and an empty string gives -1.
    ''' </summary>
    Public Shared Function ConvertToDecimal(ByVal str As String) As Decimal
        Dim x As Decimal = 0

        Try
            x = Decimal.Parse(str)
        Catch ex As Exception
            x = -1
        End Try

        Return x

    End Function

    ''' <summary>
    ''' Reverse of BackUpConfig: copies the saved config from the local application data folder back
    ''' next to the executable, then reads the connection string from it and tests it. Returns True
    ''' only when a non-empty connection string connects, and only then stores it in
    ''' ApplicationVariables.gStringConnection.
    ''' </summary>
    Public Shared Function RestoreConfig(ByVal strApplicationFolderName As String) As Boolean
        Dim blnOK As Boolean = True
        Dim strConfigFile As String = ""
        Dim strConnectionString As String = ""
        Try
            ' The backup name is the assembly file name plus .config; for an assembly App.exe,
            ' that is App.exe.config inside the named folder under LocalApplicationData.
            strConfigFile = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & strApplicationFolderName & "\" & Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly.Location & ".config")
            If File.Exists(strConfigFile) Then
                File.Copy(strConfigFile, Application.StartupPath & "\" & Path.GetFileName(strConfigFile), True)
                strConnectionString = CStr(mdlConfig.GetNodeValueFromXML("configuration/appSettings", strConfigFile))
            End If
            ' Or does not short-circuit, so ConnectToDatabase runs even when no backup existed and
            ' the string is empty; either an empty string or a failed connection returns False.
            If mdlConfig.ConnectToDatabase(strConnectionString) = False Or strConnectionString.Length = 0 Then
                blnOK = False
            Else
                ApplicationVariables.gStringConnection = strConnectionString
            End If
        Catch ex As Exception
            blnOK = False
            WriteToLogFile("RestoreConfig", ex.Message)
        End Try
        Return blnOK
    End Function

    ''' <summary>
    ''' Copies the running assembly's .config into the named folder under LocalApplicationData,
    ''' overwriting any earlier copy, for RestoreConfig to bring back later; failures are written to
    ''' the text log instead of being raised.
    ''' </summary>
    Public Shared Sub BackUpConfig(ByVal strFolderName As String)
        Dim strConfig As String = System.Reflection.Assembly.GetExecutingAssembly.Location & ".config"
        Dim strFolder As String
        strFolder = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & strFolderName
        Try
            If Directory.Exists(strFolder) = False Then Directory.CreateDirectory(strFolder)
            If File.Exists(strConfig) Then File.Copy(strConfig, strFolder & "\" & Path.GetFileName(strConfig), True)
        Catch ex As Exception
            WriteToLogFile("BackUpConfig", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Appends a timestamped entry to a per-day file, Log_ followed by the day, month and two-digit
    ''' year, in the startup folder, so each day starts a new file. Any exception is swallowed,
    ''' which keeps this safe to call from other Catch blocks without throwing.
    ''' </summary>
    Public Shared Sub WriteToLogFile(ByVal location As String, ByVal err As String)
        Dim fsLogFile As FileStream = Nothing ' Creates a FileStream object. 
        Dim fsLogFile2 As FileStream = Nothing
        Dim strLogFileName As String
        Dim swFromFile As StreamWriter = Nothing ' Create a StreamWriter object. 
        Dim SwFromFile2 As StreamWriter = Nothing

        Try
            strLogFileName = Application.StartupPath & "\Log_" & Format(Today(), "dd-MM-yy").ToString() & ".txt"

            ' The first open with OpenOrCreate creates the file if it is missing and is closed at
            ' once; the second stream, opened in Append mode, writes the entry at the end.
            fsLogFile = New FileStream(strLogFileName, FileMode.OpenOrCreate, FileAccess.ReadWrite)
            swFromFile = New StreamWriter(fsLogFile)
            swFromFile.Close()
            fsLogFile.Close()

            fsLogFile2 = New FileStream(strLogFileName, FileMode.Append, FileAccess.Write)
            SwFromFile2 = New StreamWriter(fsLogFile2)
            ' Each entry is a blank line, the current time, and then the location and message
            ' between two dashed rules.
            SwFromFile2.WriteLine("")
            SwFromFile2.WriteLine(Now())
            SwFromFile2.WriteLine("--------------------------------------------")
            SwFromFile2.WriteLine(location & ", " & err)
            SwFromFile2.WriteLine("--------------------------------------------")
            SwFromFile2.Close()
            fsLogFile2.Close()

        Catch ex As Exception

        End Try
    End Sub

End Class
