''' <summary>
''' Declares the public class Visualiza_DXF; this declaration adds no members or behaviour.
''' </summary>
Public Class Visualiza_DXF

End Class
