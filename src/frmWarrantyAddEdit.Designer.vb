<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWarrantyAddEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWarrantyAddEdit))
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.btnSaveExit = New Infragistics.Win.Misc.UltraButton
        Me.txtWarrantyDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.chkWarrantyInactive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        CType(Me.txtWarrantyDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(261, 64)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 30)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "Cancel"
        '
        'btnSaveExit
        '
        Me.btnSaveExit.Location = New System.Drawing.Point(155, 64)
        Me.btnSaveExit.Name = "btnSaveExit"
        Me.btnSaveExit.Size = New System.Drawing.Size(100, 30)
        Me.btnSaveExit.TabIndex = 3
        Me.btnSaveExit.Text = "Save / Exit"
        '
        'txtWarrantyDescription
        '
        Me.txtWarrantyDescription.Location = New System.Drawing.Point(79, 11)
        Me.txtWarrantyDescription.Name = "txtWarrantyDescription"
        Me.txtWarrantyDescription.Size = New System.Drawing.Size(282, 21)
        Me.txtWarrantyDescription.TabIndex = 0
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(12, 12)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(62, 23)
        Me.UltraLabel2.TabIndex = 7
        Me.UltraLabel2.Text = "Warranty :"
        '
        'chkWarrantyInactive
        '
        Me.chkWarrantyInactive.Checked = True
        Me.chkWarrantyInactive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWarrantyInactive.Location = New System.Drawing.Point(79, 38)
        Me.chkWarrantyInactive.Name = "chkWarrantyInactive"
        Me.chkWarrantyInactive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkWarrantyInactive.Size = New System.Drawing.Size(78, 20)
        Me.chkWarrantyInactive.TabIndex = 8
        Me.chkWarrantyInactive.Text = "Is Active"
        '
        'frmWarrantyAddEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 103)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkWarrantyInactive)
        Me.Controls.Add(Me.txtWarrantyDescription)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.btnSaveExit)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmWarrantyAddEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add/Edit Warranty"
        CType(Me.txtWarrantyDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSaveExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtWarrantyDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkWarrantyInactive As Infragistics.Win.UltraWinEditors.UltraCheckEditor

End Class
