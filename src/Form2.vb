''' <summary>
''' Makes Form2 a Windows Forms window that inherits all behavior from Form.
''' </summary>
Public Class Form2
    Inherits Form
End Class
