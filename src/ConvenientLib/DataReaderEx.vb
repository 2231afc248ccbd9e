' ConvenientLib.Common.Sqls: fills objects from the current row of a data reader.
Imports System.Reflection

Namespace Global.ConvenientLib.Common.Sqls
    Public Module DataReaderEx
        ''' <summary>Sets target's members from the row's columns, matched by name ignoring case: whole name,
        ''' name without "_", or the part after the first "_" (kcd_code -> Code). NULL columns are skipped.</summary>
        Public Sub SetProperties(target As Object, dr As IDataRecord)
            Fill(target, dr)
        End Sub

        ''' <summary>Fills a record (structure or class, created when Nothing) from the row, as SetProperties.</summary>
        Public Sub SetFieldsFromStruct(Of T)(ByRef target As T, dr As IDataRecord)
            Dim o As Object = target
            If o Is Nothing Then o = Activator.CreateInstance(GetType(T))
            If TypeOf o Is ValueType Then
                ' kept as ValueType so the boxed structure is filled in place, not copied
                Dim box As ValueType = DirectCast(o, ValueType)
                Fill(box, dr)
                target = DirectCast(DirectCast(box, Object), T)
            Else
                Fill(o, dr)
                target = DirectCast(o, T)
            End If
        End Sub

        Private Sub Fill(Of TB As Class)(target As TB, dr As IDataRecord)
            Dim ty = target.GetType()
            For i = 0 To dr.FieldCount - 1
                Dim v = dr.GetValue(i)
                If IsDBNull(v) Then Continue For
                Dim n = dr.GetName(i)
                Dim m = FindMember(ty, n)
                If m Is Nothing AndAlso n.Contains("_") Then m = If(FindMember(ty, n.Replace("_", "")), FindMember(ty, n.Substring(n.IndexOf("_"c) + 1)))
                Dim p = TryCast(m, PropertyInfo)
                If p IsNot Nothing Then
                    p.SetValue(target, ToType(v, p.PropertyType))
                ElseIf TypeOf m Is FieldInfo Then
                    Dim f = DirectCast(m, FieldInfo)
                    f.SetValue(target, ToType(v, f.FieldType))
                End If
            Next
        End Sub

        Private Function FindMember(ty As Type, name As String) As MemberInfo
            For Each m In ty.GetMembers(BindingFlags.Public Or BindingFlags.Instance)
                If Not String.Equals(m.Name, name, StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim p = TryCast(m, PropertyInfo)
                If (p IsNot Nothing AndAlso p.CanWrite AndAlso p.GetIndexParameters().Length = 0) OrElse TypeOf m Is FieldInfo Then Return m
            Next
            Return Nothing
        End Function

        Private Function ToType(v As Object, ty As Type) As Object
            Dim nt = If(Nullable.GetUnderlyingType(ty), ty)
            If nt.IsInstanceOfType(v) Then Return v
            If nt Is GetType(String) Then Return If(TypeOf v Is Byte(), System.Text.Encoding.UTF8.GetString(DirectCast(v, Byte())), v.ToString())
            If nt.IsEnum Then Return [Enum].ToObject(nt, v)
            If TypeOf v Is String AndAlso Trim(CStr(v)) = "" AndAlso nt.IsValueType Then Return Activator.CreateInstance(nt)
            Return Convert.ChangeType(v, nt)
        End Function
    End Module
End Namespace
