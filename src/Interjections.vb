''' <summary>
''' Declares a public class that has no members and no behaviour.
''' </summary>
Public Class Interjections

End Class
