' Hosts the application's module screens as closable tabs inside the PVMain page view, after
' styling the view and hiding the menu entries that the rights string VRight does not grant. On
' load, the window sizes itself, applies the rights, builds the info tab, and reads the shop name,
' address, slogan, city and tax settings from the y_misc table into shared variables. Each menu
' click passes a form key and a tab caption to CreatedForm. CreatedForm either selects an existing
' tab with that caption or embeds a form in a new tab named with the key. When a tab is removed,
' PageRemoving maps that key back to a form through CloseForm and closes it, or puts a new info
' tab back.
Imports Telerik.WinControls.UI

Public Class FMain

#Region "View"
    ''' <summary>
    ''' Makes the page view fill the client area and maximizes the window; FMain_Load then sets
    ''' Height from the screen's working area.
    ''' </summary>
    Public Sub FLoad()
        PVMain.Dock = DockStyle.Fill
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Sub CreatedPageView()
        ' Styles the view first, then adds the info tab through CreatedForm, so the view has a
        ' page before strip item 0 is styled below.
        PVMain.RootElement.ForeColor = MView.MainColor
        PVMain.RootElement.Font = New Font("Segoe UI", 9, System.Drawing.FontStyle.Bold)
        PVMain.ViewElement.BackColor = Color.Brown

        CreatedForm("NFirstPage", "INFORMASI")
        ' CreatedForm names the new tab after its key, NFirstPage; renaming it to PVInfo is what
        ' lets PVMain_PageRemoving recognise the info tab and insert a replacement instead of
        ' calling CloseForm.
        PVMain.SelectedPage.Name = "PVInfo"
        PVMain.ViewElement.ContentArea.BackColor = Color.WhiteSmoke
        PVMain.ViewElement.ContentArea.BorderBoxStyle = BorderBoxStyle.SingleBorder
        PVMain.ViewElement.ContentArea.BorderColor = Color.Gray

        Dim radPageView As RadPageViewStripElement = PVMain.ViewElement
        ' Gives the first tab a single flat SubColor fill and border with MainColor text.
        radPageView.Items(0).NumberOfColors = 1
        radPageView.Items(0).BackColor = MView.SubColor
        radPageView.Items(0).ForeColor = MView.MainColor
        radPageView.Items(0).BorderBoxStyle = BorderBoxStyle.SingleBorder
        radPageView.Items(0).BorderColor = MView.SubColor

    End Sub

    ''' <summary>
    ''' Maps a tab name, as set by CreatedForm from its form key, to that form's default instance so
    ''' PVMain_PageRemoving can close it. A name with no case returns the blank Form created on the
    ''' first line.
    ''' </summary>
    Function CloseForm(PrmText As String) As Form
        Dim PromptForm As New Form
        Select Case PrmText
            Case "NMasterPriceCat"
                PromptForm = FMasterPriceCat
            Case "NMasterCustomer"
                PromptForm = FMasterCustomer
            Case "NMasterTube"
                PromptForm = FMasterTube
            Case "NMasterItems"
                PromptForm = FMasterItems
            Case "NMasterTubePrice"
                PromptForm = FMasterTubePrice
            Case "NTransactionSell"
                PromptForm = FTransactionPenjualan
            Case "NTubeReturn"
                PromptForm = FTubeReturn
            Case "NTubeMutation"
                PromptForm = FTubeMutation
            Case "NTubeAfkir"
                PromptForm = FTubeAfkir
            Case "NPiutangPelunasan"
                PromptForm = FTransactionPayment
            Case "NReportHarga"
                PromptForm = FReportHarga
            Case "NReportPenjualan"
                PromptForm = FReportPenjualan
            Case "NReportPiutang"
                PromptForm = FReportPiutang
            Case "NReportTabung"
                PromptForm = FReportTabung
            Case "NReportPenerimaan"
                PromptForm = FReportPenerimaan
            Case "NReportTabungOwner"
                PromptForm = FReportTabungOwner
            Case "NChangePassword"
                PromptForm = FChangePassword
        End Select
        Return PromptForm
    End Function

    ''' <summary>
    ''' Shows only the menu items whose position in the rights string (as FXUserManage.UserRightALL
    ''' writes it) holds "1"; a menu with no item left is hidden too.
    ''' </summary>
    Sub UserRight(PrmRight As String)
        ' Keys are zero-based character positions in PrmRight, grouped from 1, 11, 21, 31 and 41;
        ' positions not listed, such as 0 and 6 to 10, are never read.
        Dim Rights As New Dictionary(Of Integer, ToolStripMenuItem) From {
            {1, MSMasterPriceCat}, {2, MSMasterCustomer}, {3, MSMasterItems}, {4, MSMasterTube}, {5, MSMasterTubePrice},
            {11, MSTransaksiPenjualan}, {12, MSTransaksiPrint}, {21, MSPiutangPelunasan},
            {31, MSTabungMasuk}, {32, MSTabungMutasi}, {33, MSTabungAfkir},
            {41, MSRepHarga}, {42, MSRepPenjualan}, {43, MSRepTabung}, {44, MSRepPiutang}, {45, MSRepPenerimaan}, {46, MSRepTabungOwner}}
        For Each R In Rights
            ' The length test keeps the index in range: with PrmRight = "01" position 1 holds "1",
            ' so MSMasterPriceCat is shown, while every item from key 2 up is hidden because 2 > 2
            ' is false.
            R.Value.Available = PrmRight.Length > R.Key AndAlso PrmRight(R.Key) = "1"
        Next
        ' Runs after the item loop because each parent's visibility is derived from the Available
        ' values just set on its children; menu items outside the dictionary, such as
        ' MSChangePassword, are not touched.
        For Each Menu As ToolStripMenuItem In {MSMaster, MSTransaksi, MSPiutang, MSTabung, MSReport}
            Menu.Available = Menu.DropDownItems.Cast(Of ToolStripItem).Any(Function(m) m.Available)
        Next
    End Sub

#End Region

#Region "Form Load"
    ''' <summary>
    ''' End terminates the process at once instead of letting the window close normally, so nothing
    ''' after this handler runs.
    ''' </summary>
    Private Sub FMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub

    ''' <summary>
    ''' Reads every row of y_misc and copies the miscval of six known setting names into shared
    ''' variables, matching miscname case-insensitively through ToLower. Rows with other names are
    ''' ignored, a name that appears twice keeps the later row's value, and an absent name leaves
    ''' its variable unchanged.
    ''' </summary>
    Sub GetDataVariable()
        Dim DtVariable As New DataTable
        ' JsonSpecial fills DtVariable with the query result; the loop expects miscname and
        ' miscval columns in it.
        MConnJSON.JsonSpecial("select * from y_misc", DtVariable)
        For i As Integer = 0 To DtVariable.Rows.Count - 1
            If DtVariable.Rows(i)("miscname").ToString.ToLower = "z_companyname" Then
                VarNamaToko = DtVariable.Rows(i)("miscval")
            End If
            If DtVariable.Rows(i)("miscname").ToString.ToLower = "z_companyaddress" Then
                VarAlamatToko = DtVariable.Rows(i)("miscval")
            End If
            If DtVariable.Rows(i)("miscname").ToString.ToLower = "z_companyslogan" Then
                VarKetToko = DtVariable.Rows(i)("miscval")
            End If
            If DtVariable.Rows(i)("miscname").ToString.ToLower = "z_companycity" Then
                VarKotaToko = DtVariable.Rows(i)("miscval")
            End If

            If DtVariable.Rows(i)("miscname").ToString.ToLower = "taxmultiplied" Then
                PrmTaxMultiplied = DtVariable.Rows(i)("miscval")
            End If
            If DtVariable.Rows(i)("miscname").ToString.ToLower = "taxdivided" Then
                PrmTaxDivided = DtVariable.Rows(i)("miscval")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Order matters: rights are applied before the window shows, WidthRes must be set before
    ''' CreatedPageView because CreatedForm sizes each hosted form from it, and GetDataVariable must
    ''' run before VarKetToko is copied into lbremarks.
    ''' </summary>
    Private Sub FMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        FLoad()
        UserRight(VRight)
        WidthRes = My.Computer.Screen.WorkingArea.Width
        Me.Height = My.Computer.Screen.WorkingArea.Height
        CreatedPageView()

        getconfigprinter()
        GetDataVariable()
        lbremarks.Text = VarKetToko
        lbusername.Text = VUserName
    End Sub

