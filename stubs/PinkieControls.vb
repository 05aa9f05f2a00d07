' Stand-in for the PinkieControls library (ButtonXP, an XP-style button). Only the members the
' program's designers and code use; it is a plain Windows Forms Button that keeps its scheme.
Namespace PinkieControls

    Public Class ButtonXP
        Inherits Button

        Public Enum Schemes
            Blue
            Silver
            OliveGreen
            ExtremeBlue
            BlueWhite
            Black
            Penguin
        End Enum

        Public Property DefaultScheme As Boolean = True
        Public Property Scheme As Schemes = Schemes.Blue
        Public Property Hint As String = ""

        ' The XP button paints its caption itself, never see-through: a transparent colour (one
        ' inherited from its form) is drawn opaque, as Windows draws it.
        Public Overrides Property ForeColor As Color
            Get
                Return Color.FromArgb(255, MyBase.ForeColor)
            End Get
            Set(value As Color)
                MyBase.ForeColor = value
            End Set
        End Property

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property
    End Class

End Namespace
