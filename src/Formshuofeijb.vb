Public Class Formshuofeijb

End Class
