Public Class Formjiliangdwset

End Class
