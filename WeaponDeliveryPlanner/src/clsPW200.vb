' Declares a public class whose only member here is an empty, parameterless constructor.
Partial Public Class clsPW200

    Public Sub New()

    End Sub

End Class
