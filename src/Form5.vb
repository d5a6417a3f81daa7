''' <summary>
''' Makes Form5 a Windows Forms window and adds no fields, methods or handlers here.
''' </summary>
Public Class Form5
    Inherits Form
End Class
