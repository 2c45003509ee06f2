Partial Public Class clsPW229
#Region "Vars"

#End Region

#Region "Functions"

#End Region

End Class
