' Stand-in for Telerik.WinControls.UI.RadPageView: a TabControl whose tabs show a close mark when
' the page's close button is visible; clicking the mark raises PageRemoving and removes the page.
Imports System.ComponentModel

Namespace Telerik.WinControls.UI

    Public Enum StripViewButtons
        None = 0
        Scroll = 1
        ItemList = 2
        Close = 4
        All = -1
    End Enum

    Public Class RadPageViewCancelEventArgs
        Inherits CancelEventArgs

        Public Sub New(ByVal page As RadPageViewPage)
            Me.Page = page
        End Sub

        Public ReadOnly Property Page As RadPageViewPage
    End Class

    Public Class RadPageViewButtonElement
        Public Property Visibility As ElementVisibility = ElementVisibility.Collapsed
    End Class

    Public Class RadPageViewButtonsPanel
        Public ReadOnly Property CloseButton As New RadPageViewButtonElement
    End Class

    ''' <summary>The tab of one page.</summary>
    Public Class RadPageViewStripItem
        Inherits LightVisualElement

        Public ReadOnly Property ButtonsPanel As New RadPageViewButtonsPanel
    End Class

    Public Class RadPageViewPage
        Inherits TabPage

        Public ReadOnly Property Item As New RadPageViewStripItem
    End Class

    Public Class RadPageViewStripElement
        Inherits LightVisualElement

        Friend View As RadPageView

        Public ReadOnly Property ContentArea As New LightVisualElement
        Public Property ShowItemPinButton As Boolean
        Public Property ShowItemCloseButton As Boolean
        Public Property StripButtons As StripViewButtons

        ''' <summary>One tab item per page, in page order.</summary>
        Public ReadOnly Property Items As List(Of RadPageViewStripItem)
            Get
                Dim list As New List(Of RadPageViewStripItem)
                For Each p As RadPageViewPage In View.TabPages
                    list.Add(p.Item)
                Next
                Return list
            End Get
        End Property
    End Class

    Public Class RadPageViewPageCollection
        Private ReadOnly View As RadPageView

        Friend Sub New(ByVal view As RadPageView)
            Me.View = view
        End Sub

        Public Sub Add(ByVal page As RadPageViewPage)
            View.TabPages.Add(page)
        End Sub

        Public Sub Insert(ByVal index As Integer, ByVal page As RadPageViewPage)
            View.TabPages.Insert(index, page)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return View.TabPages.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As RadPageViewPage
            Get
                Return View.TabPages(index)
            End Get
        End Property
    End Class

    Public Class RadPageView
        Inherits TabControl
        Implements ISupportInitialize

        Private Const CloseMarkWidth As Integer = 16
        Private ReadOnly Strip As New RadPageViewStripElement

        Public Event PageRemoving(ByVal sender As Object, ByVal e As RadPageViewCancelEventArgs)

        Public Sub New()
            Strip.View = Me
            Strip.Owner = Me
            RootElement = New RootRadElement(Me)
            Pages = New RadPageViewPageCollection(Me)
            DrawMode = TabDrawMode.OwnerDrawFixed
            Padding = New Point(CloseMarkWidth, 4)
        End Sub

        Public ReadOnly Property RootElement As RootRadElement
        Public ReadOnly Property Pages As RadPageViewPageCollection

        Public ReadOnly Property ViewElement As RadPageViewStripElement
            Get
                Return Strip
            End Get
        End Property

        ''' <summary>
        ''' Ignores the index and always returns the strip element, whereas in Telerik GetChildAt
        ''' returns the root element's child at that index.
        ''' </summary>
        Public Function GetChildAt(ByVal index As Integer) As RadPageViewStripElement
            Return Strip
        End Function

        Public Property SelectedPage As RadPageViewPage
            Get
                Return SelectedTab
            End Get
            Set(value As RadPageViewPage)
                SelectedTab = value
            End Set
        End Property

        Private Function CloseMark(ByVal index As Integer) As Rectangle
            Dim r As Rectangle = GetTabRect(index)
            Return New Rectangle(r.Right - CloseMarkWidth, r.Top, CloseMarkWidth, r.Height)
        End Function

        Private Function Closable(ByVal page As RadPageViewPage) As Boolean
            Return page.Item.ButtonsPanel.CloseButton.Visibility = ElementVisibility.Visible
        End Function

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            Dim page As RadPageViewPage = TabPages(e.Index)
            Dim back As Color = If(page.Item.BackColor.IsEmpty, SystemColors.Control, page.Item.BackColor)
            Dim fore As Color = If(page.Item.ForeColor.IsEmpty, ForeColor, page.Item.ForeColor)
            Using b As New SolidBrush(back)
                e.Graphics.FillRectangle(b, e.Bounds)
            End Using
            TextRenderer.DrawText(e.Graphics, page.Text, Font, e.Bounds, fore, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            If Closable(page) Then
                TextRenderer.DrawText(e.Graphics, "x", Font, CloseMark(e.Index), fore, TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter)
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            For i As Integer = 0 To TabPages.Count - 1
                Dim page As RadPageViewPage = TabPages(i)
                If Closable(page) AndAlso CloseMark(i).Contains(e.Location) Then
                    ClosePage(page)
                    Exit For
                End If
            Next
        End Sub

        ''' <summary>What a click on a page's close mark does: PageRemoving is raised for that page
        ''' (the selection does not change), and the page is removed unless a handler cancels.</summary>
        Public Sub ClosePage(ByVal page As RadPageViewPage)
            Dim args As New RadPageViewCancelEventArgs(page)
            RaiseEvent PageRemoving(Me, args)
            ' Only PageRemoving is raised here; Telerik's RadPageView also raises PageRemoved once
            ' a page has been taken out.
            If Not args.Cancel Then TabPages.Remove(page)
        End Sub

        ''' <summary>
        ''' Empty, like the other stub controls: nothing is deferred between BeginInit and EndInit,
        ''' unlike Telerik's RadPageView.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
