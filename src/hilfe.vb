''' <summary>
''' Declares a public class that has no fields, methods or state.
''' </summary>
Public Class hilfe

End Class
