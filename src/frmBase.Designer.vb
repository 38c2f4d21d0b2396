<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBase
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.bNav = New ucGridNavigation
        Me.SuspendLayout()
        '
        'bNav
        '
        Me.bNav.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bNav.MyGrid = Nothing
        Me.bNav.Name = "bNav"
        Me.bNav.Size = New System.Drawing.Size(240, 35)
        Me.bNav.TabIndex = 0
        Me.bNav.Visible = False
        '
        'frmBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.bNav)
        Me.Name = "frmBase"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bNav As ucGridNavigation
End Class
