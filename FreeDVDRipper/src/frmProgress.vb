''' <summary>
''' Declares the frmProgress form class, whose body adds no fields, methods or event handlers.
''' </summary>
Public Class frmProgress

End Class
