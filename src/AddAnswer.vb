''' <summary>
''' Declares the class with no members of its own, so it adds no behavior.
''' </summary>
Public Class AddAnswer

End Class
