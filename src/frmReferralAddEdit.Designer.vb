<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReferralAddEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReferralAddEdit))
        Me.btnExit = New Infragistics.Win.Misc.UltraButton()
        Me.btnSaveExit = New Infragistics.Win.Misc.UltraButton()
        Me.txtReferralDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkReferralInactive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        CType(Me.txtReferralDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(253, 66)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 30)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "Cancel"
        '
        'btnSaveExit
        '
        Me.btnSaveExit.Location = New System.Drawing.Point(147, 66)
        Me.btnSaveExit.Name = "btnSaveExit"
        Me.btnSaveExit.Size = New System.Drawing.Size(100, 30)
        Me.btnSaveExit.TabIndex = 3
        Me.btnSaveExit.Text = "Save / Exit"
        '
        'txtReferralDescription
        '
        Me.txtReferralDescription.Location = New System.Drawing.Point(71, 10)
        Me.txtReferralDescription.Name = "txtReferralDescription"
        Me.txtReferralDescription.Size = New System.Drawing.Size(282, 21)
        Me.txtReferralDescription.TabIndex = 0
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(12, 12)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(62, 23)
        Me.UltraLabel2.TabIndex = 7
        Me.UltraLabel2.Text = "Referral :"
        '
        'chkReferralInactive
        '
        Me.chkReferralInactive.Checked = True
        Me.chkReferralInactive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReferralInactive.Location = New System.Drawing.Point(71, 37)
        Me.chkReferralInactive.Name = "chkReferralInactive"
        Me.chkReferralInactive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkReferralInactive.Size = New System.Drawing.Size(120, 20)
        Me.chkReferralInactive.TabIndex = 8
        Me.chkReferralInactive.Text = "Active"
        '
        'frmReferralAddEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(368, 108)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkReferralInactive)
        Me.Controls.Add(Me.txtReferralDescription)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.btnSaveExit)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmReferralAddEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add/Edit Referral"
        CType(Me.txtReferralDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSaveExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtReferralDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkReferralInactive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
