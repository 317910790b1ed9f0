''' <summary>
''' Declares the class with no members; tests expect it shown as a modal dialog.
''' </summary>
Public Class opezyeegg

End Class
