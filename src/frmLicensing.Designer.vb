<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicensing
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLicensing))
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.btnActive = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.txtActivationCode1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtCompany = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.btnGenerateCode = New Infragistics.Win.Misc.UltraButton
        Me.txtActivationCode2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtActivationCode3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtActivationCode4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btn30Trial = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.optActivation = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtEmail = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.txtContactName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPhone = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.btnGenerateActiveCode = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        CType(Me.txtActivationCode1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActivationCode2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActivationCode3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActivationCode4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.optActivation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(471, 453)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(81, 33)
        Me.btnExit.TabIndex = 12
        Me.btnExit.Text = "Exit"
        '
        'btnActive
        '
        Me.btnActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnActive.Location = New System.Drawing.Point(384, 453)
        Me.btnActive.Name = "btnActive"
        Me.btnActive.Size = New System.Drawing.Size(81, 33)
        Me.btnActive.TabIndex = 11
        Me.btnActive.Text = "Activate"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(13, 36)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(90, 23)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "Activation Code :"
        '
        'txtActivationCode1
        '
        Me.txtActivationCode1.Location = New System.Drawing.Point(141, 36)
        Me.txtActivationCode1.Name = "txtActivationCode1"
        Me.txtActivationCode1.Size = New System.Drawing.Size(80, 21)
        Me.txtActivationCode1.TabIndex = 6
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(109, 19)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(410, 21)
        Me.txtCompany.TabIndex = 1
        '
        'UltraLabel2
        '
        Appearance11.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel2.Appearance = Appearance11
        Me.UltraLabel2.Location = New System.Drawing.Point(13, 23)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(90, 23)
        Me.UltraLabel2.TabIndex = 4
        Me.UltraLabel2.Text = "Company :"
        '
        'btnGenerateCode
        '
        Me.btnGenerateCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGenerateCode.Location = New System.Drawing.Point(99, 453)
        Me.btnGenerateCode.Name = "btnGenerateCode"
        Me.btnGenerateCode.Size = New System.Drawing.Size(81, 33)
        Me.btnGenerateCode.TabIndex = 6
        Me.btnGenerateCode.Text = "Generate Code"
        '
        'txtActivationCode2
        '
        Me.txtActivationCode2.Location = New System.Drawing.Point(227, 36)
        Me.txtActivationCode2.Name = "txtActivationCode2"
        Me.txtActivationCode2.Size = New System.Drawing.Size(80, 21)
        Me.txtActivationCode2.TabIndex = 7
        '
        'txtActivationCode3
        '
        Me.txtActivationCode3.Location = New System.Drawing.Point(313, 36)
        Me.txtActivationCode3.Name = "txtActivationCode3"
        Me.txtActivationCode3.Size = New System.Drawing.Size(80, 21)
        Me.txtActivationCode3.TabIndex = 8
        '
        'txtActivationCode4
        '
        Me.txtActivationCode4.Location = New System.Drawing.Point(399, 36)
        Me.txtActivationCode4.Name = "txtActivationCode4"
        Me.txtActivationCode4.Size = New System.Drawing.Size(80, 21)
        Me.txtActivationCode4.TabIndex = 9
        '
        'btn30Trial
        '
        Me.btn30Trial.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn30Trial.Location = New System.Drawing.Point(297, 453)
        Me.btn30Trial.Name = "btn30Trial"
        Me.btn30Trial.Size = New System.Drawing.Size(81, 33)
        Me.btn30Trial.TabIndex = 10
        Me.btn30Trial.Text = "30 days Trial"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.optActivation)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 213)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(540, 124)
        Me.UltraGroupBox1.TabIndex = 10
        Me.UltraGroupBox1.Text = "Activation Method"
        '
        'optActivation
        '
        Me.optActivation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.optActivation.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ValueListItem1.DataValue = "Internet"
        ValueListItem1.DisplayText = "Internet - your computer must be connect to the internet."
        ValueListItem2.DataValue = "Fax"
        ValueListItem2.DisplayText = "Fax - Print out file and fax to number listed above."
        ValueListItem3.DataValue = "Email"
        ValueListItem3.DisplayText = "Email - Email file created to license@vendor.example"
        Me.optActivation.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.optActivation.ItemSpacingHorizontal = 10
        Me.optActivation.ItemSpacingVertical = 10
        Me.optActivation.Location = New System.Drawing.Point(13, 30)
        Me.optActivation.Name = "optActivation"
        Me.optActivation.Size = New System.Drawing.Size(521, 70)
        Me.optActivation.TabIndex = 0
        Me.optActivation.TextIndentation = 10
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.txtEmail)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox2.Controls.Add(Me.txtContactName)
        Me.UltraGroupBox2.Controls.Add(Me.txtPhone)
        Me.UltraGroupBox2.Controls.Add(Me.txtAddress)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox2.Controls.Add(Me.txtCompany)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(540, 195)
        Me.UltraGroupBox2.TabIndex = 11
        Me.UltraGroupBox2.Text = "Company Details"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(109, 127)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(410, 21)
        Me.txtEmail.TabIndex = 5
        '
        'UltraLabel7
        '
        Appearance9.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel7.Appearance = Appearance9
        Me.UltraLabel7.Location = New System.Drawing.Point(13, 134)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(90, 23)
        Me.UltraLabel7.TabIndex = 14
        Me.UltraLabel7.Text = "Email :"
        '
        'txtContactName
        '
        Me.txtContactName.Location = New System.Drawing.Point(109, 73)
        Me.txtContactName.Name = "txtContactName"
        Me.txtContactName.Size = New System.Drawing.Size(410, 21)
        Me.txtContactName.TabIndex = 3
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(109, 100)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(410, 21)
        Me.txtPhone.TabIndex = 4
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(109, 46)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(410, 21)
        Me.txtAddress.TabIndex = 2
        '
        'UltraLabel5
        '
        Appearance13.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel5.Appearance = Appearance13
        Me.UltraLabel5.Location = New System.Drawing.Point(13, 80)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(90, 23)
        Me.UltraLabel5.TabIndex = 8
        Me.UltraLabel5.Text = "Contact Name :"
        '
        'UltraLabel4
        '
        Appearance14.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel4.Appearance = Appearance14
        Me.UltraLabel4.Location = New System.Drawing.Point(13, 107)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(90, 23)
        Me.UltraLabel4.TabIndex = 7
        Me.UltraLabel4.Text = "Fax :"
        '
        'UltraLabel3
        '
        Appearance15.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel3.Appearance = Appearance15
        Me.UltraLabel3.Location = New System.Drawing.Point(13, 52)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(90, 23)
        Me.UltraLabel3.TabIndex = 6
        Me.UltraLabel3.Text = "Address :"
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(13, 163)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(506, 17)
        Me.UltraLabel6.TabIndex = 12
        Me.UltraLabel6.Text = "Note : Field highlighted in red are required fields."
        '
        'btnGenerateActiveCode
        '
        Me.btnGenerateActiveCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGenerateActiveCode.Location = New System.Drawing.Point(12, 453)
        Me.btnGenerateActiveCode.Name = "btnGenerateActiveCode"
        Me.btnGenerateActiveCode.Size = New System.Drawing.Size(81, 33)
        Me.btnGenerateActiveCode.TabIndex = 12
        Me.btnGenerateActiveCode.Text = "Generate Active Code"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox3.Controls.Add(Me.txtActivationCode3)
        Me.UltraGroupBox3.Controls.Add(Me.txtActivationCode2)
        Me.UltraGroupBox3.Controls.Add(Me.txtActivationCode1)
        Me.UltraGroupBox3.Controls.Add(Me.txtActivationCode4)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(12, 343)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(540, 79)
        Me.UltraGroupBox3.TabIndex = 11
        Me.UltraGroupBox3.Text = "Activation Method"
        '
        'frmLicensing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 498)
        Me.ControlBox = False
        Me.Controls.Add(Me.UltraGroupBox3)
        Me.Controls.Add(Me.btnGenerateActiveCode)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.btn30Trial)
        Me.Controls.Add(Me.btnGenerateCode)
        Me.Controls.Add(Me.btnActive)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLicensing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Licensing"
        CType(Me.txtActivationCode1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActivationCode2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActivationCode3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActivationCode4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.optActivation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnActive As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtActivationCode1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtCompany As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnGenerateCode As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtActivationCode2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtActivationCode3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtActivationCode4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btn30Trial As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents optActivation As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnGenerateActiveCode As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtContactName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPhone As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtEmail As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
End Class
