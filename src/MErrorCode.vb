Module MErrorCode
    ''' <summary>
    ''' The text shown to the user when a call to the server fails.
    ''' </summary>
    Public Function ShowError(ByVal VDescription As String) As String
        Return "Kendala Koneksi ke Server" & vbCrLf & VDescription
    End Function
End Module
