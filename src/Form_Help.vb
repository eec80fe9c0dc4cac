''' <summary>
''' Help window that the main form's points button opens to show the points table.
''' </summary>
Public Class Form_Help

End Class
