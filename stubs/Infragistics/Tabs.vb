' Stands in for the Infragistics WinForms control library (Infragistics.Win.UltraWinSchedule and
' Infragistics.Win.UltraWinTabControl): the calendar combo on a DateTimePicker and a tab control
' with its own tab strip.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinSchedule.CalendarCombo

    Public Class DateButton
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinSchedule

    ''' <summary>A date picker whose Value (a boxed Date) starts as today.</summary>
    Public Class UltraCalendarCombo
        Inherits DateTimePicker
        Implements ISupportInitialize

        Public ReadOnly Property DateButtons As New List(Of CalendarCombo.DateButton)
        Public Property NonAutoSizeHeight As Integer

        Public Sub New()
            Format = DateTimePickerFormat.Short
            MyBase.Value = Date.Today
        End Sub

        Public Shadows Property Value As Object
            Get
                Return MyBase.Value
            End Get
            Set(value As Object)
                ' Nothing or DBNull can't be set here: CDate turns Nothing into Date.MinValue,
                ' which DateTimePicker rejects as below its MinDate, and throws on DBNull, whereas
                ' the Infragistics combo accepts a null value.
                MyBase.Value = CDate(value)
            End Set
        End Property

        ''' <summary>Every change of the date is a change of the shown text.</summary>
        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            OnTextChanged(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinTabControl

    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class UltraTabPageControl
        Inherits Panel
    End Class

    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    Public Class UltraTab
        Friend Owner As UltraTabControl
        Public Property Key As String
        Public Property Text As String
        Public Property TabPage As UltraTabPageControl

        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.ActiveTab Is Me
            End Get
            Set(value As Boolean)
                If value Then Owner.Activate(Me, True)
            End Set
        End Property
    End Class

    ''' <summary>A strip of tab buttons above the active tab's page.</summary>
    Public Class UltraTabControl
        Inherits Panel
        Implements ISupportInitialize
        Private ReadOnly mStrip As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 24}

        Public ReadOnly Property Tabs As New TabList(Me)
        Public Property SharedControlsPage As UltraTabSharedControlsPage
        Public ReadOnly Property ActiveTab As UltraTab

        ''' <summary>Raised when the user or the code picks another tab, not while tabs are added.</summary>
        Public Event SelectedTabChanged(sender As Object, e As SelectedTabChangedEventArgs)

        Public Sub New()
            Controls.Add(mStrip)
        End Sub

        Friend Sub Activate(tab As UltraTab, raise As Boolean)
            If tab Is _ActiveTab Then Return
            _ActiveTab = tab
            For Each t In Tabs
                If t.TabPage Is Nothing Then Continue For
                t.TabPage.Visible = t Is tab
                If t Is tab Then
                    t.TabPage.Dock = DockStyle.Fill
                    t.TabPage.BringToFront()
                End If
            Next
            If raise Then RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs)
        End Sub

        Public Class TabList
            Inherits List(Of UltraTab)
            Private ReadOnly mOwner As UltraTabControl

            Friend Sub New(owner As UltraTabControl)
                mOwner = owner
            End Sub

            Public Shadows Sub AddRange(tabs As UltraTab())
                For Each t In tabs
                    Dim tab = t
                    t.Owner = mOwner
                    ' The caption is copied once when the tab is added, so changing the tab's Text
                    ' later does not update its button, unlike Infragistics, which shows the new
                    ' text.
                    Dim b As New Button With {.Text = t.Text, .AutoSize = True}
                    AddHandler b.Click, Sub() mOwner.Activate(tab, True)
                    mOwner.mStrip.Controls.Add(b)
                Next
                MyBase.AddRange(tabs)
                If mOwner.ActiveTab Is Nothing Then mOwner.Activate(Me(0), False)
            End Sub
        End Class

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
