''' <summary>
''' Makes Form4 a Windows Forms window that takes its behavior entirely from Form.
''' </summary>
Public Class Form4
    Inherits Form
End Class
