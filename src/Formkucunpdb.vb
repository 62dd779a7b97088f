Public Class Formkucunpdb

End Class
