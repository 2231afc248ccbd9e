' DevExpressLib.ComboBoxEditL: code/text items for ComboBoxEdit (AddItem, GetValue, SetValue).
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraEditors

Namespace Global.DevExpressLib.ComboBoxEditL.Extensions
    ''' <summary>List entry that shows Text and stands for Value.</summary>
    Public Class ComboBoxEditItem
        Public Property Value As String
        Public Property Text As String
        Public Sub New(value As String, text As String)
            Me.Value = value
            Me.Text = text
        End Sub
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    <Extension()>
    Public Module ComboBoxEditExtensions
        Private Function AsText(v As Object) As String
            Return If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())
        End Function

        Private Function ItemValue(item As Object) As String
            Dim it = TryCast(item, ComboBoxEditItem)
            Return If(it IsNot Nothing, it.Value, AsText(item))
        End Function

        ''' <summary>Adds an entry showing text (the value itself when omitted).</summary>
        <Extension()>
        Public Sub AddItem(cmb As ComboBoxEdit, value As Object, Optional text As Object = Nothing)
            Dim v = AsText(value)
            cmb.Properties.Items.Add(New ComboBoxEditItem(v, If(text Is Nothing, v, AsText(text))))
        End Sub

        ''' <summary>Value of the chosen entry; of the entry whose text is shown; else the text typed.</summary>
        <Extension()>
        Public Function GetValue(cmb As ComboBoxEdit) As String
            If cmb.SelectedIndex >= 0 Then Return ItemValue(cmb.SelectedItem)
            For Each item In cmb.Properties.Items
                If item.ToString() = cmb.Text Then Return ItemValue(item)
            Next
            Return cmb.Text
        End Function

        ''' <summary>Chooses the entry whose value matches (spaces aside); none matching clears the box.</summary>
        <Extension()>
        Public Sub SetValue(cmb As ComboBoxEdit, value As Object)
            Dim v = Trim(AsText(value))
            For i = 0 To cmb.Properties.Items.Count - 1
                If Trim(ItemValue(cmb.Properties.Items(i))) = v Then
                    cmb.SelectedIndex = i
                    Return
                End If
            Next
            cmb.SelectedIndex = -1
            cmb.Text = ""
        End Sub
    End Module
End Namespace
