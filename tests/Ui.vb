Imports System.Reflection

''' <summary>
''' Answers the program's modal dialogs from a timer on the test's own thread: messages are
''' acknowledged and their text kept, confirmations answered as Confirm says, and any other
''' dialog handed to OnDialog (closed when that is not set).
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Public Confirm As Boolean = True
    Public OnDialog As Action(Of Form)
    Private ReadOnly Handled As New HashSet(Of Form)
    Private ReadOnly Clock As New Timer With {.Interval = 50}

    Public Sub New()
        AddHandler Clock.Tick, AddressOf Answer
        Clock.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Not f.Modal OrElse Handled.Contains(f) Then Continue For
            Handled.Add(f)
            If TypeOf f Is FMessage Then
                Seen.Add(CType(f, FMessage).lbinfo.Text)
                CType(f, FMessage).BtnYes.PerformClick()
            ElseIf TypeOf f Is FConfirmation Then
                Dim c As FConfirmation = f
                Seen.Add(c.lbconf.Text)
                If Confirm Then c.BtnYes.PerformClick() Else c.BtnNo.PerformClick()
            ElseIf OnDialog IsNot Nothing Then
                Seen.Add(f.Name)
                OnDialog(f)
            Else
                Seen.Add(f.Text)
                f.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Dispose()
    End Sub
End Class

Public Module Ui
    ''' <summary>A click on a grid cell, as the user makes it.</summary>
    Public Sub ClickCell(grid As DataGridView, row As Integer, column As String)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        Dim args As New DataGridViewCellEventArgs(grid.Columns(column).Index, row)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {args})
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {args})
    End Sub

    ''' <summary>Enter pressed in a box.</summary>
    Public Sub PressEnter(box As Control)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ''' <summary>The row of a grid whose cell in the column holds the text.</summary>
    Public Function RowOf(grid As DataGridView, column As String, text As String) As Integer
        For i As Integer = 0 To grid.Rows.Count - 1
            If Convert.ToString(grid.Rows(i).Cells(column).Value) = text Then Return i
        Next
        Return -1
    End Function

    Public Function Scalar(sql As String) As String
        Return MConnJSON.JsonSpecialScalar(sql, False)
    End Function

    ''' <summary>Starts the program as its user does and logs in; gives the main window.</summary>
    Public Function LogIn(user As String, pwd As String, dialogs As Dialogs) As FLogin
        Dim form As New FLogin
        form.Show()
        form.tbuser.Text = user
        form.tbpwd.Text = pwd
        form.btnlogin.PerformClick()
        Return form
    End Function
End Module
