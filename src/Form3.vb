''' <summary>
''' Makes Form3 a Windows Forms window whose body declares no members of its own.
''' </summary>
Public Class Form3
    Inherits Form
End Class
