''' <summary>
''' Holds LstEvents, the list that UpdateStatus appends to and a new game clears.
''' </summary>
Public Class EventsList

End Class
