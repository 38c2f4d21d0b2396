<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompanyInfoView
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
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListBarGroup3 As Infragistics.Win.UltraWinListBar.Group = New Infragistics.Win.UltraWinListBar.Group
        Dim UltraListBarItem1 As Infragistics.Win.UltraWinListBar.Item = New Infragistics.Win.UltraWinListBar.Item
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListBarGroup1 As Infragistics.Win.UltraWinListBar.Group = New Infragistics.Win.UltraWinListBar.Group
        Dim UltraListBarItem2 As Infragistics.Win.UltraWinListBar.Item = New Infragistics.Win.UltraWinListBar.Item
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListBarItem3 As Infragistics.Win.UltraWinListBar.Item = New Infragistics.Win.UltraWinListBar.Item
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListBarItem4 As Infragistics.Win.UltraWinListBar.Item = New Infragistics.Win.UltraWinListBar.Item
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListBarGroup4 As Infragistics.Win.UltraWinListBar.Group = New Infragistics.Win.UltraWinListBar.Group(True)
        Dim UltraListBarItem5 As Infragistics.Win.UltraWinListBar.Item = New Infragistics.Win.UltraWinListBar.Item
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListBarItem6 As Infragistics.Win.UltraWinListBar.Item = New Infragistics.Win.UltraWinListBar.Item
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListBarItem7 As Infragistics.Win.UltraWinListBar.Item = New Infragistics.Win.UltraWinListBar.Item
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompanyInfoView))
        Me.dgAddresses = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.txtName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.dgContacts = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtWebsite = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.txtNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.txtABN = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.lstbarAction = New Infragistics.Win.UltraWinListBar.UltraListBar
        Me.gridNavAddress = New ucGridNavigation
        Me.gridNavContact = New ucGridNavigation
        CType(Me.dgAddresses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtWebsite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtABN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgAddresses
        '
        Me.dgAddresses.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgAddresses.DisplayLayout.Appearance = Appearance37
        Me.dgAddresses.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgAddresses.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgAddresses.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.dgAddresses.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgAddresses.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.dgAddresses.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgAddresses.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.dgAddresses.DisplayLayout.MaxColScrollRegions = 1
        Me.dgAddresses.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgAddresses.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.Highlight
        Appearance42.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgAddresses.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.dgAddresses.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.dgAddresses.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgAddresses.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgAddresses.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgAddresses.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.dgAddresses.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Appearance1.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgAddresses.DisplayLayout.Override.CellAppearance = Appearance1
        Me.dgAddresses.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgAddresses.DisplayLayout.Override.CellPadding = 0
        Appearance44.BackColor = System.Drawing.SystemColors.Control
        Appearance44.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance44.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance44.BorderColor = System.Drawing.SystemColors.Window
        Me.dgAddresses.DisplayLayout.Override.GroupByRowAppearance = Appearance44
        Appearance45.ForeColor = System.Drawing.Color.Red
        Appearance45.TextHAlignAsString = "Left"
        Me.dgAddresses.DisplayLayout.Override.HeaderAppearance = Appearance45
        Me.dgAddresses.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgAddresses.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Me.dgAddresses.DisplayLayout.Override.RowAppearance = Appearance46
        Me.dgAddresses.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dgAddresses.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance47.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgAddresses.DisplayLayout.Override.TemplateAddRowAppearance = Appearance47
        Me.dgAddresses.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgAddresses.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgAddresses.Location = New System.Drawing.Point(6, 19)
        Me.dgAddresses.Name = "dgAddresses"
        Me.dgAddresses.Size = New System.Drawing.Size(771, 130)
        Me.dgAddresses.TabIndex = 1
        Me.dgAddresses.Text = "UltraGrid1"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(302, 21)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(98, 23)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Company Name :"
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(403, 19)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(374, 21)
        Me.txtName.TabIndex = 1
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(16, 21)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(93, 23)
        Me.UltraLabel2.TabIndex = 4
        Me.UltraLabel2.Text = "Company Code :"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(115, 19)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(172, 21)
        Me.txtCode.TabIndex = 5
        '
        'dgContacts
        '
        Me.dgContacts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgContacts.DisplayLayout.Appearance = Appearance2
        Me.dgContacts.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgContacts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgContacts.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.dgContacts.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgContacts.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.dgContacts.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance26.BackColor2 = System.Drawing.SystemColors.Control
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgContacts.DisplayLayout.GroupByBox.PromptAppearance = Appearance26
        Me.dgContacts.DisplayLayout.MaxColScrollRegions = 1
        Me.dgContacts.DisplayLayout.MaxRowScrollRegions = 1
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgContacts.DisplayLayout.Override.ActiveCellAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.SystemColors.Highlight
        Appearance28.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgContacts.DisplayLayout.Override.ActiveRowAppearance = Appearance28
        Me.dgContacts.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.dgContacts.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgContacts.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgContacts.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgContacts.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Me.dgContacts.DisplayLayout.Override.CardAreaAppearance = Appearance29
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgContacts.DisplayLayout.Override.CellAppearance = Appearance10
        Me.dgContacts.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgContacts.DisplayLayout.Override.CellPadding = 0
        Appearance30.BackColor = System.Drawing.SystemColors.Control
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.dgContacts.DisplayLayout.Override.GroupByRowAppearance = Appearance30
        Appearance32.ForeColor = System.Drawing.Color.Red
        Appearance32.TextHAlignAsString = "Left"
        Me.dgContacts.DisplayLayout.Override.HeaderAppearance = Appearance32
        Me.dgContacts.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgContacts.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Me.dgContacts.DisplayLayout.Override.RowAppearance = Appearance31
        Me.dgContacts.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dgContacts.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgContacts.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.dgContacts.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgContacts.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgContacts.Location = New System.Drawing.Point(6, 19)
        Me.dgContacts.Name = "dgContacts"
        Me.dgContacts.Size = New System.Drawing.Size(771, 149)
        Me.dgContacts.TabIndex = 7
        Me.dgContacts.Text = "UltraGrid1"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.txtWebsite)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.txtNote)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.txtABN)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.txtCode)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.txtName)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(783, 150)
        Me.UltraGroupBox1.TabIndex = 10
        Me.UltraGroupBox1.Text = "Details"
        '
        'txtWebsite
        '
        Me.txtWebsite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWebsite.Location = New System.Drawing.Point(115, 100)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(662, 21)
        Me.txtWebsite.TabIndex = 18
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(16, 102)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(93, 21)
        Me.UltraLabel4.TabIndex = 17
        Me.UltraLabel4.Text = "Website :"
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(115, 73)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(662, 21)
        Me.txtNote.TabIndex = 9
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(16, 75)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(93, 23)
        Me.UltraLabel6.TabIndex = 8
        Me.UltraLabel6.Text = "Company Note :"
        '
        'txtABN
        '
        Me.txtABN.Location = New System.Drawing.Point(115, 46)
        Me.txtABN.Name = "txtABN"
        Me.txtABN.Size = New System.Drawing.Size(172, 21)
        Me.txtABN.TabIndex = 7
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Location = New System.Drawing.Point(16, 48)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(93, 23)
        Me.UltraLabel5.TabIndex = 6
        Me.UltraLabel5.Text = "Company ABN :"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.gridNavAddress)
        Me.UltraGroupBox2.Controls.Add(Me.dgAddresses)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(10, 166)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(783, 197)
        Me.UltraGroupBox2.TabIndex = 11
        Me.UltraGroupBox2.Text = "Addresses"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox3.Controls.Add(Me.gridNavContact)
        Me.UltraGroupBox3.Controls.Add(Me.dgContacts)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(10, 369)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(783, 217)
        Me.UltraGroupBox3.TabIndex = 12
        Me.UltraGroupBox3.Text = "Contacts"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.lstbarAction)
        Me.SplitContainer1.Size = New System.Drawing.Size(1000, 600)
        Me.SplitContainer1.SplitterDistance = 800
        Me.SplitContainer1.TabIndex = 16
        '
        'lstbarAction
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Me.lstbarAction.Appearance = Appearance5
        Me.lstbarAction.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance6.Image = Global.ValtatiaQuote.My.Resources.Resources.Save
        UltraListBarItem1.Appearance = Appearance6
        UltraListBarItem1.Key = "Save"
        UltraListBarItem1.Text = "Save"
        UltraListBarGroup3.Items.Add(UltraListBarItem1)
        UltraListBarGroup3.Key = "Company Information"
        UltraListBarGroup3.Text = "Company Information"
        Appearance7.Image = Global.ValtatiaQuote.My.Resources.Resources.Add
        UltraListBarItem2.Appearance = Appearance7
        UltraListBarItem2.Key = "Insert"
        UltraListBarItem2.Text = "Insert"
        Appearance22.Image = Global.ValtatiaQuote.My.Resources.Resources.Edit
        UltraListBarItem3.Appearance = Appearance22
        UltraListBarItem3.Key = "Update"
        UltraListBarItem3.Text = "Update"
        Appearance8.Image = Global.ValtatiaQuote.My.Resources.Resources.Delete
        UltraListBarItem4.Appearance = Appearance8
        UltraListBarItem4.Key = "Delete"
        UltraListBarItem4.Text = "Delete"
        UltraListBarGroup1.Items.Add(UltraListBarItem2)
        UltraListBarGroup1.Items.Add(UltraListBarItem3)
        UltraListBarGroup1.Items.Add(UltraListBarItem4)
        UltraListBarGroup1.Key = "Addresses"
        UltraListBarGroup1.Text = "Addresses"
        Appearance9.Image = Global.ValtatiaQuote.My.Resources.Resources.Add
        UltraListBarItem5.Appearance = Appearance9
        UltraListBarItem5.Key = "Insert"
        UltraListBarItem5.Text = "Insert"
        Appearance11.Image = Global.ValtatiaQuote.My.Resources.Resources.Edit
        UltraListBarItem6.Appearance = Appearance11
        UltraListBarItem6.Key = "Update"
        UltraListBarItem6.Text = "Update"
        Appearance12.Image = Global.ValtatiaQuote.My.Resources.Resources.Delete
        UltraListBarItem7.Appearance = Appearance12
        UltraListBarItem7.Key = "Delete"
        UltraListBarItem7.Text = "Delete"
        UltraListBarGroup4.Items.Add(UltraListBarItem5)
        UltraListBarGroup4.Items.Add(UltraListBarItem6)
        UltraListBarGroup4.Items.Add(UltraListBarItem7)
        UltraListBarGroup4.Key = "Contacts"
        UltraListBarGroup4.Text = "Contacts"
        Me.lstbarAction.Groups.Add(UltraListBarGroup3)
        Me.lstbarAction.Groups.Add(UltraListBarGroup1)
        Me.lstbarAction.Groups.Add(UltraListBarGroup4)
        Appearance13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lstbarAction.ItemAppearance = Appearance13
        Me.lstbarAction.Location = New System.Drawing.Point(0, 0)
        Me.lstbarAction.Name = "lstbarAction"
        Me.lstbarAction.Size = New System.Drawing.Size(192, 596)
        Me.lstbarAction.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gridNavAddress
        '
        Me.gridNavAddress.Location = New System.Drawing.Point(4, 152)
        Me.gridNavAddress.MyGrid = Nothing
        Me.gridNavAddress.Name = "gridNavAddress"
        Me.gridNavAddress.Size = New System.Drawing.Size(240, 35)
        Me.gridNavAddress.TabIndex = 9
        '
        'gridNavContact
        '
        Me.gridNavContact.Location = New System.Drawing.Point(4, 171)
        Me.gridNavContact.MyGrid = Nothing
        Me.gridNavContact.Name = "gridNavContact"
        Me.gridNavContact.Size = New System.Drawing.Size(240, 35)
        Me.gridNavContact.TabIndex = 10
        '
        'frmCompanyInfoView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCompanyInfoView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmUsersView"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgAddresses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtWebsite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtABN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgAddresses As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dgContacts As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtNote As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtABN As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lstbarAction As Infragistics.Win.UltraWinListBar.UltraListBar
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWebsite As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents gridNavAddress As ucGridNavigation
    Friend WithEvents gridNavContact As ucGridNavigation
End Class
