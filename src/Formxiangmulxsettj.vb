Public Class Formxiangmulxsettj

End Class
