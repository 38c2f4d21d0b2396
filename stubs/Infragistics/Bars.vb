' Stands in for the Infragistics WinForms control library (Infragistics.Win.UltraWinExplorerBar and
' Infragistics.Win.UltraWinListBar): bars of groups and items drawn as buttons on a panel.
Imports System.ComponentModel

Namespace Infragistics.Win

    Friend Module BarButtons
        ''' <summary>Adds a full-width button below the previous ones; returns the next free top.</summary>
        Function AddButton(bar As Control, text As String, image As Image, top As Integer, height As Integer, click As EventHandler) As Integer
            Dim b As New Button With {.Text = text, .Image = image, .Location = New Point(0, top), .Height = height,
                .Width = bar.ClientSize.Width, .Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top}
            If image IsNot Nothing Then b.TextImageRelation = TextImageRelation.ImageAboveText
            AddHandler b.Click, click
            bar.Controls.Add(b)
            Return top + height
        End Function

        ''' <summary>
        ''' Removes the bar's buttons and headers. A removed button that had the focus would hand it to the form's
        ''' next field and run that field's Enter, so the bar's own empty keeper takes it instead.
        ''' </summary>
        Sub ClearBar(bar As Control)
            Dim keeper = bar.Controls.OfType(Of FocusKeeper)().FirstOrDefault()
            If keeper Is Nothing Then
                keeper = New FocusKeeper With {.Size = Size.Empty}
                bar.Controls.Add(keeper)
            End If
            If bar.ContainsFocus Then keeper.Focus()
            For Each c In bar.Controls.Cast(Of Control)().Where(Function(x) x IsNot keeper).ToList()
                bar.Controls.Remove(c)
            Next
        End Sub

        Friend Class FocusKeeper
            Inherits Button
        End Class
    End Module

End Namespace

Namespace Infragistics.Win.UltraWinExplorerBar

    Public Enum UltraExplorerBarStyle
        Listbar = 1
    End Enum

    Public Enum GroupStyle
        LargeImagesWithText = 5
    End Enum

    Public Class ItemEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As UltraExplorerBarItem

        Friend Sub New(item As UltraExplorerBarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class GroupEventArgs
        Inherits EventArgs
        Public ReadOnly Property Group As UltraExplorerBarGroup

        Friend Sub New(group As UltraExplorerBarGroup)
            Me.Group = group
        End Sub
    End Class

    Public Class UltraExplorerBarItem
        Public Property Key As String
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public ReadOnly Property Settings As New ItemSettings
        ''' <summary>The group the item was added to.</summary>
        Public Property Group As UltraExplorerBarGroup

        Public Class ItemSettings
            Public ReadOnly Property AppearancesLarge As New AppearanceSet
        End Class

        Public Class AppearanceSet
            Public Property Appearance As Appearance
            Public Property ActiveAppearance As Appearance
        End Class
    End Class

    Public Class UltraExplorerBarGroup
        Friend Bar As UltraExplorerBar
        Public Property Key As String
        Public Property Text As String
        Public ReadOnly Property Items As New ItemList(Me)

        ''' <summary>Selecting a group shows its items (Listbar style); it raises no event.</summary>
        Public Property Selected As Boolean
            Get
                Return Bar IsNot Nothing AndAlso Bar.SelectedGroup Is Me
            End Get
            Set(value As Boolean)
                If value AndAlso Bar IsNot Nothing Then Bar.SelectedGroup = Me
            End Set
        End Property

        Public Class ItemList
            Inherits List(Of UltraExplorerBarItem)
            Private ReadOnly mGroup As UltraExplorerBarGroup

            Friend Sub New(group As UltraExplorerBarGroup)
                mGroup = group
            End Sub

            Public Shadows Sub AddRange(items As UltraExplorerBarItem())
                For Each i In items
                    i.Group = mGroup
                Next
                MyBase.AddRange(items)
                mGroup.Bar?.Redraw()
            End Sub
        End Class
    End Class

    ''' <summary>Group headers with the selected group's items below its header.</summary>
    Public Class UltraExplorerBar
        Inherits Panel
        Implements ISupportInitialize
        Private mSelected As UltraExplorerBarGroup

        Public ReadOnly Property Groups As New GroupList(Me)
        Public ReadOnly Property GroupSettings As New GroupSettingsInfo
        ''' <summary>
        ''' Style and GroupSettings.Style are only stored in this stub, and Redraw always shows just
        ''' the selected group's items below the headers; the library draws the bar and its groups
        ''' according to these styles.
        ''' </summary>
        Public Property Style As UltraExplorerBarStyle
        Public Property ImageSizeLarge As Size = New Size(32, 32)

        Public Event ItemClick(sender As Object, e As ItemEventArgs)
        Public Event GroupClick(sender As Object, e As GroupEventArgs)

        Friend Property SelectedGroup As UltraExplorerBarGroup
            Get
                Return mSelected
            End Get
            Set(value As UltraExplorerBarGroup)
                mSelected = value
                Redraw()
            End Set
        End Property

        Friend Sub Redraw()
            ClearBar(Me)
            Dim top = 0
            For Each g In Groups
                Dim grp = g
                top = AddButton(Me, g.Text, Nothing, top, 24, Sub()
                                                                   SelectedGroup = grp
                                                                   RaiseEvent GroupClick(Me, New GroupEventArgs(grp))
                                                               End Sub)
                If g IsNot mSelected Then Continue For
                For Each i In g.Items
                    If Not i.Visible Then Continue For
                    Dim a = i.Settings.AppearancesLarge.Appearance
                    Dim item = i
                    top = AddButton(Me, i.Text, a?.Picture, top, ImageSizeLarge.Height + 24,
                                    Sub() RaiseEvent ItemClick(Me, New ItemEventArgs(item)))
                Next
            Next
        End Sub

        Public Class GroupSettingsInfo
            Public Property Style As GroupStyle
        End Class

        Public Class GroupList
            Inherits List(Of UltraExplorerBarGroup)
            Private ReadOnly mBar As UltraExplorerBar

            Friend Sub New(bar As UltraExplorerBar)
                mBar = bar
            End Sub

            ''' <summary>The group with this key (any case).</summary>
            Default Public Overloads ReadOnly Property Item(key As String) As UltraExplorerBarGroup
                Get
                    Dim g = Find(Function(x) String.Equals(x.Key, key, StringComparison.OrdinalIgnoreCase))
                    If g Is Nothing Then Throw New KeyNotFoundException(key)
                    Return g
                End Get
            End Property

            ''' <summary>Adds the groups; the first group added is selected, silently.</summary>
            Public Shadows Sub AddRange(groups As UltraExplorerBarGroup())
                For Each g In groups
                    g.Bar = mBar
                Next
                MyBase.AddRange(groups)
                If mBar.mSelected Is Nothing AndAlso Count > 0 Then mBar.mSelected = Me(0)
                mBar.Redraw()
            End Sub
        End Class

        ''' <summary>
        ''' Both ISupportInitialize methods are empty in this stub, so each AddRange redraws at
        ''' once; the interface exists so a control can wait for EndInit before acting on its
        ''' designer settings.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinListBar

    Public Class ItemEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As Item

        Friend Sub New(item As Item)
            Me.Item = item
        End Sub
    End Class

    Public Class GroupEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' This stub never sets Group, so it stays Nothing, and the stub list bar raises no group
        ''' event; in the library these args carry the group the event concerns.
        ''' </summary>
        Public ReadOnly Property Group As Group
    End Class

    Public Class Item
        Public Property Key As String
        Public Property Text As String
        Public Property Appearance As Appearance
        ''' <summary>The group the item was added to.</summary>
        Public Property Group As Group
    End Class

    Public Class Group
        Friend Bar As UltraListBar
        Public Property Key As String
        Public Property Text As String
        Public ReadOnly Property Items As New ItemList(Me)

        Public Sub New()
        End Sub

        Public Sub New(initialize As Boolean)
        End Sub

        Public Class ItemList
            Inherits List(Of Item)
            Private ReadOnly mGroup As Group

            Friend Sub New(group As Group)
                mGroup = group
            End Sub

            Public Shadows Sub Add(item As Item)
                AddRange({item})
            End Sub

            Public Shadows Sub AddRange(items As Item())
                For Each i In items
                    i.Group = mGroup
                Next
                MyBase.AddRange(items)
                mGroup.Bar?.Redraw()
            End Sub
        End Class
    End Class

    ''' <summary>Each group's header followed by its items; clicking an item raises ItemSelected.</summary>
    Public Class UltraListBar
        Inherits Panel

        Public ReadOnly Property Groups As New GroupList(Me)
        Public Property Appearance As Appearance
        ''' <summary>
        ''' ItemAppearance and UseOsThemes are only stored in this stub, and Redraw applies
        ''' Appearance alone; the library uses them to style the items and to choose themed drawing.
        ''' </summary>
        Public Property ItemAppearance As Appearance
        Public Property UseOsThemes As DefaultableBoolean

        Public Event ItemSelected(sender As Object, e As ItemEventArgs)

        Friend Sub Redraw()
            ClearBar(Me)
            ApplyAppearance(Appearance, Me)
            Dim top = 0
            For Each g In Groups
                Dim header As New Label With {.Text = g.Text, .Location = New Point(0, top), .Width = ClientSize.Width,
                    .Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top, .TextAlign = ContentAlignment.MiddleCenter}
                Controls.Add(header)
                top += header.Height
                For Each i In g.Items
                    Dim item = i
                    top = AddButton(Me, i.Text, i.Appearance?.Picture, top, 56, Sub() RaiseEvent ItemSelected(Me, New ItemEventArgs(item)))
                Next
            Next
        End Sub

        Public Class GroupList
            Inherits List(Of Group)
            Private ReadOnly mBar As UltraListBar

            Friend Sub New(bar As UltraListBar)
                mBar = bar
            End Sub

            Public Shadows Sub Add(group As Group)
                AddRange({group})
            End Sub

            Public Shadows Sub AddRange(groups As Group())
                For Each g In groups
                    g.Bar = mBar
                Next
                MyBase.AddRange(groups)
                mBar.Redraw()
            End Sub
        End Class
    End Class

End Namespace
