Imports System.IO
Imports System.Reflection

''' <summary>
''' Drives frmKeyMap as a host does: New, Show, then clicks and key presses on its own controls.
''' All tests share the form's Settings.ini, so they stay in this one class and run one at a time.
''' </summary>
Public Class KeyMapTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own form, and Dispose releases it after that test.
    ''' </summary>
    Private ReadOnly f As New frmKeyMap

    Private Sub Start(ByVal ini As String)
        ' Settings.ini is written before Show, so the form starts from exactly this text; an empty
        ' string means no saved shortcuts.
        File.WriteAllText(f.App_Path() & "Settings.ini", ini)
        f.Show()
    End Sub

    Private Function Box(ByVal key As String) As TextBox
        ' Find searches nested controls too, and taking element 0 throws if no box named "txt"
        ' plus the key exists.
        Return CType(f.Controls.Find("txt" & key, True)(0), TextBox)
    End Function

    Private Sub Press(ByVal key As String, ByVal keyData As Keys)
        ' OnKeyUp is protected, so reflection calls it to run the box's key-up handling without
        ' focus or a message loop; Keys.B Or Keys.Shift prints as "B, Shift".
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Box(key), {New KeyEventArgs(keyData)})
    End Sub

    Private Sub Click(ByVal button As String)
        CType(f.Controls.Find(button, True)(0), Button).PerformClick()
    End Sub

    ''' <summary>The box, its Map field and its INI entry all hold the expected name.</summary>
    Private Sub Holds(ByVal expected As String, ByVal key As String, ByVal field As String)
        Assert.Equal(expected, Box(key).Text)
        Assert.Equal(expected, field)
        ' Nothing as the default makes a missing INI key fail even when the expected name is "".
        Assert.Equal(expected, INIAccess.INIRead(f.App_Path() & "Settings.ini", "Shortcuts", key, Nothing))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    <Fact>
    Public Sub OpenLoadsSavedNamesIntoBoxesAndFields()
        Start("[Shortcuts]" & vbCrLf & "Black=F1" & vbCrLf & "Bump15=C, Shift" & vbCrLf)
        Holds("F1", "Black", f.BlackMap)
        Holds("C, Shift", "Bump15", f.Bump15Map)
        Assert.Equal("", Box("Patch").Text)
        Assert.Equal("", f.PatchMap)
    End Sub

    <Fact>
    Public Sub KeyPressAssignsShortcutAndClearsDuplicate()
        Start("[Shortcuts]" & vbCrLf & "Black=F1" & vbCrLf & "Patch=B, Shift" & vbCrLf)
        ' Patch already holds B, Shift, so giving that shortcut to Black must empty Patch in its
        ' box, field and INI entry.
        Press("Black", Keys.B Or Keys.Shift)
        Holds("B, Shift", "Black", f.BlackMap)
        Holds("", "Patch", f.PatchMap)

        ' Releasing a bare modifier (ShiftKey, ControlKey, Menu) must leave the assigned shortcut
        ' unchanged.
        Press("Black", Keys.ShiftKey)
        Holds("B, Shift", "Black", f.BlackMap)
        Press("Black", Keys.B Or Keys.Control)
        Press("Black", Keys.ControlKey)
        Press("Black", Keys.Menu)
        Holds("B, Control", "Black", f.BlackMap)
    End Sub

    <Fact>
    Public Sub DefaultSetsAllDefaultNames()
        Start("")
        Click("btnKeyboardDefault")
        Holds("Escape", "Exit", f.ExitMap)
        Holds("Up", "TimeUp", f.TimeUpMap)
        Holds("D0", "Bump10", f.Bump10Map)
        Holds("Oemplus", "Bump12", f.Bump12Map)
    End Sub

    <Fact>
    Public Sub ExitDisposesTheDialog()
        Start("")
        Click("btnExit")
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub INIAccessReadsDefaultsAndRewritesInPlace()
        Dim file As String = Path.GetTempFileName()
        ' GetTempFileName creates the file, so it is deleted to test reading a missing file.
        IO.File.Delete(file)
        Assert.Equal("none", INIAccess.INIRead(file, "Shortcuts", "Black", "none"))
        INIAccess.INIWrite(file, "Other", "Black", "X")
        ' A lower-case section and key check that matching ignores case.
        IO.File.AppendAllText(file, vbCrLf & "[shortcuts]" & vbCrLf & "exit=Escape" & vbCrLf)
        Assert.Equal("none", INIAccess.INIRead(file, "Missing", "Black", "none"))
        Assert.Equal("none", INIAccess.INIRead(file, "Shortcuts", "Black", "none"))
        Assert.Equal("Escape", INIAccess.INIRead(file, "Shortcuts", "Exit", "none"))

        ' Black goes after exit=Escape, the section's last non-blank line; the next write replaces
        ' it, and [New] is appended at the file's end.
        INIAccess.INIWrite(file, "Shortcuts", "Black", "B")
        INIAccess.INIWrite(file, "Shortcuts", "Black", "B, Shift")
        INIAccess.INIWrite(file, "New", "Patch", "P")
        Assert.Equal({"[Other]", "Black=X", "", "[shortcuts]", "exit=Escape", "Black=B, Shift", "[New]", "Patch=P"}, IO.File.ReadAllLines(file))
        IO.File.Delete(file)
    End Sub

End Class
