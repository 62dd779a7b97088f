Public Class Formhuifu

End Class
