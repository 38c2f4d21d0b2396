<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuoteItemEdit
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQuoteItemEdit))
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.btnSave = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnQuoteItemLeadTime = New Infragistics.Win.Misc.UltraButton
        Me.cmbQuoteItemLeadTime = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.txtQuoteItemQty = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.txtQuoteItemPrice = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.txtQuoteItemDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.cmbQuoteItemLeadTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuoteItemQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuoteItemPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuoteItemDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(379, 202)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 30)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "Exit"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(273, 202)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 30)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "Save / Exit "
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.btnQuoteItemLeadTime)
        Me.UltraGroupBox1.Controls.Add(Me.cmbQuoteItemLeadTime)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.txtQuoteItemQty)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.txtQuoteItemPrice)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox1.Controls.Add(Me.txtQuoteItemDescription)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(467, 184)
        Me.UltraGroupBox1.TabIndex = 13
        '
        'btnQuoteItemLeadTime
        '
        Me.btnQuoteItemLeadTime.Location = New System.Drawing.Point(256, 148)
        Me.btnQuoteItemLeadTime.Name = "btnQuoteItemLeadTime"
        Me.btnQuoteItemLeadTime.Size = New System.Drawing.Size(31, 23)
        Me.btnQuoteItemLeadTime.TabIndex = 43
        Me.btnQuoteItemLeadTime.Text = "..."
        '
        'cmbQuoteItemLeadTime
        '
        Me.cmbQuoteItemLeadTime.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbQuoteItemLeadTime.DisplayLayout.Appearance = Appearance1
        Me.cmbQuoteItemLeadTime.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbQuoteItemLeadTime.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbQuoteItemLeadTime.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbQuoteItemLeadTime.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.cmbQuoteItemLeadTime.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbQuoteItemLeadTime.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.cmbQuoteItemLeadTime.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbQuoteItemLeadTime.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbQuoteItemLeadTime.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance10.BackColor = System.Drawing.SystemColors.Highlight
        Appearance10.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbQuoteItemLeadTime.DisplayLayout.Override.ActiveRowAppearance = Appearance10
        Me.cmbQuoteItemLeadTime.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbQuoteItemLeadTime.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Me.cmbQuoteItemLeadTime.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbQuoteItemLeadTime.DisplayLayout.Override.CellAppearance = Appearance7
        Me.cmbQuoteItemLeadTime.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbQuoteItemLeadTime.DisplayLayout.Override.CellPadding = 0
        Appearance16.BackColor = System.Drawing.SystemColors.Control
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbQuoteItemLeadTime.DisplayLayout.Override.GroupByRowAppearance = Appearance16
        Appearance12.TextHAlignAsString = "Left"
        Me.cmbQuoteItemLeadTime.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.cmbQuoteItemLeadTime.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbQuoteItemLeadTime.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.cmbQuoteItemLeadTime.DisplayLayout.Override.RowAppearance = Appearance11
        Me.cmbQuoteItemLeadTime.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbQuoteItemLeadTime.DisplayLayout.Override.TemplateAddRowAppearance = Appearance9
        Me.cmbQuoteItemLeadTime.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbQuoteItemLeadTime.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbQuoteItemLeadTime.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbQuoteItemLeadTime.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbQuoteItemLeadTime.Location = New System.Drawing.Point(76, 148)
        Me.cmbQuoteItemLeadTime.MaxDropDownItems = 100
        Me.cmbQuoteItemLeadTime.Name = "cmbQuoteItemLeadTime"
        Me.cmbQuoteItemLeadTime.Size = New System.Drawing.Size(176, 22)
        Me.cmbQuoteItemLeadTime.TabIndex = 41
        '
        'UltraLabel6
        '
        Appearance19.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel6.Appearance = Appearance19
        Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(7, 149)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(71, 23)
        Me.UltraLabel6.TabIndex = 42
        Me.UltraLabel6.Text = "Lead Time :"
        '
        'txtQuoteItemQty
        '
        Me.txtQuoteItemQty.Location = New System.Drawing.Point(76, 45)
        Me.txtQuoteItemQty.Name = "txtQuoteItemQty"
        Me.txtQuoteItemQty.Size = New System.Drawing.Size(176, 21)
        Me.txtQuoteItemQty.TabIndex = 1
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(7, 44)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(57, 23)
        Me.UltraLabel1.TabIndex = 24
        Me.UltraLabel1.Text = "Quantity :"
        '
        'txtQuoteItemPrice
        '
        Me.txtQuoteItemPrice.Location = New System.Drawing.Point(76, 15)
        Me.txtQuoteItemPrice.Name = "txtQuoteItemPrice"
        Me.txtQuoteItemPrice.Size = New System.Drawing.Size(176, 21)
        Me.txtQuoteItemPrice.TabIndex = 0
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Location = New System.Drawing.Point(7, 16)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(71, 23)
        Me.UltraLabel7.TabIndex = 15
        Me.UltraLabel7.Text = "Item Price :"
        '
        'txtQuoteItemDescription
        '
        Me.txtQuoteItemDescription.Location = New System.Drawing.Point(76, 75)
        Me.txtQuoteItemDescription.Multiline = True
        Me.txtQuoteItemDescription.Name = "txtQuoteItemDescription"
        Me.txtQuoteItemDescription.Size = New System.Drawing.Size(385, 64)
        Me.txtQuoteItemDescription.TabIndex = 2
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(7, 74)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(71, 23)
        Me.UltraLabel3.TabIndex = 4
        Me.UltraLabel3.Text = "Description :"
        '
        'frmQuoteItemEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(491, 240)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmQuoteItemEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Quote Item"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.cmbQuoteItemLeadTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuoteItemQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuoteItemPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuoteItemDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtQuoteItemQty As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtQuoteItemPrice As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtQuoteItemDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnQuoteItemLeadTime As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmbQuoteItemLeadTime As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
End Class
