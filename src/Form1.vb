''' <summary>
''' Declares the class Form1 with an empty body, adding no fields, methods or behavior.
''' </summary>
Class Form1

End Class
