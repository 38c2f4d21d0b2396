<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLeadTimeAddEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLeadTimeAddEdit))
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.btnSaveExit = New Infragistics.Win.Misc.UltraButton
        Me.txtLeadTimeDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.chkLeadTimeInactive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        CType(Me.txtLeadTimeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(266, 78)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 30)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "Cancel"
        '
        'btnSaveExit
        '
        Me.btnSaveExit.Location = New System.Drawing.Point(160, 78)
        Me.btnSaveExit.Name = "btnSaveExit"
        Me.btnSaveExit.Size = New System.Drawing.Size(100, 30)
        Me.btnSaveExit.TabIndex = 3
        Me.btnSaveExit.Text = "Save / Exit"
        '
        'txtLeadTimeDescription
        '
        Me.txtLeadTimeDescription.Location = New System.Drawing.Point(84, 19)
        Me.txtLeadTimeDescription.Name = "txtLeadTimeDescription"
        Me.txtLeadTimeDescription.Size = New System.Drawing.Size(282, 21)
        Me.txtLeadTimeDescription.TabIndex = 0
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(12, 21)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(83, 23)
        Me.UltraLabel2.TabIndex = 7
        Me.UltraLabel2.Text = "Lead Time :"
        '
        'chkLeadTimeInactive
        '
        Me.chkLeadTimeInactive.Checked = True
        Me.chkLeadTimeInactive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLeadTimeInactive.Location = New System.Drawing.Point(84, 46)
        Me.chkLeadTimeInactive.Name = "chkLeadTimeInactive"
        Me.chkLeadTimeInactive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLeadTimeInactive.Size = New System.Drawing.Size(120, 20)
        Me.chkLeadTimeInactive.TabIndex = 8
        Me.chkLeadTimeInactive.Text = "Active"
        '
        'frmLeadTimeAddEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 118)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkLeadTimeInactive)
        Me.Controls.Add(Me.txtLeadTimeDescription)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.btnSaveExit)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLeadTimeAddEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add/Edit Lead Time"
        CType(Me.txtLeadTimeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSaveExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtLeadTimeDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkLeadTimeInactive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
