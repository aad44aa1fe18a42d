' Stand-in for Telerik.WinControls.UI.RadTreeView: a TreeView whose nodes are named by their
' constructor, raising NodeMouseClick with the clicked node selected and NodeFormatting as a node
' is drawn.
Namespace Telerik.WinControls.UI

    Public Class RadTreeNode
        Inherits TreeNode

        Public Sub New(ByVal name As String)
            Me.Name = name
            Me.Text = name
        End Sub

        Public Property BackColor2 As Color
        Public Property ItemHeight As Integer

        Public Property Font As Font
            Get
                Return NodeFont
            End Get
            Set(value As Font)
                NodeFont = value
            End Set
        End Property
    End Class

    Public Class RadTreeViewElement
        Inherits LightVisualElement

        Public Property NodeSpacing As Integer
    End Class

    Public Class RadTreeViewEventArgs
        Inherits EventArgs

        Public Sub New(ByVal node As TreeNode)
            Me.Node = node
        End Sub

        Public ReadOnly Property Node As TreeNode
    End Class

    Public Class TreeNodeFormattingEventArgs
        Inherits EventArgs

        Public Sub New(ByVal node As TreeNode)
            Me.Node = node
        End Sub

        Public ReadOnly Property Node As TreeNode
        Public ReadOnly Property NodeElement As New LightVisualElement
    End Class

    Public Class RadTreeView
        Inherits TreeView

        Public Shadows Event NodeMouseClick(ByVal sender As Object, ByVal e As RadTreeViewEventArgs)
        Public Event NodeFormatting(ByVal sender As Object, ByVal e As TreeNodeFormattingEventArgs)

        Public Sub New()
            TreeViewElement = New RadTreeViewElement With {.Owner = Me}
            DrawMode = TreeViewDrawMode.OwnerDrawText
        End Sub

        Public ReadOnly Property TreeViewElement As RadTreeViewElement

        Protected Overrides Sub OnNodeMouseClick(ByVal e As TreeNodeMouseClickEventArgs)
            MyBase.OnNodeMouseClick(e)
            SelectedNode = e.Node
            RaiseEvent NodeMouseClick(Me, New RadTreeViewEventArgs(e.Node))
        End Sub

        Protected Overrides Sub OnDrawNode(ByVal e As DrawTreeNodeEventArgs)
            ' Handlers get a fresh NodeElement with no owner, and drawing stays default, so
            ' styling set in NodeFormatting is never drawn here, unlike Telerik, where it changes
            ' how the node looks.
            RaiseEvent NodeFormatting(Me, New TreeNodeFormattingEventArgs(e.Node))
            e.DrawDefault = True
            MyBase.OnDrawNode(e)
        End Sub
    End Class

End Namespace
