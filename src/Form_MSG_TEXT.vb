''' <summary>
''' Declares a public class whose body is empty, so it adds no behavior here.
''' </summary>
Public Class Form_MSG_TEXT

End Class
