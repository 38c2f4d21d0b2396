<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTradingNameAddEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTradingNameAddEdit))
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.btnSaveExit = New Infragistics.Win.Misc.UltraButton
        Me.txtTradingNameDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.txtTradingNameCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.txtTradingNameDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTradingNameCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(283, 74)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 30)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "Cancel"
        '
        'btnSaveExit
        '
        Me.btnSaveExit.Location = New System.Drawing.Point(177, 74)
        Me.btnSaveExit.Name = "btnSaveExit"
        Me.btnSaveExit.Size = New System.Drawing.Size(100, 30)
        Me.btnSaveExit.TabIndex = 3
        Me.btnSaveExit.Text = "Save / Exit"
        '
        'txtTradingNameDescription
        '
        Me.txtTradingNameDescription.Location = New System.Drawing.Point(101, 37)
        Me.txtTradingNameDescription.Name = "txtTradingNameDescription"
        Me.txtTradingNameDescription.Size = New System.Drawing.Size(282, 21)
        Me.txtTradingNameDescription.TabIndex = 0
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(12, 38)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(86, 23)
        Me.UltraLabel2.TabIndex = 7
        Me.UltraLabel2.Text = "Trading Name :"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 12)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(55, 23)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.Text = "Code :"
        '
        'txtTradingNameCode
        '
        Me.txtTradingNameCode.Location = New System.Drawing.Point(101, 10)
        Me.txtTradingNameCode.Name = "txtTradingNameCode"
        Me.txtTradingNameCode.Size = New System.Drawing.Size(282, 21)
        Me.txtTradingNameCode.TabIndex = 9
        '
        'frmTradingNameAddEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(399, 115)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtTradingNameCode)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.txtTradingNameDescription)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.btnSaveExit)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTradingNameAddEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add/Edit Trading Name"
        CType(Me.txtTradingNameDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTradingNameCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSaveExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtTradingNameDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTradingNameCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
