Option Strict On

Partial Public Class clsPW220

End Class
