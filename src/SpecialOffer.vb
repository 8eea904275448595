''' <summary>
''' Declares the SpecialOffer class; its body here adds no members or behaviour.
''' </summary>
Public Class SpecialOffer

End Class
