''' <summary>
''' Declares the AboutBox class, with no members or handlers here.
''' </summary>
Public Class AboutBox

End Class
