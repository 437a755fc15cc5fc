Public Class bukiko1

End Class
