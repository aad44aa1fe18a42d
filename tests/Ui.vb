Imports System.Reflection

''' <summary>
''' Answers the program's modal dialogs from a timer on the test's own thread, as a user would:
''' messages are acknowledged and their text kept in Seen, confirmations answered as Confirm says,
''' and any other dialog handed to OnDialog (closed when that is not set). The answer is posted
''' to the dialog, so a dialog it opens in turn is answered too. An exception that reaches the
''' program's message loop is kept in Failure too.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Public Confirm As Boolean = True
    Public OnDialog As Action(Of Form)
    Public Failure As Exception
    Private ReadOnly Handled As New HashSet(Of Form)
    Private ReadOnly Clock As New Timer With {.Interval = 30}

    Public Sub New()
        AddHandler Clock.Tick, AddressOf Answer
        AddHandler Application.ThreadException, AddressOf Caught
        Clock.Start()
    End Sub

    Private Sub Caught(sender As Object, e As Threading.ThreadExceptionEventArgs)
        If Failure Is Nothing Then Failure = e.Exception
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Not f.Modal OrElse Handled.Contains(f) Then Continue For
            Handled.Add(f)
            Dim act As MethodInvoker
            If TypeOf f Is FMessage Then
                Seen.Add(CType(f, FMessage).lbinfo.Text)
                act = Sub() CType(f, FMessage).BtnYes.PerformClick()
            ElseIf TypeOf f Is FConfirmation Then
                Seen.Add(CType(f, FConfirmation).lbconf.Text)
                Dim yes As Boolean = Confirm
                act = Sub() If yes Then CType(f, FConfirmation).BtnYes.PerformClick() Else CType(f, FConfirmation).BtnNo.PerformClick()
            ElseIf OnDialog IsNot Nothing Then
                Seen.Add(f.Name)
                Dim handler As Action(Of Form) = OnDialog
                act = Sub()
                          Try
                              handler(f)
                          Catch ex As Exception
                              If Failure Is Nothing Then Failure = ex
                              f.Close()
                          End Try
                      End Sub
            Else
                Seen.Add(f.Text)
                act = Sub() f.Close()
            End If
            f.BeginInvoke(act)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, AddressOf Caught
        Clock.Dispose()
    End Sub
End Class

''' <summary>
''' Each test starts the program afresh: its own dialog answerer, and at the end every window
''' of the test is disposed, so the program's default form instances start anew.
''' </summary>
Public MustInherit Class UiTest
    Implements IDisposable

    Protected ReadOnly D As New Dialogs

    Public Sub New()
        MConnJSON.JSONPATH = System.Configuration.ConfigurationManager.AppSettings("JsonPath")
    End Sub
    Protected ReadOnly Id As String = Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()

    Friend ReadOnly Property Forms As RallaBex.My.MyProject.MyForms
        Get
            Return RallaBex.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Starts the program as its user does and logs in.</summary>
    Protected Function LogIn(user As String, pwd As String) As FLogin
        Dim form As New FLogin
        form.Show()
        form.tbuser.Text = user
        form.tbpwd.Text = pwd
        form.btnlogin.PerformClick()
        Return form
    End Function

    ''' <summary>The main window of the seeded user with every right.</summary>
    Protected Function Main() As FMain
        LogIn("admin", "admin")
        Return Forms.FMain
    End Function

    ''' <summary>Clicks the button that opens the customer search and finds the customer there.</summary>
    Protected Sub PickCustomer(button As Button, name As String)
        D.OnDialog = Sub(dlg)
                         Dim s As FSearchCustomer = dlg
                         s.tbsearch.Text = name
                         s.BtnSearch.PerformClick()
                     End Sub
        button.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        D.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        If D.Failure IsNot Nothing Then Throw New Exception("The program or a dialog's answer failed", D.Failure)
    End Sub
End Class

Public Module Ui
    ''' <summary>A click on a grid cell, as the user makes it.</summary>
    Public Sub ClickCell(grid As DataGridView, row As Integer, column As String)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        Dim args As New DataGridViewCellEventArgs(grid.Columns(column).Index, row)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {args})
        If row < grid.Rows.Count Then GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {args})
    End Sub

    ''' <summary>A grid cell typed into and left.</summary>
    Public Sub EditCell(grid As DataGridView, row As Integer, column As String, value As Object)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.CurrentCell.Value = value
        GetType(DataGridView).GetMethod("OnCellEndEdit", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {New DataGridViewCellEventArgs(grid.Columns(column).Index, row)})
    End Sub

    ''' <summary>Enter pressed in a control: the key goes down, then its character follows unless
    ''' the key-down handler suppressed it.</summary>
    Public Sub PressEnter(box As Control)
        Dim down As New KeyEventArgs(Keys.Enter)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {down})
        If Not down.SuppressKeyPress Then GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ''' <summary>The row of a grid whose cell in the column holds the text, or -1.</summary>
    Public Function RowOf(grid As DataGridView, column As String, text As String) As Integer
        For i As Integer = 0 To grid.Rows.Count - 1
            If Convert.ToString(grid.Rows(i).Cells(column).Value) = text Then Return i
        Next
        Return -1
    End Function

    Public Function Scalar(sql As String) As String
        Return MConnJSON.JsonSpecialScalar(sql, False)
    End Function

    Public Sub Sql(statement As String)
        MConnJSON.JsonSpecial(statement, New DataTable)
    End Sub

    ''' <summary>The text a report viewer shows.</summary>
    Public Function Shown(viewer As CrystalDecisions.Windows.Forms.CrystalReportViewer) As String
        Return viewer.Controls(0).Text
    End Function
End Module
