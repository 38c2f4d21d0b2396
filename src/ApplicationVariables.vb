''' <summary>
''' Holds process-wide state as public module fields, so any code in the project reads and writes
''' the same values. Fields with initializers are set once, when the module is first touched.
''' Several come from appSettings, one is decrypted, and the rest are fixed literals. The other IDs,
''' flags and dates start at their type defaults (zero, False or Nothing) until other code assigns
''' them.
''' </summary>
Module ApplicationVariables
    Public gStringConnection As String = System.Configuration.ConfigurationManager.AppSettings("ConnectionString")
    ''' <summary>
    ''' Decryption runs during module initialization, so a failure here surfaces on the first access
    ''' to any member of this module, not only this field.
    ''' </summary>
    Public gStringDBSetupPass As String = mdlEncryption.DESDecryptString(System.Configuration.ConfigurationManager.AppSettings("DBSetUpPass"))
    ''' <summary>
    ''' With no As clause this field is typed Object, not String.
    ''' </summary>
    Public gApplicationFolderName = "AlreTix"
    Public gStrFirstTimeRun As String = System.Configuration.ConfigurationManager.AppSettings("FirstRun")
    Public gStrDatabaseName As String = "CyrofenQuotationSystem"
    Public gStrSoftwareVersion As String = System.Configuration.ConfigurationManager.AppSettings("SoftwareVersion")
    ''' <summary>
    ''' Fixed preset locations for the data and log files, kept apart from gStrDBFilePath and
    ''' gStrDBLogPath below, which start empty.
    ''' </summary>
    Public gStrPresetDBFilePath As String = "C:\Program Files (x86)\Microsoft SQL Server\MSSQL.1\MSSQL\DATA\CyrofenQuotationSystem.mdf"
    Public gStrPresetDBLogPath As String = "C:\Program Files (x86)\Microsoft SQL Server\MSSQL.1\MSSQL\DATA\CyrofenQuotationSystem.ldf"
    Public gStrDBFilePath As String = ""
    Public gStrDBLogPath As String = ""
    Public gstrSavePath As String = "C:\"
    Public gstrEmployeeFirstName As String = ""
    Public gResult As Integer
    Public gUserID As Integer
    Public gSalutationID As Integer
    Public gDepartmentID As Integer
    Public gCompanyTypeID As Integer
    Public gPrivilegeID As Integer
    Public gDefaultID As Integer
    Public gAttachmentTypeID As Integer
    Public gAttachmentForeignID As Integer
    Public gAttachmentID As Integer
    Public gConfigurationKey As String
    Public gCompanyID As Integer
    ''' <summary>
    ''' Stays Nothing until assigned, unlike the numeric fields, which start at zero.
    ''' </summary>
    Public gContactPicture As Byte()
    Public gAddressID As Integer
    Public gContactID As Integer
    Public gLicRequested As Boolean
    Public gTrial As String
    Public gRegister As clsLicensing.Register
    Public gQuoteID As Long
    Public gPaymentID As Long
    Public gStageID As Long
    Public gReferralID As Long
    Public gLeadTimeID As Long
    Public gWarrantyID As Long
    Public gItemID As Long
    Public gQuoteItemID As Long
    Public gQuoteFollowupID As Long
    Public gTradingNameID As Long
    Public gQuoteNo As String
    Public gQuoteFileName As String
    Public gSectionID As Long
    Public gCustomerID As Long
    Public gUpdateQuote As Boolean
    Public gCopyQuote As Boolean
    Public gCopyQuoteWithItems As Boolean
    Public gUsername As String
    Public gCoType As String
    Public gCopyItem As Boolean
    Public gEmailUsername As String
    Public gEmailPassword As String
    Public gRptFileName As String
    Public gdtStartDate As Date
    Public gdtEndDate As Date
    Public gPostCodeID As Long
    Public gDblCompletePercent As Double = 0


    ''' <summary>
    ''' Insert is 0 and Edit is 1, so converting the Integer 0 gives Insert.
    ''' </summary>
    Public Enum gMode
        Insert = 0
        Edit = 1
    End Enum

End Module
