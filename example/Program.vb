''' <summary>
''' Does the host program's part: opens the Key Map dialog and, once its Exit button has closed it,
''' prints every public ...Map field, name and value.
''' </summary>
Module Program

    <STAThread()>
    Sub Main()
        Dim dialog As New frmKeyMap
        dialog.ShowDialog()
        For Each field As Reflection.FieldInfo In GetType(frmKeyMap).GetFields()
            If field.Name.EndsWith("Map") Then Console.WriteLine(field.Name & "=" & CStr(field.GetValue(dialog)))
        Next
    End Sub

End Module
