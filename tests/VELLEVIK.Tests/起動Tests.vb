Public Class 起動Tests
End Class
