''' <summary>
''' Declares a public class that has no fields, properties or methods of its own.
''' </summary>
Public Class frm심평원DRG조회

End Class
