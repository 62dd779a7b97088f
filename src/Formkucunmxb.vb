Public Class Formkucunmxb

End Class
