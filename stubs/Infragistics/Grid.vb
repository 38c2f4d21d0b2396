' Stands in for the Infragistics WinForms control library (Infragistics.Win.UltraWinGrid): the grid
' on a DataGridView and the combo on a ComboBox, both bound to Tables(0) of the DataSet (or the
' DataTable) they are given, with the layout objects the program sets.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinGrid

    Public Enum AllowAddNew
        No = 1
        Yes
    End Enum

    Public Enum AutoFitStyle
        ResizeAllColumns = 1
    End Enum

    Public Enum CellClickAction
        RowSelect = 1
        EditAndSelectText
        CellSelect
    End Enum

    Public Enum HeaderClickAction
        SortMulti = 1
        SortSingle
    End Enum

    Public Enum RowSelectorHeaderStyle
        SeparateElement = 1
        ColumnChooserButton
    End Enum

    Public Enum ScrollBounds
        ScrollToFill = 1
        ScrollToLastItem
    End Enum

    Public Enum ScrollStyle
        Immediate = 1
    End Enum

    Public Enum ViewStyleBand
        OutlookGroupBy = 1
    End Enum

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
    End Class

    Public Class InitializeRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As UltraGridRow

        Friend Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
    End Class

    ''' <summary>
    ''' This stub reads only RowSelectors and ActiveRowAppearance from these settings, in
    ''' UltraGrid.DataBind. Every other one is only stored, unlike Infragistics, where the
    ''' appearances, border styles, cell padding and click actions change how the grid looks and
    ''' acts.
    ''' </summary>
    Public Class UltraGridOverride
        Public Property ActiveCellAppearance As Appearance
        Public Property ActiveRowAppearance As Appearance
        Public Property CardAreaAppearance As Appearance
        Public Property CellAppearance As Appearance
        Public Property GroupByRowAppearance As Appearance
        Public Property HeaderAppearance As Appearance
        Public Property RowAppearance As Appearance
        Public Property TemplateAddRowAppearance As Appearance
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowDelete As DefaultableBoolean
        Public Property AllowUpdate As DefaultableBoolean
        Public Property RowSelectors As DefaultableBoolean
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowSelectorHeaderStyle As RowSelectorHeaderStyle
    End Class

    ''' <summary>The layout of a grid or combo: its look and its one band of columns.</summary>
    Public Class UltraGridLayout
        Private ReadOnly mBand As UltraGridBand
        Private mTable As DataTable
        Friend ReadOnly Columns As New Dictionary(Of DataColumn, UltraGridColumn)
        Friend ReadOnly Grid As DataGridView

        Public Property Appearance As Appearance
        ''' <summary>
        ''' Of the layout's own settings, only Appearance's BackColor is read here, by
        ''' UltraGrid.DataBind. AutoFitStyle, ViewStyleBand, GroupByBox, the scroll settings and the
        ''' rest are stored with no effect, whereas Infragistics uses them to fit columns to the
        ''' width, show the Outlook group-by box and so on.
        ''' </summary>
        Public Property AutoFitStyle As AutoFitStyle
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public ReadOnly Property GroupByBox As New GroupByBoxSettings
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public ReadOnly Property Override As New UltraGridOverride
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyleBand As ViewStyleBand

        Friend Sub New(grid As DataGridView)
            Me.Grid = grid
            mBand = New UltraGridBand(Me)
        End Sub

        ''' <summary>
        ''' This stub has just one band, built on Tables(0), so any other index throws. Infragistics
        ''' gives a DataSet with relations one band per related table, reached by the higher
        ''' indexes.
        ''' </summary>
        Public ReadOnly Property Bands(index As Integer) As UltraGridBand
            Get
                If index <> 0 Then Throw New ArgumentOutOfRangeException(NameOf(index))
                Return mBand
            End Get
        End Property

        ''' <summary>The bound table; binding anew forgets the column settings.</summary>
        Friend Property Table As DataTable
            Get
                Return mTable
            End Get
            Set(value As DataTable)
                mTable = value
                Columns.Clear()
            End Set
        End Property

        Public Class GroupByBoxSettings
            Public Property Appearance As Appearance
            Public Property BandLabelAppearance As Appearance
            Public Property PromptAppearance As Appearance
            Public Property BorderStyle As UIElementBorderStyle
        End Class
    End Class

    Public Class UltraGridBand
        Private ReadOnly mLayout As UltraGridLayout

        Friend Sub New(layout As UltraGridLayout)
            mLayout = layout
        End Sub

        ''' <summary>The column at this position of the bound table.</summary>
        Public ReadOnly Property Columns(index As Integer) As UltraGridColumn
            Get
                Return Wrap(mLayout.Table.Columns(index))
            End Get
        End Property

        ''' <summary>The column of this name (any case); an unknown name throws.</summary>
        Public ReadOnly Property Columns(key As String) As UltraGridColumn
            Get
                Dim c = mLayout.Table.Columns(key)
                If c Is Nothing Then Throw New ArgumentException("Key not found: " & key, NameOf(key))
                Return Wrap(c)
            End Get
        End Property

        Private Function Wrap(c As DataColumn) As UltraGridColumn
            Dim col As UltraGridColumn = Nothing
            If Not mLayout.Columns.TryGetValue(c, col) Then
                col = New UltraGridColumn(c, mLayout.Grid)
                mLayout.Columns.Add(c, col)
            End If
            Return col
        End Function
    End Class

    ''' <summary>A column's settings, shown at once on the grid's column of the same data.</summary>
    Public Class UltraGridColumn
        Private ReadOnly mColumn As DataColumn
        Private ReadOnly mGrid As DataGridView
        Private mHidden As Boolean
        Private mWidth As Integer
        Private mFormat As String

        Public ReadOnly Property Header As New HeaderSettings(Me)
        Public ReadOnly Property CellAppearance As New Appearance

        Friend Sub New(column As DataColumn, grid As DataGridView)
            mColumn = column
            mGrid = grid
            AddHandler CellAppearance.Changed, AddressOf Apply
        End Sub

        Public Property Hidden As Boolean
            Get
                Return mHidden
            End Get
            Set(value As Boolean)
                mHidden = value
                Apply()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mWidth
            End Get
            Set(value As Integer)
                mWidth = value
                Apply()
            End Set
        End Property

        Public Property Format As String
            Get
                Return mFormat
            End Get
            Set(value As String)
                mFormat = value
                Apply()
            End Set
        End Property

        ''' <summary>Puts the settings on the DataGridView column bound to this data column.</summary>
        Friend Sub Apply()
            If mGrid Is Nothing Then Return
            For Each gc As DataGridViewColumn In mGrid.Columns
                If String.Equals(gc.DataPropertyName, mColumn.ColumnName, StringComparison.OrdinalIgnoreCase) Then
                    gc.Visible = Not mHidden
                    If mWidth > 0 Then gc.Width = mWidth
                    gc.HeaderText = If(Header.Caption, mColumn.ColumnName)
                    gc.DefaultCellStyle.Format = mFormat
                    gc.DefaultCellStyle.Alignment = CellAppearance.Alignment
                End If
            Next
        End Sub

        Public Class HeaderSettings
            Private ReadOnly mOwner As UltraGridColumn
            Private mCaption As String

            Friend Sub New(owner As UltraGridColumn)
                mOwner = owner
            End Sub

            Public Property Caption As String
                Get
                    Return mCaption
                End Get
                Set(value As String)
                    mCaption = value
                    mOwner.Apply()
                End Set
            End Property
        End Class
    End Class

    ''' <summary>A row of the bound table, in the grid's (view) order.</summary>
    Public Class UltraGridRow
        ''' <summary>The row's position in the grid.</summary>
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property Cells As CellsCollection

        Friend Sub New(row As DataRow, index As Integer)
            Me.Index = index
            Cells = New CellsCollection(row)
        End Sub

        Public Class CellsCollection
            Private ReadOnly mRow As DataRow

            Friend Sub New(row As DataRow)
                mRow = row
            End Sub

            Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
                Get
                    Return New UltraGridCell(mRow, mRow.Table.Columns(index))
                End Get
            End Property

            Default Public ReadOnly Property Item(key As String) As UltraGridCell
                Get
                    Dim c = mRow.Table.Columns(key)
                    If c Is Nothing Then Throw New ArgumentException("Key not found: " & key, NameOf(key))
                    Return New UltraGridCell(mRow, c)
                End Get
            End Property
        End Class
    End Class

    ''' <summary>Reads and writes the bound DataRow's value (DBNull included).</summary>
    Public Class UltraGridCell
        Private ReadOnly mRow As DataRow
        Private ReadOnly mColumn As DataColumn

        Friend Sub New(row As DataRow, column As DataColumn)
            mRow = row
            mColumn = column
        End Sub

        Public Property Value As Object
            Get
                Return mRow(mColumn)
            End Get
            Set(value As Object)
                mRow(mColumn) = value
            End Set
        End Property
    End Class

    Friend Module Binding
        ''' <summary>Tables(0) of a DataSet, or the DataTable itself.</summary>
        Function TableOf(source As Object) As DataTable
            Dim ds = TryCast(source, DataSet)
            If ds IsNot Nothing Then Return If(ds.Tables.Count > 0, ds.Tables(0), Nothing)
            Return TryCast(source, DataTable)
        End Function
    End Module

    ''' <summary>
    ''' A read-only grid of the bound table. Binding (on DataSource or DataBind) raises
    ''' InitializeLayout, then InitializeRow for each row, and makes the first row active.
    ''' </summary>
    Public Class UltraGrid
        Inherits DataGridView
        Private mSource As Object
        Private mActive As Integer = -1

        Public ReadOnly Property DisplayLayout As UltraGridLayout

        Public Event InitializeLayout(sender As Object, e As InitializeLayoutEventArgs)
        Public Event InitializeRow(sender As Object, e As InitializeRowEventArgs)
        ''' <summary>
        ''' Raised here only by a mouse click on a cell, whereas Infragistics raises
        ''' AfterCellActivate whenever a cell becomes active, including from the keyboard or from
        ''' code.
        ''' </summary>
        Public Event AfterCellActivate As EventHandler

        Public Sub New()
            DisplayLayout = New UltraGridLayout(Me)
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            ' The grid is always read-only here, and Override.AllowUpdate, AllowAddNew and
            ' AllowDelete are never read. Infragistics lets cells be edited, and rows be added and
            ' deleted, as those settings allow.
            [ReadOnly] = True
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False
        End Sub

        ''' <summary>The object last assigned (a DataSet, a DataTable or Nothing).</summary>
        Public Shadows Property DataSource As Object
            Get
                Return mSource
            End Get
            Set(value As Object)
                mSource = value
                DataBind()
            End Set
        End Property

        Public Sub DataBind()
            Dim t = TableOf(mSource)
            ' Mono's DataGridView fails to paint when every column goes while it is scrolled past a
            ' hidden first column, so Nothing shows an empty copy of the last table.
            MyBase.DataSource = If(t, DisplayLayout.Table?.Clone)
            DisplayLayout.Table = t
            mActive = If(t IsNot Nothing AndAlso t.DefaultView.Count > 0, 0, -1)
            If t Is Nothing Then Return
            Dim o = DisplayLayout.Override
            RowHeadersVisible = o.RowSelectors <> DefaultableBoolean.False
            If DisplayLayout.Appearance IsNot Nothing AndAlso Not DisplayLayout.Appearance.BackColor.IsEmpty Then BackgroundColor = DisplayLayout.Appearance.BackColor
            If o.ActiveRowAppearance IsNot Nothing AndAlso Not o.ActiveRowAppearance.BackColor.IsEmpty Then
                DefaultCellStyle.SelectionBackColor = o.ActiveRowAppearance.BackColor
                DefaultCellStyle.SelectionForeColor = o.ActiveRowAppearance.ForeColor
            End If
            RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs)
            For Each r In Rows
                RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(r))
            Next
        End Sub

        ''' <summary>The bound table's rows in the order shown.</summary>
        Public Shadows ReadOnly Property Rows As List(Of UltraGridRow)
            Get
                Dim list As New List(Of UltraGridRow)
                If DisplayLayout.Table IsNot Nothing Then
                    Dim v = DisplayLayout.Table.DefaultView
                    For i = 0 To v.Count - 1
                        list.Add(New UltraGridRow(v(i).Row, i))
                    Next
                End If
                Return list
            End Get
        End Property

        ''' <summary>The current row: the first after binding, then the one the user or the code picks.</summary>
        Public Property ActiveRow As UltraGridRow
            Get
                Dim all = Rows
                Return If(mActive >= 0 AndAlso mActive < all.Count, all(mActive), Nothing)
            End Get
            Set(value As UltraGridRow)
                mActive = If(value Is Nothing, -1, value.Index)
                ShowActive()
            End Set
        End Property

        Private Sub ShowActive()
            If mActive < 0 OrElse mActive >= MyBase.Rows.Count Then Return
            For Each c As DataGridViewColumn In Columns
                If c.Visible Then
                    CurrentCell = MyBase.Rows(mActive).Cells(c.Index)
                    Return
                End If
            Next
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If CurrentCell IsNot Nothing Then mActive = CurrentCell.RowIndex
        End Sub

        Protected Overrides Sub OnCellClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellClick(e)
            RaiseEvent AfterCellActivate(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Columns made later than InitializeLayout (no BindingContext yet) get their settings here.</summary>
        Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
            Dim keep = mActive
            MyBase.OnDataBindingComplete(e)
            For Each c In DisplayLayout.Columns.Values
                c.Apply()
            Next
            mActive = keep
            ShowActive()
        End Sub
    End Class

    ''' <summary>
    ''' A drop-down list of the bound table's DisplayMember. Value is the ValueMember of the chosen
    ''' row (Nothing when none); setting it chooses the row whose ValueMember equals it, numbers
    ''' compared by value, and a value with no row yet is chosen again at the next DataBind.
    ''' </summary>
    Public Class UltraCombo
        Inherits ComboBox
        Implements ISupportInitialize
        Private mSource As Object
        Private mPending As Object
        Private mQuiet As Boolean
        Private mLastText As String = ""
        Private ReadOnly mRows As New List(Of DataRow)

        ''' <summary>
        ''' No grid stands behind this layout, so Hidden, Width, Format and Caption set on its
        ''' columns do nothing, and the list shows only DisplayMember text. Infragistics instead
        ''' drops down a grid of the table's columns that these settings shape.
        ''' </summary>
        Public ReadOnly Property DisplayLayout As New UltraGridLayout(Nothing)
        Public Shadows Property ValueMember As String = ""
        Public Shadows Property DisplayMember As String = ""
        Public Property CharacterCasing As CharacterCasing
        Public Property DisplayStyle As EmbeddableElementDisplayStyle

        Public Event InitializeLayout(sender As Object, e As InitializeLayoutEventArgs)

        Public Shadows Property DataSource As Object
            Get
                Return mSource
            End Get
            Set(value As Object)
                mSource = value
            End Set
        End Property

        Public Sub DataBind()
            Dim keep = If(Value, mPending)
            Dim before = Text
            Dim t = TableOf(mSource)
            DisplayLayout.Table = t
            mQuiet = True
            Items.Clear()
            mRows.Clear()
            If t IsNot Nothing Then
                For Each v As DataRowView In t.DefaultView
                    mRows.Add(v.Row)
                    Items.Add(v.Row(DisplayMember).ToString)
                Next
            End If
            mQuiet = False
            If keep IsNot Nothing Then Value = keep Else Text = before
            If t IsNot Nothing Then RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs)
        End Sub

        Public Property Value As Object
            Get
                Dim i = SelectedIndex
                If i < 0 OrElse Not String.Equals(Items(i).ToString, Text) Then i = FindStringExact(Text)
                If i < 0 Then Return Nothing
                Return If(ValueMember = "", mRows(i)(0), mRows(i)(ValueMember))
            End Get
            Set(value As Object)
                mPending = value
                Dim found = -1
                For i = 0 To mRows.Count - 1
                    If SameValue(If(ValueMember = "", mRows(i)(0), mRows(i)(ValueMember)), value) Then
                        found = i
                        Exit For
                    End If
                Next
                SelectedIndex = found
                If found < 0 Then MyBase.Text = ""
            End Set
        End Property

        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing OrElse TypeOf a Is DBNull OrElse TypeOf b Is DBNull Then Return False
            If IsNumber(a) AndAlso IsNumber(b) Then Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
            Return String.Equals(a.ToString, b.ToString)
        End Function

        Private Shared Function IsNumber(o As Object) As Boolean
            Dim c = Type.GetTypeCode(o.GetType)
            Return c >= TypeCode.SByte AndAlso c <= TypeCode.Decimal
        End Function

        ''' <summary>Choosing by text: "" clears the choice.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                mPending = Nothing
                Dim i = FindStringExact(value)
                If i <> SelectedIndex Then SelectedIndex = i
                If MyBase.Text <> value Then MyBase.Text = value
            End Set
        End Property

        ''' <summary>TextChanged only when the shown text really changes, never while binding.</summary>
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If mQuiet OrElse MyBase.Text = mLastText Then Return
            mLastText = MyBase.Text
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnSelectionChangeCommitted(e As EventArgs)
            mPending = Nothing
            MyBase.OnSelectionChangeCommitted(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
