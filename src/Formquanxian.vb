Public Class Formquanxian

End Class
