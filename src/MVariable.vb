''' <summary>
''' Holds program-wide state as public module fields that any module reads or replaces directly.
''' DValid carries the outcome of the last JSON request ("" or "Error"). A failed retry request
''' exits unless ResConf is "1". VarPrinter and VarPaper are filled by the printer-settings loader.
''' </summary>
Module MVariable
    Public WidthRes As Integer = 1280
    Public HeightRes As Integer = 768

    Public dt As DataTable
    Public dt2 As DataTable


    Public TempCol() As String
    Public TempVal() As String
    Public TempWHR() As String


    Public TempCol2() As String
    Public TempVal2() As String
    Public TempWHR2() As String

    Public TempCol3() As String
    Public TempVal3() As String
    Public TempWHR3() As String


    Public PrmTaxDivided As Decimal = 1.11
    Public PrmTaxMultiplied As Decimal = 0.11

    Public DValid As String
    Public LoginUser(6) As String

    Public VUserName As String = ""
    Public VFirstName As String = ""
    Public VRight As String = ""
    Public VPwd As String = ""
    Public ResConf As String


    Public dtResultJson As DataTable

    Public VarNamaToko As String
    Public VarKetToko As String
    Public VarAlamatToko As String
    Public VarKotaToko As String
    Public VarPaper As String
    Public VarPrinter As String


    Public VarSearchPriceCat As String
    Public VarSearchItem As String
    Public VarSearchCust As String
    Public VarSearchFormula As String
    Public VarSearchTube As String
End Module
