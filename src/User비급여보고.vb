Imports System.ComponentModel
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

Public Class User비급여보고

    ''' <summary>
    ''' Passed as the last argument of nhicMatchCode; it picks which of the two otherwise identical
    ''' calls runs.
    ''' </summary>
    <DefaultValue(False)> Public Property Yangbang As Boolean

    Public Property BusrR As userRecord

    ''' <summary>
    ''' Loads clsBojo through reflection and calls nhicMatchCode late-bound with four empty strings,
    ''' then reads them back. If nhicCode is still blank, the form is left unchanged. Otherwise the
    ''' exclusion field is set to "1" and the subject and gubun combos get "code name" text.
    ''' </summary>
    Private Sub cmdNhicSeek_Click(sender As Object, e As EventArgs) Handles cmdNhicSeek.Click
        Dim nhicCode As String = ""
        Dim nhicName As String = ""
        Dim nhicSubject As String = ""
        Dim nhicGubun As String = ""

        Dim objBojo As Object = DllReflection("pelnodexBojo.dll", "clsBojo")
        If Yangbang Then
            objBojo.nhicMatchCode(nhicCode, nhicName, nhicSubject, nhicGubun, BusrR, True)
        Else
            objBojo.nhicMatchCode(nhicCode, nhicName, nhicSubject, nhicGubun, BusrR, False)
        End If
        If Not String.IsNullOrWhiteSpace(nhicCode) Then
            cmbExGubun.Text = "1 보고항목"
            txtNhicCode.Text = nhicCode
            txtNhicName.Text = nhicName
            cmbSubject.Text = nhicSubject & " " & nhicSubjectNameSeek(nhicSubject)
            cmbGubun.Text = nhicGubun & " " & nhicGubunNameSeek(nhicGubun)
        End If
        objBojo = Nothing

    End Sub

    ''' <summary>
    ''' Fills the item lists of the three combos.
    ''' </summary>
    Public Sub SelectedTabOfKind()
        nhicExGubunComboSet(cmbExGubun)
        nhicSubjectComboSet(cmbSubject)
        nhicGubunComboSet(cmbGubun)
    End Sub

    Public Sub Clear()
        cmbExGubun.Text = ""
        txtNhicCode.Text = ""
        txtNhicName.Text = ""
        cmbSubject.Text = ""
        cmbGubun.Text = ""
    End Sub

    ''' <summary>
    ''' Builds a Bigeubyeo from the first character of each combo's text, so entries are read as
    ''' "digit name". Out-of-range digits become "0" through string comparison. For example, subject
    ''' "9 x" fails because "9" &gt; "7", and empty text fails because "" &lt; "1".
    ''' </summary>
    Friend Function BigeubyeoSave() As Object
        Dim rBigeub As New Bigeubyeo

        Dim exGubun As String = Microsoft.VisualBasic.Left(cmbExGubun.Text, 1)
        ' Only a lower bound applies here, so any first character at or above "1" is kept.
        If Trim(exGubun) < "1" Then exGubun = "0"
        Dim nhicCode As String = Trim(txtNhicCode.Text)
        Dim nhicName As String = Trim(txtNhicName.Text)
        Dim nhicSubject As String = Microsoft.VisualBasic.Left(cmbSubject.Text, 1)
        If Trim(nhicSubject) < "1" Or Trim(nhicSubject) > "7" Then nhicSubject = "0"
        Dim nhicGubun As String = Microsoft.VisualBasic.Left(cmbGubun.Text, 1)
        If Trim(nhicGubun) < "1" Or Trim(nhicGubun) > "4" Then nhicGubun = "0"

        rBigeub.clear()
        rBigeub.exGubun = exGubun
        rBigeub.nhicCode = nhicCode
        rBigeub.nhicName = nhicName
        rBigeub.nhicSubject = nhicSubject
        rBigeub.nhicGubun = nhicGubun

        Dim rtnObject As Object = rBigeub
        Return rtnObject
    End Function

    ''' <summary>
    ''' Etc25 holds the subject in character 1, the gubun in character 2, and the name in the rest,
    ''' trimmed. For example, "35 AB" gives subject "3", gubun "0" (since "5" &gt; "4"), and name
    ''' "AB".
    ''' </summary>
    Friend Sub DlbClickedBigeubyeo(exGubun As String, nhicCode As String, Etc25 As String)
        If Trim(exGubun) < "1" Then exGubun = "0"
        Dim nhicSubject As String = Microsoft.VisualBasic.Left(Etc25, 1)
        Dim nhicGubun As String = Mid(Etc25, 2, 1)
        If Trim(nhicSubject) < "1" Or Trim(nhicSubject) > "7" Then nhicSubject = "0"
        Dim nhicName As String = Trim(Mid(Etc25, 3))
        If Trim(nhicGubun) < "1" Or Trim(nhicGubun) > "4" Then nhicGubun = "0"

        ' Writes the same "digit name" form that BigeubyeoSave reads back.
        cmbExGubun.Text = exGubun & " " & nhicExGubunNameSeek(exGubun)
        txtNhicCode.Text = nhicCode
        txtNhicName.Text = nhicName
        cmbSubject.Text = nhicSubject & " " & nhicSubjectNameSeek(nhicSubject)
        cmbGubun.Text = nhicGubun & " " & nhicGubunNameSeek(nhicGubun)
    End Sub
End Class
