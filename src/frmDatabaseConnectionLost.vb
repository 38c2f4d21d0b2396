' Warns that the database cannot be reached and lets a user holding the setup password choose
' between creating a new database and configuring the connection, answering the caller through
' DialogResult. On Load the server and database name come from the global connection string. The
' form is then sized, and the database file and log path fields are shown only on a first run.
' Unless view-only, the form starts minimized with a tray icon and a 30-second timer that raises a
' desktop alert on the UI thread while the form is not restored. OK checks the paths and asks for
' the password, then returns OK with the paths stored globally for a new database, or Yes for
' configuring; Cancel returns No.
Imports System.IO
Imports Infragistics.Win.Misc
Imports System.Timers
Public Class frmDatabaseConnectionLost
    Inherits System.Windows.Forms.Form
#Region "Variable Declarations"

    Private WithEvents brsFile As New OpenFileDialog
    Private blnIsConnectionOk As Boolean
    Private m_strServer As String = ""
    Private m_strDBName As String = ""
    Private m_strText As String = ""
    Private m_blnFirstTimeRun As Boolean = False
    Private m_blnViewOnly As Boolean = False
    ''' <summary>
    ''' Each non-view-only form has its own alert timer, made at Load and released when it closes.
    ''' </summary>
    Private m_timerAlert As Timers.Timer
    ''' <summary>
    ''' Shared by every instance of the form; each alert overwrites it with the window info returned
    ''' by the last Show call.
    ''' </summary>
    Private Shared windowDatabaseLostAlertInfo As UltraDesktopAlertWindowInfo
    ''' <summary>
    ''' Being Shared, this is set once when the class is first used, so alerts are held back until
    ''' about 30 seconds after that moment, not after each form opens.
    ''' </summary>
    Private Shared dateTimeSnoozedUntil As Date = Date.Now.AddSeconds(30)


#End Region

#Region "Constructor"
    Public Sub New(ByVal strText As String, ByVal blnFirstTimeRun As Boolean, ByVal blnViewOnly As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_strText = strText
        m_blnFirstTimeRun = blnFirstTimeRun
        m_blnViewOnly = blnViewOnly
    End Sub
#End Region

#Region "Properties"
    Public Property [IsConnectionOk]() As Boolean
        Set(ByVal value As Boolean)
            blnIsConnectionOk = value
        End Set
        Get
            Return blnIsConnectionOk
        End Get
    End Property

#End Region

#Region "Form Events"

    Private Sub frmDatabaseConnectionLost_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PopulateFormData()
        InitFormLayout()

        If m_blnViewOnly Then
            Me.WindowState = FormWindowState.Normal
            notifyIcon.Visible = False
        Else
            ' 30 * 1000 = 30000 ms, so the alert check runs every 30 seconds.
            m_timerAlert = New System.Timers.Timer(30 * 1000)
            AddHandler m_timerAlert.Elapsed, AddressOf OnTimedDesktopAlert
            m_timerAlert.Start()
            WindowState = FormWindowState.Minimized
            notifyIcon.Visible = True

        End If

    End Sub
#End Region

#Region "Private Methods"
    Private Sub InitFormLayout()
        If m_blnFirstTimeRun Then
            ' A height of 458 leaves room for the radio options and path fields; the 364 below
            ' cuts the form off above them.
            Me.Size = New Size(Me.Size.Width, 458)
            radCreateNewDB.Visible = True
            radConfigDB.Visible = True
            lblDBFilePath.Visible = True
            lblDBLogPath.Visible = True
            txtDBFilePath.Visible = True
            txtDBLogPath.Visible = True
            btnDBFilePath.Visible = True
            btnDBLogPath.Visible = True
            txtDBFilePath.Text = gStrPresetDBFilePath
            txtDBLogPath.Text = gStrPresetDBLogPath
        Else
            Me.Size = New Size(Me.Size.Width, 364)
            radCreateNewDB.Visible = False
            radConfigDB.Visible = False
            lblDBFilePath.Visible = False
            lblDBLogPath.Visible = False
            txtDBFilePath.Visible = False
            txtDBLogPath.Visible = False
            btnDBFilePath.Visible = False
            btnDBLogPath.Visible = False

            ' Disabled as well as hidden, so they stay off until radCreateNewDB is checked.
            lblDBFilePath.Enabled = False
            lblDBLogPath.Enabled = False
            txtDBFilePath.Enabled = False
            txtDBLogPath.Enabled = False
            btnDBFilePath.Enabled = False
            btnDBLogPath.Enabled = False
        End If
        Me.Update()
    End Sub
    Private Sub PopulateFormData()
        Dim aryTemp() As String = Nothing
        Try
            If Not gStringConnection Is Nothing Then
                aryTemp = gStringConnection.Split(";"c)
                ' Needs exactly five ';'-separated parts; a string of four pairs plus a trailing
                ' ';' also gives five, the last one empty. Any other count leaves the text boxes
                ' and lblText unset.
                If aryTemp.Length = 5 Then
                    ' Takes the text after the first '=' of the first part, e.g. "Data Source =
                    ' SRV1" gives "SRV1"; a part with no '=' throws here, and the Catch shows the
                    ' message.
                    m_strServer = aryTemp(0).Split("="c)(1).Trim
                    m_strDBName = aryTemp(1).Split("="c)(1).Trim
                    txtServerName.Text = m_strServer
                    txtDBName.Text = m_strDBName
                    lblText.Text = m_strText
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Populate Form Data")
        End Try
    End Sub
    Private Function BrowseFolder() As String
        Dim strFolder As String = ""
        Dim objFolder As New FolderBrowserDialog

        objFolder.ShowNewFolderButton = True
        objFolder.RootFolder = Environment.SpecialFolder.MyComputer

        ' On cancel strFolder stays "", so callers get just the placeholder file name appended to
        ' "\".
        If objFolder.ShowDialog = DialogResult.OK Then
            strFolder = objFolder.SelectedPath
        End If

        Return strFolder
    End Function
    Private Function FormValidate() As Boolean
        Dim blnTemp As Boolean = True
        ' Path fields are hidden outside a first run, so there is nothing to check.
        If m_blnFirstTimeRun = False Then
            Return True
        End If
        ' Contains is case-sensitive: "C:\Data\AddDBFileNameHere.mdf" fails the check below and
        ' "C:\Data\Phones.mdf" passes, while "C:\Data\Phones.MDF" fails the ".mdf" test.
        If txtDBFilePath.Text.Contains("AddDBFileNameHere.mdf") Then
            blnTemp = False
        End If
        If Not txtDBFilePath.Text.Contains(".mdf") Then
            blnTemp = False
        End If
        If txtDBLogPath.Text.Contains("AddDBLogFileNameHere.ldf") Then
            blnTemp = False
        End If
        If Not txtDBLogPath.Text.Contains(".ldf") Then
            blnTemp = False
        End If
        Return blnTemp
    End Function
#End Region

#Region "Controls' Events"
    ''' <summary>
    ''' Path inputs are usable only when a new database is to be created; choosing radConfigDB turns
    ''' them off again.
    ''' </summary>
    Private Sub radCreateNewDB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radCreateNewDB.CheckedChanged
        If radCreateNewDB.Checked Then
            lblDBFilePath.Enabled = True
            lblDBLogPath.Enabled = True
            txtDBFilePath.Enabled = True
            txtDBLogPath.Enabled = True
            btnDBFilePath.Enabled = True
            btnDBLogPath.Enabled = True
        Else
            lblDBFilePath.Enabled = False
            lblDBLogPath.Enabled = False
            txtDBFilePath.Enabled = False
            txtDBLogPath.Enabled = False
            btnDBFilePath.Enabled = False
            btnDBLogPath.Enabled = False
        End If
    End Sub
    Private Sub btnDBFilePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDBFilePath.Click
        ' BrowseFolder returns "" on cancel, which gives "\AddDBFileNameHere.mdf". FormValidate
        ' rejects that until the placeholder name is replaced.
        txtDBFilePath.Text = BrowseFolder() + "\AddDBFileNameHere.mdf"
    End Sub
    Private Sub btnDBLogPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDBLogPath.Click
        txtDBLogPath.Text = BrowseFolder() + "\AddDBLogFileNameHere.ldf"
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim blnTemp As Boolean = True
        Dim answer As String
        blnTemp = FormValidate()
        If blnTemp Then
            If radConfigDB.Checked = False And radCreateNewDB.Checked = False Then
                MsgBox("Please select one of the options !", MsgBoxStyle.Information, "Invalid Information")
                Exit Sub
            End If

            ' InputBox returns "" when the user cancels, which fails the comparison and reaches
            ' the "User Cancelled" message below.
            answer = InputBox("Please enter DB SetUp Password:", "Password required!")
            If answer.Equals(gStringDBSetupPass) Then
                blnTemp = radCreateNewDB.Checked
                If blnTemp Then
                    ' Setting DialogResult closes a modal form: OK means create a new database at
                    ' the stored paths, Yes means configure the existing one.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    gStrDBFilePath = txtDBFilePath.Text
                    gStrDBLogPath = txtDBLogPath.Text
                Else
                    Me.DialogResult = Windows.Forms.DialogResult.Yes
                End If
            Else
                MsgBox("Invalid Password or User Cancelled! Please try again!", MsgBoxStyle.Information, "Invalid Login")
            End If
        Else
            MsgBox("Please check your DB File and DB Log File Paths !", MsgBoxStyle.Information, "Invalid File Path")
        End If
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' No tells the caller the user backed out without choosing an option.
        Me.DialogResult = Windows.Forms.DialogResult.No
    End Sub

    Private Sub notifyIcon_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles notifyIcon.MouseDoubleClick
        ' Both tray and alert actions restore the form to Normal, which also stops ShowAlert from
        ' raising further alerts.
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub alertWindow_AlertButtonClicked(ByVal sender As Object, ByVal e As Infragistics.Win.Misc.AlertButtonClickedEventArgs) Handles alertWindow.AlertButtonClicked
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.WindowState = FormWindowState.Normal

    End Sub
    Private Sub alertWindow_DesktopAlertLinkClicked(sender As System.Object, e As Infragistics.Win.Misc.DesktopAlertLinkClickedEventArgs) Handles alertWindow.DesktopAlertLinkClicked
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.WindowState = FormWindowState.Normal
    End Sub
    Private Sub ShowAlert()

        ' Alerts appear only while the form is not in the Normal state, i.e. minimized to the tray
        ' or maximized.
        If Not Me.WindowState = FormWindowState.Normal Then
            windowDatabaseLostAlertInfo = Me.alertWindow.Show("Phone Manager", "System can not connect to Database !")
        End If
    End Sub
    Private Sub OnTimedDesktopAlert()
        Try
            ' Stopping first means a slow Invoke cannot overlap the next tick, and the 30 seconds
            ' restart only after the alert is shown.
            m_timerAlert.Stop()
            If dateTimeSnoozedUntil < Date.Now Then

                ' System.Timers.Timer raises Elapsed on a thread-pool thread, so the alert window
                ' must be shown through Invoke on the form's UI thread.
                Dim md As New MakeDelegate(AddressOf ShowAlert)
                Me.Invoke(md)

            End If
            m_timerAlert.Start()
        Catch ex As Exception
            ' When an exception occurs, Start above is not reached, so the timer remains stopped
            ' and no more alerts are raised.
            clsGeneralMethods.WriteToLogFile("OnTimeDesktopAlert", ex.Message)

        End Try
    End Sub


    ''' <summary>
    ''' Matches ShowAlert's parameterless signature so Invoke can call it on the UI thread.
    ''' </summary>
    Private Delegate Sub MakeDelegate()

#End Region

    Private Sub btnMinimize_Click(sender As Object, e As EventArgs) Handles btnMinimize.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub frmDatabaseConnectionLost_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' View-only forms never create the timer, so it is Nothing for them.
        If m_timerAlert IsNot Nothing Then
            m_timerAlert.Stop()
            ' Removing the handler and disposing stops Elapsed from calling Invoke on this form
            ' after it has closed.
            RemoveHandler m_timerAlert.Elapsed, AddressOf OnTimedDesktopAlert
            m_timerAlert.Dispose()
            m_timerAlert = Nothing
        End If
    End Sub

End Class
