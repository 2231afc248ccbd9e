' pelnodexVarSetup: the logged-in user's record.
Namespace Global.pelnodexVarSetup
    Public Class clsVarSetup
        ''' <summary>The user (usr.us_id), the number of the open login-log row and the delete right ("1") where the start sets it.</summary>
        Public Structure userRecord
            Public ID As String
            Public plogAuto As Integer
            Public aDelete As String
        End Structure
    End Class
End Namespace
