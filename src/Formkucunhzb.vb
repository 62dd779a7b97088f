Public Class Formkucunhzb

End Class
