''' <summary>
''' Declares the class Form2 with an empty body, adding no fields, methods or behavior.
''' </summary>
Class Form2

End Class
