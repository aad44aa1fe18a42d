' Builds an admin shell around a tree view and a tabbed page view. On load it styles the tree with
' one USER node, styles the page view and opens the user-management form in a tab, then starts a
' background worker that pings a configured host in an endless loop and writes online or offline
' status to a label. Clicking a node passes its Name and Tag to CreatedForm, which reuses a tab
' whose caption matches the tag or embeds the mapped form in a new closable tab. Closing a tab
' closes its form through CloseForm, while the info tab is replaced.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Public Class FXMainAdmin
    ''' <summary>
    ''' Runs on the worker thread and never leaves the loop, with no pause between pings. Every
    ''' exception is shown as offline, so a failed ping never stops the loop. Label updates go
    ''' through SetLabelText because the label belongs to the UI thread.
    ''' </summary>
    Private Sub BW1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BW1.DoWork
        While True
            Try
                If My.Computer.Network.IsAvailable Then
                    If My.Computer.Network.Ping(System.Configuration.ConfigurationManager.AppSettings("PingHost")) Then
                        SetLabelText(lbkoneksi, "Internet Online")
                    Else
                        SetLabelText(lbkoneksi, "Internet Offline")
                    End If
                Else
                    SetLabelText(lbkoneksi, "Internet Offline")
                End If
            Catch ex As Exception
                SetLabelText(lbkoneksi, "Internet Offline")
            End Try
        End While
    End Sub
    Private Sub lbserver_TextChanged(sender As Object, e As System.EventArgs) Handles lbserver.TextChanged
        If lbserver.Text.ToLower = "server online" Then

        Else

        End If
    End Sub
    Public Delegate Sub SetLabelTextInvoker(ByVal label As Label, ByVal Text As String)
    ''' <summary>
    ''' Called from the worker, InvokeRequired is true, so it marshals a call to itself onto the
    ''' label's thread. There InvokeRequired is false and the Else branch sets the text. Invoke
    ''' blocks the worker until that finishes.
    ''' </summary>
    Public Sub SetLabelText(ByVal Label As Label, ByVal Text As String)
        If Label.InvokeRequired Then
            Label.Invoke(New SetLabelTextInvoker(AddressOf SetLabelText), Label, Text)
        Else
            Label.Text = Text
        End If
    End Sub
    Private Sub lbkoneksi_TextChanged(sender As Object, e As System.EventArgs) Handles lbkoneksi.TextChanged
        If lbkoneksi.Text.ToLower = "internet online" Then

        Else

        End If
    End Sub
    Sub CreatedTreeView() '=====TREEVIEW======
        RTV1.TreeViewElement.BackColor = MainColor
        RTV1.TreeViewElement.BorderBoxStyle = Telerik.WinControls.BorderBoxStyle.FourBorders
        RTV1.TreeViewElement.BorderDrawMode = Telerik.WinControls.BorderDrawModes.HorizontalOverVertical
        RTV1.TreeViewElement.BorderTopColor = MainColor
        RTV1.TreeViewElement.BorderRightColor = MainColor
        RTV1.TreeViewElement.BorderLeftColor = MainColor
        RTV1.TreeViewElement.BorderBottomColor = MainColor
        RTV1.TreeViewElement.BorderWidth = 50
        With RTV1.TreeViewElement
            .Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        End With
        RTV1.TreeViewElement.NodeSpacing = 1
        'Sistem==== KERJA ========================================================
        Dim NSystem As New Telerik.WinControls.UI.RadTreeNode("NUser")
        NSystem.Text = "USER"
        NSystem.Tag = "USER"
        RTV1.Nodes.Add(NSystem)
        ' i follows the index of the current top-level node so RTV1.Nodes(i).Nodes yields No's
        ' children. With only USER added and no children, the inner loop does nothing.
        Dim i As Integer = 0
        For Each No As Telerik.WinControls.UI.RadTreeNode In RTV1.Nodes
            No.BackColor = SubColor
            No.BackColor2 = SubColor
            No.ForeColor = Color.White
            No.ItemHeight = 30
            No.Font = New Drawing.Font("Segoe UI", 9, FontStyle.Bold)
            For Each NC As Telerik.WinControls.UI.RadTreeNode In RTV1.Nodes(i).Nodes
                NC.BackColor = SubColor
                NC.BackColor2 = SubColor
                NC.ForeColor = Color.White
                NC.ItemHeight = 30
                NC.Font = New Drawing.Font("Segoe UI", 8, FontStyle.Bold)
            Next
            i = i + 1
        Next

    End Sub
    ''' <summary>
    ''' Any PrmForm not listed leaves both variables as new blank Forms, so a blank form would be
    ''' embedded.
    ''' </summary>
    Sub CreatedForm(PrmForm As String, PrmTag As String) '=========== CreatedForm =========
        Dim OpenForm As New Form
        Dim NewForm As New Form
        Select Case PrmForm
            Case "NUser"
                OpenForm = FXUserManage
                NewForm = New FXUserManage
        End Select
        ' A Tag of "N/A" opens nothing.
        If PrmTag = "N/A" Then Exit Sub
        ' If the default instance already has a handle, tabs are searched by caption. The loop
        ' does not break, so the last match is selected. With no match the fresh NewForm is
        ' embedded instead of the existing instance.
        If OpenForm.IsHandleCreated = True Then
            Dim Exists As Boolean = False
            For tIndex As Integer = 0 To PVMain.Pages.Count - 1
                If PVMain.Pages(tIndex).Text = PrmTag Then

                    PVMain.SelectedPage = PVMain.Pages(tIndex)

                    Exists = True
                End If
            Next
            If Exists = False Then
                OpenForm = NewForm
            Else
                Exit Sub
            End If
        End If

        Dim Page As New RadPageViewPage
        Page.Text = PrmTag

        Dim panel As New Panel
        PVMain.Pages.Add(Page)
        Page.Item.ButtonsPanel.CloseButton.Visibility = ElementVisibility.Visible
        panel.BackColor = SubColorLight
        panel.Dock = DockStyle.Fill
        Page.Controls.Add(panel)
        ' A form must stop being top-level before it can be parented inside the panel.
        OpenForm.TopLevel = False
        OpenForm.Parent = panel
        OpenForm.WindowState = FormWindowState.Normal
        OpenForm.Dock = DockStyle.Fill
        OpenForm.Visible = True
        panel.Controls.Add(OpenForm)
        OpenForm.Show()
        OpenForm.Activate()
        MView.FormView(OpenForm)
        PVMain.SelectedPage = Page
        ' Naming the page after PrmForm lets PVMain_PageRemoving map the tab back to its form
        ' through CloseForm.
        PVMain.SelectedPage.Name = PrmForm

        ' The new page's strip item is the last one in Items, so only that tab button gets the
        ' sky-blue styling.
        Dim pvelement As RadPageViewStripElement = DirectCast(PVMain.ViewElement, RadPageViewStripElement)
        With pvelement.Items(pvelement.Items.Count - 1)
            ''button
            pvelement.Items(pvelement.Items.Count - 1).NumberOfColors = 1
            pvelement.Items(pvelement.Items.Count - 1).BackColor = Color.SkyBlue
            pvelement.Items(pvelement.Items.Count - 1).ForeColor = Color.White
            pvelement.Items(pvelement.Items.Count - 1).BorderBoxStyle = Telerik.WinControls.BorderBoxStyle.SingleBorder
            pvelement.Items(pvelement.Items.Count - 1).BorderColor = Color.SkyBlue
        End With
    End Sub
    ''' <summary>
    ''' Applies to each node element the tree formats, giving every node 2-pixel top and bottom
    ''' borders in MainColor.
    ''' </summary>
    Private Sub RTV1_NodeFormatting(sender As Object, e As TreeNodeFormattingEventArgs) Handles RTV1.NodeFormatting
        DirectCast(e.NodeElement, LightVisualElement).BorderBoxStyle = BorderBoxStyle.FourBorders
        DirectCast(e.NodeElement, LightVisualElement).BorderBottomColor = MainColor
        DirectCast(e.NodeElement, LightVisualElement).BorderTopColor = MainColor
        DirectCast(e.NodeElement, LightVisualElement).BorderBottomWidth = 2
        DirectCast(e.NodeElement, LightVisualElement).BorderTopWidth = 2
        DirectCast(e.NodeElement, LightVisualElement).BorderGradientStyle = Telerik.WinControls.GradientStyles.Solid
    End Sub
    ''' <summary>
    ''' Must run after CreatedTreeView in Load. It opens the USER tab at startup through the same
    ''' path a node click uses.
    ''' </summary>
    Sub CreatedPageView() '==================
        PVMain.RootElement.ForeColor = MainColor
        PVMain.RootElement.Font = New Drawing.Font("Segoe UI", 9, FontStyle.Bold)
        PVMain.ViewElement.BackColor = SubColorLight
        PVMain.ViewElement.ContentArea.BackColor = MainColor
        CreatedForm("NUser", "USER")
    End Sub
    Private Sub PVMain_PageRemoving(sender As Object, e As RadPageViewCancelEventArgs) Handles PVMain.PageRemoving
        ' The removal is not cancelled. Instead, a new page with the same name is inserted first
        ' and selected, so an info tab stays present.
        If e.Page.Name = "PVInfo" Then
            Dim New_Page_INfo As New RadPageViewPage
            New_Page_INfo.Name = "PVInfo"
            New_Page_INfo.Text = "INFORMASI"
            PVMain.Pages.Insert(0, New_Page_INfo)
            PVMain.SelectedPage = New_Page_INfo
        Else
            Try
                ' Errors from closing are swallowed, so tab removal always goes ahead.
                CloseForm(e.Page.Name).Close()
            Catch ex As Exception

            End Try
        End If

    End Sub
    ''' <summary>
    ''' "NUser" returns the default FXUserManage instance. Any other name returns a new, never-shown
    ''' Form, so closing it has no visible effect.
    ''' </summary>
    Function CloseForm(PrmText As String) As Form
        Dim PromptForm As New Form
        Select Case PrmText
            Case "NUser"
                PromptForm = FXUserManage
        End Select
        Return PromptForm
    End Function
    Private Sub FXMainAdmin_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Order matters: the tree and tabs are built before the worker starts. The IsBusy check avoids
    ''' calling RunWorkerAsync on a running worker, which would throw.
    ''' </summary>
    Private Sub FXMainAdmin_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            CreatedTreeView()
            CreatedPageView()
            If Not BW1.IsBusy Then
                BW1.RunWorkerAsync()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub RTV1_NodeMouseClick(sender As Object, e As Telerik.WinControls.UI.RadTreeViewEventArgs) Handles RTV1.NodeMouseClick
        ' The clicked node's Name selects the form, and its Tag becomes the tab caption.
        CreatedForm(RTV1.SelectedNode.Name, CStr(RTV1.SelectedNode.Tag))
    End Sub
    Private Sub MSLogOut_Click(sender As System.Object, e As System.EventArgs)
        Application.Restart()
    End Sub

End Class
