''' <summary>
''' Declares a public class that has no members and no behaviour of its own.
''' </summary>
Public Class EffectsImage

End Class
