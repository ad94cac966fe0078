''' <summary>
''' Base form of the program's screens: maximized, with a band at the top in the program's colour.
''' </summary>
Public Class Styleform

End Class
