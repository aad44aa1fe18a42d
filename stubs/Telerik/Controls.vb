' Stand-in for Telerik.WinControls.UI forms and buttons, built on the Windows Forms ones.
Imports System.ComponentModel

Namespace Telerik.WinControls.UI

    Public Class RadForm
        Inherits Form
        Implements ISupportInitialize

        Public Sub New()
            RootElement = New RootRadElement(Me)
        End Sub

        Public ReadOnly Property RootElement As RootRadElement

        ''' <summary>
        ''' Empty in this stub, so nothing is deferred until EndInit, whereas Telerik controls
        ''' suspend layout and element updates between BeginInit and EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadButton
        Inherits Button
        Implements ISupportInitialize

        Public Property AllowShowFocusCues As Boolean

        Public Property ImageAlignment As ContentAlignment
            Get
                Return ImageAlign
            End Get
            Set(value As ContentAlignment)
                ImageAlign = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A title strip: a panel showing its text.</summary>
    Public Class RadTitleBar
        Inherits Label
    End Class

    ''' <summary>A marquee progress bar; its indicator elements are kept.</summary>
    Public Class RadWaitingBar
        Inherits ProgressBar

        Public Sub New()
            Style = ProgressBarStyle.Marquee
        End Sub

        Public ReadOnly Property WaitingIndicators As New List(Of WaitingBarIndicatorElement)
    End Class

    Public Class WaitingBarIndicatorElement
        Inherits LightVisualElement

        Public Property Name As String
    End Class

End Namespace
