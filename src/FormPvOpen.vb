''' <summary>
''' Declares an empty internal class with no members or behavior of its own.
''' </summary>
Friend Class FormPvOpen

End Class
