''' <summary>
''' Reuses KcdManager's members unchanged, adding nothing of its own.
''' </summary>
Public Class HkcdManager
    Inherits KcdManager

End Class