#End Region

#Region "PageList"

    ''' <summary>
    ''' The choice is made from the page being removed, e.Page. Removing the info page inserts a
    ''' fresh one at index 0, so the tab strip is never left without it.
    ''' </summary>
    Private Sub PVMain_PageRemoving(sender As Object, e As RadPageViewCancelEventArgs) Handles PVMain.PageRemoving
        ' Neither branch cancels the event, so the removed page always goes; the replacement info
        ' tab is an empty page with no panel or hosted form.
        If e.Page.Name = "PVInfo" Then
            Dim PVMenu As New RadPageViewPage With {.Name = "PVInfo", .Text = "INFORMASI"}
            PVMain.Pages.Insert(0, PVMenu)
            PVMain.SelectedPage = PVMenu
        Else
            Try
                ' e.Page.Name is the form key CreatedForm assigned; any exception from the lookup
                ' or Close is discarded, so the tab is still removed.
                CloseForm(e.Page.Name).Close()
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Embeds the form named by key PrmForm in a new tab captioned PrmTag, or selects an existing
    ''' tab with that caption. Both the default instance and a fresh instance are obtained up front.
    ''' A key with no case leaves both as blank Forms, which are then hosted like any other.
    ''' </summary>
    Sub CreatedForm(PrmForm As String, PrmTag As String)
        Dim OpenForm As New Form
        Dim NewForm As New Form

        Select Case PrmForm
            Case "NFirstPage"
                OpenForm = FXFirstPage
                NewForm = New FXFirstPage
            Case "NMasterPriceCat"
                OpenForm = FMasterPriceCat
                NewForm = New FMasterPriceCat
            Case "NMasterCustomer"
                OpenForm = FMasterCustomer
                NewForm = New FMasterCustomer
            Case "NMasterTube"
                OpenForm = FMasterTube
                NewForm = New FMasterTube
            Case "NMasterItems"
                OpenForm = FMasterItems
                NewForm = New FMasterItems
            Case "NMasterTubePrice"
                OpenForm = FMasterTubePrice
                NewForm = New FMasterTubePrice
            Case "NTransactionSell"
                OpenForm = FTransactionPenjualan
                NewForm = New FTransactionPenjualan
            Case "NTransactionPrint"
                OpenForm = FTransactionPrint
                NewForm = New FTransactionPrint
            Case "NTubeReturn"
                OpenForm = FTubeReturn
                NewForm = New FTubeReturn
            Case "NTubeMutation"
                OpenForm = FTubeMutation
                NewForm = New FTubeMutation
            Case "NTubeAfkir"
                OpenForm = FTubeAfkir
                NewForm = New FTubeAfkir
            Case "NPiutangPelunasan"
                OpenForm = FTransactionPayment
                NewForm = New FTransactionPayment
            Case "NReportHarga"
                OpenForm = FReportHarga
                NewForm = New FReportHarga
            Case "NReportPenjualan"
                OpenForm = FReportPenjualan
                NewForm = New FReportPenjualan
            Case "NReportPiutang"
                OpenForm = FReportPiutang
                NewForm = New FReportPiutang
            Case "NReportTabung"
                OpenForm = FReportTabung
                NewForm = New FReportTabung
            Case "NReportPenerimaan"
                OpenForm = FReportPenerimaan
                NewForm = New FReportPenerimaan
            Case "NReportTabungOwner"
                OpenForm = FReportTabungOwner
                NewForm = New FReportTabungOwner
            Case "NChangePassword"
                OpenForm = FChangePassword
                NewForm = New FChangePassword
        End Select

        ' A PrmTag of N/A adds no tab; only the form lookup above has run.
        If PrmTag = "N/A" Then Exit Sub

        ' A created handle means the default instance is already shown. A tab whose caption equals
        ' PrmTag is then selected and nothing new is built. With no such tab, the fresh instance
        ' is hosted instead, so the new tab gets its own form object.
        If OpenForm.IsHandleCreated Then
            'Loop every statment in PV Main
            Dim Exists As Boolean = False
            For i As Integer = 0 To PVMain.Pages.Count - 1
                If PVMain.Pages.Item(i).Text = PrmTag Then
                    PVMain.SelectedPage = PVMain.Pages.Item(i)

                    Exists = True
                End If
            Next
            If Exists = False Then
                OpenForm = NewForm
            Else
                Exit Sub
            End If
        End If

        ' Each tab gets its own close button and a panel that fills it, and the form is placed in
        ' that panel.
        Dim PVMaster As New Telerik.WinControls.UI.RadPageViewPage
        PVMaster.Text = PrmTag
        PVMain.Pages.Add(PVMaster)
        PVMaster.Item.ButtonsPanel.CloseButton.Visibility = Telerik.WinControls.ElementVisibility.Visible

        Dim pncontent As New Panel With {.BackColor = Color.LightSkyBlue, .Dock = DockStyle.Fill}
        PVMaster.Controls.Add(pncontent)

        OpenForm.Width = WidthRes
        OpenForm.Height = HeightRes
        ' TopLevel must be False before a form can be given a parent control; WindowState Normal
        ' keeps it at the WidthRes by HeightRes size set just above.
        OpenForm.TopLevel = False
        OpenForm.Parent = pncontent
        OpenForm.WindowState = FormWindowState.Normal
        OpenForm.Visible = True
        pncontent.Controls.Add(OpenForm)
        OpenForm.Show()
        OpenForm.Activate()
        Call FormView(OpenForm)
        PVMain.SelectedPage = PVMaster
        ' This name is the key PVMain_PageRemoving hands to CloseForm when the tab is removed.
        PVMain.SelectedPage.Name = PrmForm

        Dim radPageView As RadPageViewStripElement = PVMain.ViewElement
        ' Pages.Add appends, so the last strip item is the tab just created; it is styled like the
        ' info tab, except that its text is black.
        radPageView.Items(radPageView.Items.Count - 1).NumberOfColors = 1
        radPageView.Items(radPageView.Items.Count - 1).BackColor = MView.SubColor
        radPageView.Items(radPageView.Items.Count - 1).ForeColor = Color.Black
        radPageView.Items(radPageView.Items.Count - 1).BorderBoxStyle = BorderBoxStyle.SingleBorder
        radPageView.Items(radPageView.Items.Count - 1).BorderColor = MView.SubColor

    End Sub

    ''' <summary>
    ''' Each handler passes a CreatedForm key and a caption; the caption is also what CreatedForm
    ''' compares against open tabs, so changing a caption changes which open tab a later click
    ''' selects.
    ''' </summary>
    Private Sub MSMasterPriceCat_Click(sender As Object, e As EventArgs) Handles MSMasterPriceCat.Click
        CreatedForm("NMasterPriceCat", "MASTER - KATEGORI HARGA")
    End Sub
    Private Sub MSMasterCustomer_Click(sender As Object, e As EventArgs) Handles MSMasterCustomer.Click
        CreatedForm("NMasterCustomer", "MASTER - CUSTOMER")
    End Sub

    Private Sub MSMasterTube_Click(sender As Object, e As EventArgs) Handles MSMasterTube.Click
        CreatedForm("NMasterTube", "MASTER - TABUNG")
    End Sub

    Private Sub MSMasterItems_Click(sender As Object, e As EventArgs) Handles MSMasterItems.Click
        CreatedForm("NMasterItems", "MASTER - ITEMS")
    End Sub

    Private Sub MSMasterTubePrice_Click(sender As Object, e As EventArgs) Handles MSMasterTubePrice.Click
        CreatedForm("NMasterTubePrice", "MASTER - HARGA")
    End Sub

    Private Sub MSTransaksiPenjualan_Click(sender As Object, e As EventArgs) Handles MSTransaksiPenjualan.Click
        CreatedForm("NTransactionSell", "TRANSAKSI - PENJUALAN")
    End Sub

    Private Sub MSTransaksiPrint_Click(sender As Object, e As EventArgs) Handles MSTransaksiPrint.Click
        CreatedForm("NTransactionPrint", "TRANSAKSI - PRINT")
    End Sub

    Private Sub MSTabungMasuk_Click(sender As Object, e As EventArgs) Handles MSTabungMasuk.Click
        CreatedForm("NTubeReturn", "TABUNG - MASUK")
    End Sub

    Private Sub MSTabungMutasi_Click(sender As Object, e As EventArgs) Handles MSTabungMutasi.Click
        CreatedForm("NTubeMutation", "TABUNG - MUTASI")
    End Sub

    Private Sub MSTabungAfkir_Click(sender As Object, e As EventArgs) Handles MSTabungAfkir.Click
        CreatedForm("NTubeAfkir", "TABUNG - AFKIR")
    End Sub

    Private Sub MSRepHarga_Click(sender As Object, e As EventArgs) Handles MSRepHarga.Click
        CreatedForm("NReportHarga", "REPORT - HARGA")
    End Sub

    Private Sub MSRepPenjualan_Click(sender As Object, e As EventArgs) Handles MSRepPenjualan.Click
        CreatedForm("NReportPenjualan", "REPORT - PENJUALAN")
    End Sub

    Private Sub MSRepTabung_Click(sender As Object, e As EventArgs) Handles MSRepTabung.Click
        CreatedForm("NReportTabung", "REPORT - TABUNG")
    End Sub

    Private Sub MSRepPiutang_Click(sender As Object, e As EventArgs) Handles MSRepPiutang.Click
        CreatedForm("NReportPiutang", "REPORT - PIUTANG")
    End Sub

    Private Sub MSRepPenerimaan_Click(sender As Object, e As EventArgs) Handles MSRepPenerimaan.Click
        CreatedForm("NReportPenerimaan", "REPORT - PENERIMAAN")
    End Sub

    Private Sub MSPiutangPelunasan_Click(sender As Object, e As EventArgs) Handles MSPiutangPelunasan.Click
        CreatedForm("NPiutangPelunasan", "PIUTANG - PELUNASAN")
    End Sub

    Private Sub MSRepTabungOwner_Click(sender As Object, e As EventArgs) Handles MSRepTabungOwner.Click
        CreatedForm("NReportTabungOwner", "REPORT - KEPEMILIKAN TABUNG")
    End Sub

    ''' <summary>
    ''' MSChangePassword has no entry in UserRight's dictionary, so the rights string never hides
    ''' it.
    ''' </summary>
    Private Sub MSChangePassword_Click(sender As Object, e As EventArgs) Handles MSChangePassword.Click
        CreatedForm("NChangePassword", "UBAH PASSWORD")
    End Sub

    Private Sub MSReport_Click(sender As Object, e As EventArgs) Handles MSReport.Click

    End Sub
#End Region

End Class
