''' <summary>
''' Makes Form8 a Windows Forms window whose body declares no members of its own.
''' </summary>
Public Class Form8
    Inherits Form
End Class
