Public Class kaji1

End Class
