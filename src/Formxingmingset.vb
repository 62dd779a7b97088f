Public Class Formxingmingset

End Class
