' Stands in for the Infragistics WinForms control library (Infragistics.Win): the shared
' appearance object, value list items and enums that the program's designers use.
Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [True] = 1
        [False] = 2
    End Enum

    Public Enum UIElementBorderStyle
        None = 1
        Solid
        Dotted
        Etched
        Rounded1Etched
        Rounded3
        Rounded4
        Custom
    End Enum

    Public Enum GradientStyle
        Vertical = 1
        Horizontal
        ForwardDiagonal
        Elliptical
    End Enum

    Public Enum GradientAlignment
        Element = 1
    End Enum

    Public Enum HAlign
        Center = 2
        Right = 3
    End Enum

    Public Enum VAlign
        Middle = 2
    End Enum

    Public Enum HeaderStyle
        WindowsXPCommand = 1
        WindowsXPCommandButton
        XPThemed
    End Enum

    Public Enum TextTrimming
        EllipsisCharacter = 1
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default]
    End Enum

    ''' <summary>No member is named by the program; it assigns CType(10, UIElementButtonStyle).</summary>
    Public Enum UIElementButtonStyle
        [Default]
    End Enum

    ''' <summary>Colours, image and alignment of an element; applied where a WinForms property matches.</summary>
    Public Class Appearance
        Private mTextHAlign As HAlign
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property ForeColor As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property Cursor As Cursor
        ''' <summary>A Bitmap from My.Resources or an Object from a resource manager.</summary>
        Public Property Image As Object
        Public Property ImageHAlign As HAlign
        Public Property ImageVAlign As VAlign
        Public Property TextHAlignAsString As String
        Public Property TextTrimming As TextTrimming

        Public Property TextHAlign As HAlign
            Get
                Return mTextHAlign
            End Get
            Set(value As HAlign)
                mTextHAlign = value
                RaiseEvent Changed()
            End Set
        End Property

        Friend Event Changed()

        Friend ReadOnly Property Picture As Image
            Get
                Return TryCast(Image, Image)
            End Get
        End Property

        ''' <summary>The WinForms cell alignment for TextHAlign.</summary>
        Friend ReadOnly Property Alignment As DataGridViewContentAlignment
            Get
                Select Case mTextHAlign
                    Case HAlign.Center : Return DataGridViewContentAlignment.MiddleCenter
                    Case HAlign.Right : Return DataGridViewContentAlignment.MiddleRight
                End Select
                Return DataGridViewContentAlignment.NotSet
            End Get
        End Property

    End Class

    Friend Module Appearances
        ''' <summary>Sets the control's colours, cursor and image from the appearance.</summary>
        Sub ApplyAppearance(a As Appearance, c As Control)
            If a Is Nothing Then Return
            If Not a.BackColor.IsEmpty Then c.BackColor = a.BackColor
            If Not a.ForeColor.IsEmpty Then c.ForeColor = a.ForeColor
            If a.Cursor IsNot Nothing Then c.Cursor = a.Cursor
            If a.Picture Is Nothing Then Return
            If TypeOf c Is ButtonBase Then DirectCast(c, ButtonBase).Image = a.Picture
            If TypeOf c Is Label Then DirectCast(c, Label).Image = a.Picture
        End Sub
    End Module

    ''' <summary>One choice of a value list (an option set's radio button).</summary>
    Public Class ValueListItem
        Public Property DataValue As Object
        Public Property DisplayText As String
    End Class

End Namespace
