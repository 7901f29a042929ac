''' <summary>
''' Holds process-wide shared state: the logged-in user, the IDs of the company, quotation, item,
''' attachment and report records currently in use, and configuration values. The fields are plain
''' globals with no locking, so one piece of code sets a value and later code reads it, and each
''' value stays until something overwrites it. Fields with initializers are set once, when the
''' module is first used, so a later clsAppconfigSettings.WriteSetting call does not change them.
''' </summary>
Friend Module ApplicationVariables
    Friend g_strLoggedInUser As String
    Friend g_lngLoggedInUserID As Long
    Friend g_intLoggedInUserPrivLevel As Integer
    'Global Variables
    Public g_blnRequestLogout As Boolean
    Public g_lngUserID As Long
    Public g_lngSalutationID As Long
    Public g_lngDepartmentID As Long
    Public g_lngCompanyTypeID As Long
    Public g_lngPrivilegeID As Long
    Public g_lngDefaultID As Long
    Public g_lngAttachmentTypeID As Long
    Public g_lngAttachmentForiegnID As Long
    Public g_lngAttachmentID As Long
    Public g_blnLicRequested As Boolean
    Public g_rRegister As clsLicensing.Register

#Region "Connection String"
    ''' <summary>
    ''' If the key is absent from appSettings, this is Nothing rather than an empty string.
    ''' </summary>
    Public g_strConnectionString As String = Configuration.ConfigurationManager.AppSettings("ExistcoGenericConnectionString")
#End Region

#Region "Database Setup Password"
    ''' <summary>
    ''' The setting is passed through DESDecryptString during module initialization, so an exception
    ''' there surfaces as a TypeInitializationException on first use of any member of this module.
    ''' </summary>
    Public g_strDBSetupPass As String = DESDecryptString(Configuration.ConfigurationManager.AppSettings("DBSetUpPass"))
#End Region

#Region "Global Strings (Paths)"
    Public g_strConfigurationKey As String

    Public g_strApplicationFolderName As String = "AlreTix"
    ''' <summary>
    ''' Kept as the raw text of the FirstRun setting, so callers compare it as a string rather than
    ''' as a Boolean.
    ''' </summary>
    Public g_strFirstTimeRun As String = Configuration.ConfigurationManager.AppSettings("FirstRun")
    Public g_strDatabaseName As String = "CyrofenQuotationSystem"
    Public g_strSoftwareVersion As String = Configuration.ConfigurationManager.AppSettings("SoftwareVersion")
    Public g_strPresetDBFilePath As String = "C:\Program Files (x86)\Microsoft SQL Server\MSSQL.1\MSSQL\DATA\CyrofenQuotationSystem.mdf"
    Public g_strPresetDBLogPath As String = "C:\Program Files (x86)\Microsoft SQL Server\MSSQL.1\MSSQL\DATA\CyrofenQuotationSystem.ldf"

    ''' <summary>
    ''' Start empty and are separate from the fixed preset paths above.
    ''' </summary>
    Public g_strDBFilePath As String = ""
    Public g_strDBLogPath As String = ""

    ' The root of the program's drive ("C:\" for a program on C:), which is "/" under Mono.
    Public g_strSavePath As String = IO.Path.GetPathRoot(Application.StartupPath)

#End Region

#Region "Company Variables"
    Public g_lngCompanyID As Long
    Public g_abytContactPicture As Byte()

    Public g_lngAddressID As Long
    Public g_lngContactID As Long
#End Region

#Region "Quotation Variables"
    Public g_lngQuoteID As Long
    Public g_lngPaymentID As Long
    Public g_lngStageID As Long
    Public g_lngReferralID As Long
    Public g_lngLeadTimeID As Long
    Public g_lngWarrantyID As Long
    Public g_lngItemID As Long
    Public g_lngQuoteItemID As Long
    Public g_lngQuoteFollowupID As Long
    Public g_lngTradingNameID As Long
    Public g_strQuoteName As String
    Public g_strEmployeeFirstName As String = ""
    Public g_dblCompletePercent As Double = 0

    Public g_lngSectionID As Long

    ''' <summary>
    ''' Insert is 0 and Edit is 1, so a mode can be stored or compared as an Integer.
    ''' </summary>
    Public Enum gMode As Integer
        Insert = 0
        Edit = 1
    End Enum

    Public g_blnCopyQuote As Boolean
    Public g_blnCopyQuoteWithItems As Boolean
    Public g_strCoType As String
#End Region

#Region "Item Variables"
    Public g_blnCopyItem As Boolean
    Public g_lngItemTypeID As Long
#End Region

#Region "Reporting"
    Public g_strReportFileName As String 'Label for report
    Public g_dStartDate As Date
    Public g_dEndDate As Date
#End Region

    Public g_lngPostCodeID As Long

End Module
