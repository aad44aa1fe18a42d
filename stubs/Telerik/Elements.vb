' Stand-in for Telerik.WinControls: the element enums and the light visual element, which keeps
' what the program sets on it and hands colours and fonts on to the Windows Forms control it styles.
Namespace Telerik.WinControls

    Public Enum BorderBoxStyle
        SingleBorder
        FourBorders
        OuterInnerBorders
    End Enum

    Public Enum ElementVisibility
        Visible
        Hidden
        Collapsed
    End Enum

    Public Enum BorderDrawModes
        HorizontalOverVertical
        VerticalOverHorizontal
    End Enum

    Public Enum GradientStyles
        Solid
        Linear
    End Enum

    ''' <summary>The root element of a control: colours and font go straight to the control.</summary>
    Public Class RootRadElement
        Private ReadOnly Owner As Control

        Public Sub New(ByVal owner As Control)
            Me.Owner = owner
        End Sub

        Public Property ApplyShapeToControl As Boolean

        Public Property ForeColor As Color
            Get
                Return Owner.ForeColor
            End Get
            Set(value As Color)
                Owner.ForeColor = value
            End Set
        End Property

        Public Property Font As Font
            Get
                Return Owner.Font
            End Get
            Set(value As Font)
                Owner.Font = value
            End Set
        End Property
    End Class

End Namespace

Namespace Telerik.WinControls.UI

    ''' <summary>Keeps the look set on it; BackColor and ForeColor reach the control it styles.</summary>
    Public Class LightVisualElement
        Private _BackColor As Color = Color.Empty
        Private _ForeColor As Color = Color.Empty
        Friend Owner As Control

        Public Property BackColor As Color
            Get
                Return _BackColor
            End Get
            Set(value As Color)
                _BackColor = value
                If Owner IsNot Nothing Then Owner.BackColor = value : Owner.Invalidate()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _ForeColor
            End Get
            Set(value As Color)
                _ForeColor = value
                If Owner IsNot Nothing Then Owner.ForeColor = value : Owner.Invalidate()
            End Set
        End Property

        Public Property NumberOfColors As Integer = 1
        Public Property BorderBoxStyle As BorderBoxStyle
        Public Property BorderColor As Color
        Public Property BorderTopColor As Color
        Public Property BorderBottomColor As Color
        Public Property BorderLeftColor As Color
        Public Property BorderRightColor As Color
        Public Property BorderWidth As Single
        Public Property BorderTopWidth As Single
        Public Property BorderBottomWidth As Single
        Public Property BorderGradientStyle As GradientStyles
        Public Property BorderDrawMode As BorderDrawModes
        Public Property Padding As Padding
    End Class

End Namespace
