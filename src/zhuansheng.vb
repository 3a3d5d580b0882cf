Public Class zhuansheng

End Class
