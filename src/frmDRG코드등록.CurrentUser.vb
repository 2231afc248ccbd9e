' Gives this form a user record field that any code in the same assembly can read or set.
Partial Public Class frmDRG코드등록

    Friend cUsrR As pelnodexVarSetup.clsVarSetup.userRecord
End Class
