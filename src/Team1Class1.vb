''' <summary>
''' Declares a class that adds no members in this body.
''' </summary>
Public Class Team1Class1

End Class
