Public Class randomer
    Public objRam As New Random

End Class
