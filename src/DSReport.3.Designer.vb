Option Strict Off
Option Explicit On

Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub dtRepPriceRowChangeEventHandler(ByVal sender As Object, ByVal e As dtRepPriceRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub dtRepPenjualanRowChangeEventHandler(ByVal sender As Object, ByVal e As dtRepPenjualanRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub dtRepPiutangRowChangeEventHandler(ByVal sender As Object, ByVal e As dtRepPiutangRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub dtRepTubeRowChangeEventHandler(ByVal sender As Object, ByVal e As dtRepTubeRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub dtRepCustRowChangeEventHandler(ByVal sender As Object, ByVal e As dtRepCustRowChangeEvent)
    
End Class
