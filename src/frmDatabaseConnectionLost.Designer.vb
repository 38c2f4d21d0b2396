Imports Infragistics.Win.Misc

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDatabaseConnectionLost
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDatabaseConnectionLost))
        Dim UltraDesktopAlertButton1 As Infragistics.Win.Misc.UltraDesktopAlertButton = New Infragistics.Win.Misc.UltraDesktopAlertButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblText = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtServerName = New System.Windows.Forms.TextBox()
        Me.txtDBName = New System.Windows.Forms.TextBox()
        Me.txtDBFilePath = New System.Windows.Forms.TextBox()
        Me.txtDBLogPath = New System.Windows.Forms.TextBox()
        Me.btnDBLogPath = New System.Windows.Forms.Button()
        Me.btnDBFilePath = New System.Windows.Forms.Button()
        Me.lblDBLogPath = New System.Windows.Forms.Label()
        Me.lblDBFilePath = New System.Windows.Forms.Label()
        Me.radConfigDB = New System.Windows.Forms.RadioButton()
        Me.radCreateNewDB = New System.Windows.Forms.RadioButton()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.btnMinimize = New System.Windows.Forms.Button()
        Me.alertWindow = New Infragistics.Win.Misc.UltraDesktopAlert(Me.components)
        Me.notifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.alertWindow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 133)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 25)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Server Name:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 164)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 25)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Database Name:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Blue
        Me.Panel1.Location = New System.Drawing.Point(9, 122)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(603, 2)
        Me.Panel1.TabIndex = 18
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Blue
        Me.Panel2.Location = New System.Drawing.Point(9, 200)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(603, 2)
        Me.Panel2.TabIndex = 19
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Location = New System.Drawing.Point(301, 363)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(100, 30)
        Me.btnOk.TabIndex = 21
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(513, 363)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnCancel.TabIndex = 22
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblText
        '
        Me.lblText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.ForeColor = System.Drawing.Color.Black
        Me.lblText.Location = New System.Drawing.Point(6, 204)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(607, 47)
        Me.lblText.TabIndex = 24
        Me.lblText.Text = "System can not connect to Database Server. Please check your connection. Check yo" & _
            "ur cables. Make sure you are connected to the network. Do you want to re-configu" & _
            "re Database Settings now?"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Maroon
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(9, 404)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(604, 20)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Cyrofen Software Solutions"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtServerName
        '
        Me.txtServerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServerName.Location = New System.Drawing.Point(140, 134)
        Me.txtServerName.Name = "txtServerName"
        Me.txtServerName.ReadOnly = True
        Me.txtServerName.Size = New System.Drawing.Size(472, 22)
        Me.txtServerName.TabIndex = 26
        '
        'txtDBName
        '
        Me.txtDBName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDBName.Location = New System.Drawing.Point(140, 164)
        Me.txtDBName.Name = "txtDBName"
        Me.txtDBName.ReadOnly = True
        Me.txtDBName.Size = New System.Drawing.Size(472, 22)
        Me.txtDBName.TabIndex = 27
        '
        'txtDBFilePath
        '
        Me.txtDBFilePath.Enabled = False
        Me.txtDBFilePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDBFilePath.Location = New System.Drawing.Point(105, 283)
        Me.txtDBFilePath.Name = "txtDBFilePath"
        Me.txtDBFilePath.Size = New System.Drawing.Size(485, 22)
        Me.txtDBFilePath.TabIndex = 39
        Me.txtDBFilePath.Visible = False
        '
        'txtDBLogPath
        '
        Me.txtDBLogPath.Enabled = False
        Me.txtDBLogPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDBLogPath.Location = New System.Drawing.Point(105, 311)
        Me.txtDBLogPath.Name = "txtDBLogPath"
        Me.txtDBLogPath.Size = New System.Drawing.Size(486, 22)
        Me.txtDBLogPath.TabIndex = 41
        Me.txtDBLogPath.Visible = False
        '
        'btnDBLogPath
        '
        Me.btnDBLogPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDBLogPath.Enabled = False
        Me.btnDBLogPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDBLogPath.Location = New System.Drawing.Point(592, 311)
        Me.btnDBLogPath.Name = "btnDBLogPath"
        Me.btnDBLogPath.Size = New System.Drawing.Size(27, 22)
        Me.btnDBLogPath.TabIndex = 43
        Me.btnDBLogPath.Text = "..."
        Me.btnDBLogPath.UseVisualStyleBackColor = True
        Me.btnDBLogPath.Visible = False
        '
        'btnDBFilePath
        '
        Me.btnDBFilePath.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDBFilePath.Enabled = False
        Me.btnDBFilePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDBFilePath.Location = New System.Drawing.Point(592, 282)
        Me.btnDBFilePath.Name = "btnDBFilePath"
        Me.btnDBFilePath.Size = New System.Drawing.Size(27, 22)
        Me.btnDBFilePath.TabIndex = 42
        Me.btnDBFilePath.Text = "..."
        Me.btnDBFilePath.UseVisualStyleBackColor = True
        Me.btnDBFilePath.Visible = False
        '
        'lblDBLogPath
        '
        Me.lblDBLogPath.Enabled = False
        Me.lblDBLogPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDBLogPath.Location = New System.Drawing.Point(9, 312)
        Me.lblDBLogPath.Name = "lblDBLogPath"
        Me.lblDBLogPath.Size = New System.Drawing.Size(90, 25)
        Me.lblDBLogPath.TabIndex = 40
        Me.lblDBLogPath.Text = "DB Log Path :"
        Me.lblDBLogPath.Visible = False
        '
        'lblDBFilePath
        '
        Me.lblDBFilePath.Enabled = False
        Me.lblDBFilePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDBFilePath.Location = New System.Drawing.Point(9, 285)
        Me.lblDBFilePath.Name = "lblDBFilePath"
        Me.lblDBFilePath.Size = New System.Drawing.Size(90, 25)
        Me.lblDBFilePath.TabIndex = 38
        Me.lblDBFilePath.Text = "DB File Path :"
        Me.lblDBFilePath.Visible = False
        '
        'radConfigDB
        '
        Me.radConfigDB.AutoSize = True
        Me.radConfigDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radConfigDB.Location = New System.Drawing.Point(12, 338)
        Me.radConfigDB.Name = "radConfigDB"
        Me.radConfigDB.Size = New System.Drawing.Size(197, 20)
        Me.radConfigDB.TabIndex = 37
        Me.radConfigDB.TabStop = True
        Me.radConfigDB.Text = "Configure Database Settings"
        Me.radConfigDB.UseVisualStyleBackColor = True
        '
        'radCreateNewDB
        '
        Me.radCreateNewDB.AutoSize = True
        Me.radCreateNewDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radCreateNewDB.Location = New System.Drawing.Point(12, 257)
        Me.radCreateNewDB.Name = "radCreateNewDB"
        Me.radCreateNewDB.Size = New System.Drawing.Size(159, 20)
        Me.radCreateNewDB.TabIndex = 36
        Me.radCreateNewDB.TabStop = True
        Me.radCreateNewDB.Text = "Create New Database"
        Me.radCreateNewDB.UseVisualStyleBackColor = True
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.ErrorImage = Nothing
        Me.LogoPictureBox.Image = CType(resources.GetObject("LogoPictureBox.Image"), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(619, 115)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox.TabIndex = 23
        Me.LogoPictureBox.TabStop = False
        '
        'btnMinimize
        '
        Me.btnMinimize.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMinimize.Location = New System.Drawing.Point(407, 363)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(100, 30)
        Me.btnMinimize.TabIndex = 45
        Me.btnMinimize.Text = "Minimize"
        Me.btnMinimize.UseVisualStyleBackColor = True
        '
        'alertWindow
        '
        UltraDesktopAlertButton1.Key = "OpenDatabaseLostForm"
        UltraDesktopAlertButton1.ToolTipText = "Open Database Settings"
        Me.alertWindow.AlertButtons.AddRange(New Infragistics.Win.Misc.UltraDesktopAlertButton() {UltraDesktopAlertButton1})
        Me.alertWindow.AllowMove = Infragistics.Win.DefaultableBoolean.[False]
        Me.alertWindow.AutoClose = Infragistics.Win.DefaultableBoolean.[True]
        Me.alertWindow.AutoCloseDelay = 60000
        Me.alertWindow.ButtonImageSize = New System.Drawing.Size(32, 32)
        Me.alertWindow.ButtonStyle = CType(10, Infragistics.Win.UIElementButtonStyle)
        Me.alertWindow.DropDownButtonVisible = Infragistics.Win.DefaultableBoolean.[True]
        '
        'notifyIcon
        '
        Me.notifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.notifyIcon.BalloonTipText = "Quote Manager - Cannot connect Database"
        Me.notifyIcon.Icon = CType(resources.GetObject("notifyIcon.Icon"), System.Drawing.Icon)
        Me.notifyIcon.Text = "Quote Manager - Can not connect Database"
        '
        'frmDatabaseConnectionLost
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(621, 430)
        Me.Controls.Add(Me.btnMinimize)
        Me.Controls.Add(Me.txtDBFilePath)
        Me.Controls.Add(Me.txtDBLogPath)
        Me.Controls.Add(Me.btnDBLogPath)
        Me.Controls.Add(Me.btnDBFilePath)
        Me.Controls.Add(Me.lblDBLogPath)
        Me.Controls.Add(Me.lblDBFilePath)
        Me.Controls.Add(Me.radConfigDB)
        Me.Controls.Add(Me.radCreateNewDB)
        Me.Controls.Add(Me.txtDBName)
        Me.Controls.Add(Me.txtServerName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmDatabaseConnectionLost"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Database Connection Settings"
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.alertWindow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtServerName As System.Windows.Forms.TextBox
    Friend WithEvents txtDBName As System.Windows.Forms.TextBox
    Friend WithEvents txtDBFilePath As System.Windows.Forms.TextBox
    Friend WithEvents txtDBLogPath As System.Windows.Forms.TextBox
    Friend WithEvents btnDBLogPath As System.Windows.Forms.Button
    Friend WithEvents btnDBFilePath As System.Windows.Forms.Button
    Friend WithEvents lblDBLogPath As System.Windows.Forms.Label
    Friend WithEvents lblDBFilePath As System.Windows.Forms.Label
    Friend WithEvents radConfigDB As System.Windows.Forms.RadioButton
    Friend WithEvents radCreateNewDB As System.Windows.Forms.RadioButton
    Friend WithEvents btnMinimize As System.Windows.Forms.Button
    Friend WithEvents alertWindow As Infragistics.Win.Misc.UltraDesktopAlert
    Friend WithEvents notifyIcon As System.Windows.Forms.NotifyIcon

End Class
