Public Class shop

End Class
