''' <summary>
''' Declares the display form with no members or handlers of its own.
''' </summary>
Public Class frmDisplay

End Class
