''' <summary>
''' Makes Form7 a Windows Forms window that inherits all behavior from Form.
''' </summary>
Public Class Form7
    Inherits Form
End Class
