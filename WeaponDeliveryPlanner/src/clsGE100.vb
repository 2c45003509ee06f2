' Declares clsGE100 with a public parameterless constructor whose body is empty, compiled under
' strict, explicit typing.
Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic
Imports DorveTo.clsByteReader

Partial Public Class clsGE100

#Region "Initialize"
#Region "Constructor"
    Public Sub New()
    End Sub
#End Region
#End Region
End Class
