' Stands in for the Infragistics WinForms control library (Infragistics.Win.UltraWinEditors):
' text editor, check editor and option set on TextBox, CheckBox and a panel of radio buttons.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize

        ''' <summary>Raised whenever the text changes.</summary>
        Public Event ValueChanged As EventHandler

        ''' <summary>The editor's value is its text.</summary>
        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString)
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent ValueChanged(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraCheckEditor
        Inherits CheckBox
    End Class

    ''' <summary>A set of radio buttons, one per item; Value is the checked item's DataValue.</summary>
    Public Class UltraOptionSet
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly Property Items As New ItemList(Me)
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property ItemSpacingHorizontal As Integer
        Public Property ItemSpacingVertical As Integer
        Public Property TextIndentation As Integer

        Public Property Value As Object
            Get
                For i = 0 To Items.Count - 1
                    If DirectCast(Controls(i), RadioButton).Checked Then Return Items(i).DataValue
                Next
                Return Nothing
            End Get
            Set(value As Object)
                For i = 0 To Items.Count - 1
                    DirectCast(Controls(i), RadioButton).Checked = Equals(Items(i).DataValue, value)
                Next
            End Set
        End Property

        Public Class ItemList
            Inherits List(Of ValueListItem)
            Private ReadOnly mOwner As UltraOptionSet

            Friend Sub New(owner As UltraOptionSet)
                mOwner = owner
            End Sub

            ''' <summary>
            ''' Only AddRange makes radio buttons here, stacked at a 20-pixel step plus
            ''' ItemSpacingVertical; a plain Add or Insert shows no button, and BorderStyle and
            ''' ItemSpacingHorizontal are ignored, unlike Infragistics, which shows every item and
            ''' draws the border.
            ''' </summary>
            Public Shadows Sub AddRange(items As ValueListItem())
                For Each vi In items
                    Add(vi)
                    Dim y = (Count - 1) * (20 + mOwner.ItemSpacingVertical)
                    mOwner.Controls.Add(New RadioButton With {.Text = vi.DisplayText, .AutoSize = True,
                        .Location = New Point(mOwner.TextIndentation, y)})
                Next
            End Sub
        End Class

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
