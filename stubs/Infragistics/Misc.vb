' Stands in for the Infragistics WinForms control library (Infragistics.Win.Misc): label, button,
' group box and desktop alert, each on the nearest WinForms control.
Imports System.ComponentModel

Namespace Infragistics.Win.Misc

    Public Class UltraLabel
        Inherits Label
        Private mAppearance As Appearance

        Public Property Appearance As Appearance
            Get
                Return mAppearance
            End Get
            Set(value As Appearance)
                mAppearance = value
                ApplyAppearance(value, Me)
            End Set
        End Property
    End Class

    Public Class UltraButton
        Inherits Button
    End Class

    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraDesktopAlertButton
        Public Property Key As String
        Public Property ToolTipText As String
    End Class

    ''' <summary>Returned by UltraDesktopAlert.Show for the window it opened.</summary>
    Public Class UltraDesktopAlertWindowInfo
    End Class

    Public Class AlertButtonClickedEventArgs
        Inherits EventArgs
    End Class

    Public Class DesktopAlertLinkClickedEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>Shows a small top-most alert window in the screen's lower right corner.</summary>
    Public Class UltraDesktopAlert
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property AlertButtons As New List(Of UltraDesktopAlertButton)
        Public Property AllowMove As DefaultableBoolean
        Public Property AutoClose As DefaultableBoolean
        Public Property AutoCloseDelay As Integer = 5000
        Public Property ButtonImageSize As Size
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property DropDownButtonVisible As DefaultableBoolean

        Public Event AlertButtonClicked(sender As Object, e As AlertButtonClickedEventArgs)
        Public Event DesktopAlertLinkClicked(sender As Object, e As DesktopAlertLinkClickedEventArgs)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Function Show(caption As String, text As String) As UltraDesktopAlertWindowInfo
            Dim f As New Form With {.Text = caption, .TopMost = True, .ShowInTaskbar = False, .Size = New Size(300, 120),
                .FormBorderStyle = FormBorderStyle.FixedToolWindow, .StartPosition = FormStartPosition.Manual}
            Dim area = Screen.PrimaryScreen.WorkingArea
            f.Location = New Point(area.Right - f.Width, area.Bottom - f.Height)
            Dim link As New LinkLabel With {.Text = text, .Dock = DockStyle.Fill}
            AddHandler link.LinkClicked, Sub() RaiseEvent DesktopAlertLinkClicked(Me, New DesktopAlertLinkClickedEventArgs)
            f.Controls.Add(link)
            For Each b In AlertButtons
                ' Infragistics draws each alert button as an image with ToolTipText as its
                ' tooltip; here that text becomes the plain button's caption instead.
                Dim btn As New Button With {.Text = b.ToolTipText, .Dock = DockStyle.Bottom}
                AddHandler btn.Click, Sub() RaiseEvent AlertButtonClicked(Me, New AlertButtonClickedEventArgs)
                f.Controls.Add(btn)
            Next
            If AutoClose <> DefaultableBoolean.False Then
                Dim t As New Timer With {.Interval = Math.Max(1, AutoCloseDelay)}
                AddHandler t.Tick, Sub()
                                       t.Dispose()
                                       f.Close()
                                   End Sub
                t.Start()
            End If
            f.Show()
            ' The returned object holds nothing about the alert, whereas the window info from
            ' Infragistics carries the alert's caption and text.
            Return New UltraDesktopAlertWindowInfo
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
