Imports System.Media

''' <summary>
''' Lets the user bind a key to each of twenty-one actions by releasing the key inside that action's
''' text box. Each binding is kept in three places that the code keeps equal: the box text, the
''' matching public Map field and the matching entry in the Shortcuts section of Settings.ini.
''' Form1_Load fills all three from the file. The KeyUp handlers and CheckValues change them one key
''' at a time, and btnKeyboardDefault_Click resets them all.
''' </summary>
Public Class frmKeyMap

    ''' <summary>
    ''' Each field holds a key name as written by the handlers below, or an empty string when no
    ''' shortcut is set.
    ''' </summary>
    Public ExitMap As String
    ''' <summary>
    ''' Each field shares a stem with one box and one INI key, for example BlackMap, txtBlack and
    ''' "Black". Adding an action means adding a field, a box, a KeyUp handler, a line in
    ''' Form1_Load, a line in CheckValues and a default.
    ''' </summary>
    Public BlackMap As String
    Public TimeUpMap As String
    Public TimeDownMap As String
    Public AutoFadeMap As String
    Public PatchMap As String
    ''' <summary>
    ''' The fifteen Bump fields follow one numbering: BumpNMap goes with txtBumpN and the INI key
    ''' "BumpN", for N from 1 to 15.
    ''' </summary>
    Public Bump1Map As String
    Public Bump2Map As String
    Public Bump3Map As String
    Public Bump4Map As String
    Public Bump5Map As String
    Public Bump6Map As String
    Public Bump7Map As String
    Public Bump8Map As String
    Public Bump9Map As String
    Public Bump10Map As String
    Public Bump11Map As String
    Public Bump12Map As String
    Public Bump13Map As String
    Public Bump14Map As String
    Public Bump15Map As String

    ''' <summary>
    ''' The fields are filled from the Shortcuts section first and then copied into the boxes, so
    ''' CheckValues compares against the saved names from the start.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The last argument is the default for an entry that is not found, so "" there means the
        ' action starts with no shortcut. Whatever text the file holds is taken as it is, with no
        ' check that it is a real key name or that it is unique.
        BlackMap = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Black", "")
        ExitMap = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Exit", "")
        PatchMap = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Patch", "")
        AutoFadeMap = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "AutoFade", "")
        TimeUpMap = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "TimeUp", "")
        TimeDownMap = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "TimeDown", "")
        Bump1Map = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Bump1", "")
        Bump2Map = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Bump2", "")
        Bump3Map = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Bump3", "")
        Bump4Map = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Bump4", "")
        Bump5Map = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Bump5", "")
        Bump6Map = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Bump6", "")
        Bump7Map = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Bump7", "")
        Bump8Map = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Bump8", "")
        Bump9Map = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Bump9", "")
        Bump10Map = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Bump10", "")
        Bump11Map = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Bump11", "")
        Bump12Map = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Bump12", "")
        Bump13Map = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Bump13", "")
        Bump14Map = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Bump14", "")
        Bump15Map = INIAccess.INIRead(App_Path() & "Settings.ini", "Shortcuts", "Bump15", "")
        ' Setting Text in code raises no KeyUp, so CheckValues does not run here. Two actions
        ' saved with the same name both keep it until that key is released in some box, and then
        ' CheckValues clears both before the pressing box takes the name.
        txtBlack.Text = BlackMap
        txtExit.Text = ExitMap
        txtAutoFade.Text = AutoFadeMap
        txtPatch.Text = PatchMap
        txtTimeUp.Text = TimeUpMap
        txtTimeDown.Text = TimeDownMap
        txtBump1.Text = Bump1Map
        txtBump2.Text = Bump2Map
        txtBump3.Text = Bump3Map
        txtBump4.Text = Bump4Map
        txtBump5.Text = Bump5Map
        txtBump6.Text = Bump6Map
        txtBump7.Text = Bump7Map
        txtBump8.Text = Bump8Map
        txtBump9.Text = Bump9Map
        txtBump10.Text = Bump10Map
        txtBump11.Text = Bump11Map
        txtBump12.Text = Bump12Map
        txtBump13.Text = Bump13Map
        txtBump14.Text = Bump14Map
        txtBump15.Text = Bump15Map
    End Sub

    ''' <summary>
    ''' Every KeyUp handler below follows this pattern, each with its own box, INI key and field.
    ''' </summary>
    Private Sub txtBump1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBump1.KeyUp
        ' Releasing Shift, Ctrl or Alt alone, or PrintScreen, only beeps. The box, the INI entry and
        ' the field all keep their current value.
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        ' CheckValues must run before this box is set. If it ran afterwards, it would blank the
        ' box just assigned, because that box would then match the key.
        CheckValues(e.KeyData.ToString)
        ' KeyData includes modifier flags, so Ctrl+B gives "B, Control", which counts as a
        ' different shortcut from plain "B".
        txtBump1.Text = e.KeyData.ToString
        ' KeyUp arrives after any typed character has gone into the box. Setting Text above
        ' replaces that character with the key name before the name is saved.
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump1", e.KeyData.ToString)
        ' The box, the file and the field all receive the same name. CheckValues, which compares
        ' box text, and Form1_Load, which reads the file, therefore agree on the binding the next
        ' time either runs.
        Bump1Map = e.KeyData.ToString
    End Sub

    Private Sub txtBlack_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBlack.KeyUp
        ' Each comparison tests the whole KeyData, modifiers included, so only a lone modifier is
        ' refused. Releasing Shift while Ctrl is held gives ShiftKey plus Control, which equals
        ' none of the four values, so "ShiftKey, Control" is saved as a shortcut. Keys.Menu is the
        ' code for the Alt key.
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        ' Worked case: txtBump3 holds "B" and B is released in txtBlack. CheckValues("B") blanks
        ' txtBump3, Bump3Map and the Bump3 entry. The lines below then give "B" to txtBlack, so
        ' the key ends up bound to Black alone.
        CheckValues(e.KeyData.ToString)
        txtBlack.Text = e.KeyData.ToString
        ' The INI key "Black" must be the same string that Form1_Load reads and CheckValues clears
        ' for this box, or the saved binding and the one shown would drift apart.
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Black", e.KeyData.ToString)
        BlackMap = e.KeyData.ToString
    End Sub

    ''' <summary>
    ''' Top-row digit keys report as D0 to D9 and keypad digits as NumPad0 to NumPad9. A 0 pressed
    ''' on the keypad is therefore a different shortcut from "D0", this box's default.
    ''' </summary>
    Private Sub txtBump10_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBump10.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtBump10.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump10", e.KeyData.ToString)
        Bump10Map = e.KeyData.ToString
    End Sub

    ''' <summary>
    ''' Same steps for the eleventh bump. Its default "OemMinus" is the name Keys gives the minus
    ''' key on the main keyboard, not the keypad minus.
    ''' </summary>
    Private Sub txtBump11_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBump11.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtBump11.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump11", e.KeyData.ToString)
        Bump11Map = e.KeyData.ToString
    End Sub

    ''' <summary>
    ''' Same steps for the twelfth bump. Its default "Oemplus" is the plus/equals key on the main
    ''' keyboard, while the keypad plus reports as "Add", so the two never match each other in
    ''' CheckValues.
    ''' </summary>
    Private Sub txtBump12_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBump12.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtBump12.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump12", e.KeyData.ToString)
        Bump12Map = e.KeyData.ToString
    End Sub

    ''' <summary>
    ''' Thirteenth bump, default "Back". Backspace pressed here first deletes a character from the
    ''' box; the handler then replaces the whole text with "Back", so the box still holds only the
    ''' key name.
    ''' </summary>
    Private Sub txtBump13_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBump13.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtBump13.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump13", e.KeyData.ToString)
        Bump13Map = e.KeyData.ToString
    End Sub

    ''' <summary>
    ''' Each bump handler differs from the others only in its box, its INI key and its field. A
    ''' copied handler must have all three changed, or it would overwrite another bump's binding.
    ''' </summary>
    Private Sub txtBump14_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBump14.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtBump14.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump14", e.KeyData.ToString)
        Bump14Map = e.KeyData.ToString
    End Sub

    ''' <summary>
    ''' Fifteenth and last bump, default "Home". Home in a text box only moves the caret, and the
    ''' assignment below replaces the text either way.
    ''' </summary>
    Private Sub txtBump15_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBump15.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtBump15.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump15", e.KeyData.ToString)
        Bump15Map = e.KeyData.ToString
    End Sub

    ''' <summary>
    ''' Bumps 2 to 9 below use the same steps; their defaults D2 to D9 are the top-row digit keys.
    ''' </summary>
    Private Sub txtBump2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBump2.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtBump2.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump2", e.KeyData.ToString)
        Bump2Map = e.KeyData.ToString
    End Sub

    ''' <summary>
    ''' The sender argument goes unused. Each handler reaches its box by name, which is why every
    ''' box has a handler of its own.
    ''' </summary>
    Private Sub txtBump3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBump3.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtBump3.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump3", e.KeyData.ToString)
        Bump3Map = e.KeyData.ToString
    End Sub


    Private Sub txtBump4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBump4.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtBump4.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump4", e.KeyData.ToString)
        Bump4Map = e.KeyData.ToString
    End Sub

    Private Sub txtBump5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBump5.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtBump5.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump5", e.KeyData.ToString)
        Bump5Map = e.KeyData.ToString
    End Sub

    Private Sub txtBump6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBump6.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtBump6.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump6", e.KeyData.ToString)
        Bump6Map = e.KeyData.ToString
    End Sub

    Private Sub txtBump7_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBump7.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtBump7.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump7", e.KeyData.ToString)
        Bump7Map = e.KeyData.ToString
    End Sub

    Private Sub txtBump8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBump8.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtBump8.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump8", e.KeyData.ToString)
        Bump8Map = e.KeyData.ToString
    End Sub

    Private Sub txtBump9_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBump9.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtBump9.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump9", e.KeyData.ToString)
        Bump9Map = e.KeyData.ToString
    End Sub

    ''' <summary>
    ''' TimeUp defaults to "Up". Shift+Up released here saves "Up, Shift", which stays distinct from
    ''' the plain "Up".
    ''' </summary>
    Private Sub txtTimeUp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTimeUp.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtTimeUp.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "TimeUp", e.KeyData.ToString)
        TimeUpMap = e.KeyData.ToString
    End Sub

    ''' <summary>
    ''' TimeDown defaults to "Down" and follows the same steps, with the INI key "TimeDown" and the
    ''' field TimeDownMap.
    ''' </summary>
    Private Sub txtTimeDown_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTimeDown.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtTimeDown.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "TimeDown", e.KeyData.ToString)
        TimeDownMap = e.KeyData.ToString
    End Sub

    ''' <summary>
    ''' Patch defaults to "P". The Keys name of a letter is upper case whatever the Shift state,
    ''' because Shift appears as a separate flag: Shift+P saves "P, Shift" and plain p saves "P".
    ''' </summary>
    Private Sub txtPatch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPatch.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtPatch.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Patch", e.KeyData.ToString)
        PatchMap = e.KeyData.ToString
    End Sub

    ''' <summary>
    ''' AutoFade defaults to "Space". Its INI key "AutoFade" and field AutoFadeMap appear with the
    ''' same spelling in Form1_Load, CheckValues and btnKeyboardDefault_Click.
    ''' </summary>
    Private Sub txtAutoFade_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAutoFade.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtAutoFade.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "AutoFade", e.KeyData.ToString)
        AutoFadeMap = e.KeyData.ToString
    End Sub

    ''' <summary>
    ''' Exit defaults to "Escape". Binding a key here clears that key from any other action, just as
    ''' in every other box.
    ''' </summary>
    Private Sub txtExit_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExit.KeyUp
        If e.KeyData = Keys.PrintScreen Or e.KeyData = Keys.ShiftKey Or e.KeyData = Keys.ControlKey Or e.KeyData = Keys.Menu Then
            SystemSounds.Beep.Play()
            Exit Sub
        End If
        CheckValues(e.KeyData.ToString)
        txtExit.Text = e.KeyData.ToString
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Exit", e.KeyData.ToString)
        ExitMap = e.KeyData.ToString
    End Sub

    ''' <summary>
    ''' BaseDirectory is the application's folder, not the working directory, and it ends with a
    ''' separator, so "Settings.ini" is appended directly.
    ''' </summary>
    Public Function App_Path() As String
        ' Assigning to the function's own name sets its return value. Each caller appends
        ' "Settings.ini", so every read and write in this form targets one file in the
        ' application's folder.
        App_Path = AppDomain.CurrentDomain.BaseDirectory
    End Function

    ''' <summary>
    ''' Clears every box whose text equals the new key name, including the box that is about to
    ''' receive it, together with its INI entry and its Map field.
    ''' </summary>
    Private Sub CheckValues(ByVal key As String)
        ' Each line is a single-line If, so every statement after Then, separated by colons, runs
        ' only when that box matches. The box, its field and its INI entry are therefore cleared
        ' together.
        If txtBlack.Text = key Then txtBlack.Text = "" : BlackMap = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Black", "")
        If txtPatch.Text = key Then txtPatch.Text = "" : PatchMap = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Patch", "")
        If txtTimeUp.Text = key Then txtTimeUp.Text = "" : TimeUpMap = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "TimeUp", "")
        If txtTimeDown.Text = key Then txtTimeDown.Text = "" : TimeDownMap = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "TimeDown", "")
        If txtAutoFade.Text = key Then txtAutoFade.Text = "" : AutoFadeMap = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "AutoFade", "")
        If txtExit.Text = key Then txtExit.Text = "" : ExitMap = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Exit", "")
        ' Each box is tested on its own line with no early exit. The order of these lines does not
        ' matter, and every matching box is cleared, not only the first.
        If txtBump1.Text = key Then txtBump1.Text = "" : Bump1Map = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump1", "")
        If txtBump2.Text = key Then txtBump2.Text = "" : Bump2Map = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump2", "")
        If txtBump3.Text = key Then txtBump3.Text = "" : Bump3Map = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump3", "")
        If txtBump4.Text = key Then txtBump4.Text = "" : Bump4Map = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump4", "")
        If txtBump5.Text = key Then txtBump5.Text = "" : Bump5Map = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump5", "")
        If txtBump6.Text = key Then txtBump6.Text = "" : Bump6Map = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump6", "")
        If txtBump7.Text = key Then txtBump7.Text = "" : Bump7Map = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump7", "")
        If txtBump8.Text = key Then txtBump8.Text = "" : Bump8Map = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump8", "")
        If txtBump9.Text = key Then txtBump9.Text = "" : Bump9Map = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump9", "")
        If txtBump10.Text = key Then txtBump10.Text = "" : Bump10Map = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump10", "")
        If txtBump11.Text = key Then txtBump11.Text = "" : Bump11Map = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump11", "")
        If txtBump12.Text = key Then txtBump12.Text = "" : Bump12Map = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump12", "")
        If txtBump13.Text = key Then txtBump13.Text = "" : Bump13Map = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump13", "")
        If txtBump14.Text = key Then txtBump14.Text = "" : Bump14Map = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump14", "")
        ' An empty box never matches, since KeyData.ToString always yields a non-empty name such
        ' as "None". A cleared box stays empty until a key is released in it or the defaults are
        ' applied.
        If txtBump15.Text = key Then txtBump15.Text = "" : Bump15Map = "" : INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump15", "")
    End Sub

    ''' <summary>
    ''' Nothing needs saving on exit, because each KeyUp handler and CheckValues has already written
    ''' its change to Settings.ini.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' A disposed form cannot be shown again, so the next opening needs a new instance.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Defaults are written without CheckValues. All twenty-one boxes are overwritten with names
    ''' that differ from each other, so no duplicate can remain.
    ''' </summary>
    Private Sub btnKeyboardDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeyboardDefault.Click
        ' Assigning Text here raises no KeyUp, so neither the handlers nor CheckValues run while
        ' the defaults are set.
        txtBlack.Text = "B"
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Black", "B")
        txtExit.Text = "Escape"
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Exit", "Escape")
        txtAutoFade.Text = "Space"
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "AutoFade", "Space")
        txtPatch.Text = "P"
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Patch", "P")
        txtTimeUp.Text = "Up"
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "TimeUp", "Up")
        txtTimeDown.Text = "Down"
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "TimeDown", "Down")
        ' Bumps 1 to 10 get the top-row digits in keyboard order, 1 to 9 and then 0, which Keys
        ' names D1 to D9 and D0.
        txtBump1.Text = "D1"
        txtBump2.Text = "D2"
        txtBump3.Text = "D3"
        txtBump4.Text = "D4"
        txtBump5.Text = "D5"
        txtBump6.Text = "D6"
        txtBump7.Text = "D7"
        txtBump8.Text = "D8"
        txtBump9.Text = "D9"
        txtBump10.Text = "D0"
        txtBump11.Text = "OemMinus"
        ' The names must match the Keys.ToString spelling, including the lower-case p in
        ' "Oemplus", or CheckValues will not find them when the same key is pressed.
        txtBump12.Text = "Oemplus"
        ' "Back" is the Keys name of the Backspace key.
        txtBump13.Text = "Back"
        txtBump14.Text = "Insert"
        txtBump15.Text = "Home"
        ' For the bumps, all boxes are set first and the file is written afterwards. Nothing reads
        ' the file in between, so the end state matches the box-then-write order used for the
        ' first six actions.
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump1", "D1")
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump2", "D2")
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump3", "D3")
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump4", "D4")
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump5", "D5")
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump6", "D6")
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump7", "D7")
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump8", "D8")
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump9", "D9")
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump10", "D0")
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump11", "OemMinus")
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump12", "Oemplus")
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump13", "Back")
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump14", "Insert")
        INIAccess.INIWrite(App_Path() & "Settings.ini", "Shortcuts", "Bump15", "Home")
        ' The fields are copied from the boxes after all the writes, so the fields, the boxes and
        ' the INI entries end up with the same names.
        BlackMap = txtBlack.Text
        ExitMap = txtExit.Text
        AutoFadeMap = txtAutoFade.Text
        PatchMap = txtPatch.Text
        TimeUpMap = txtTimeUp.Text
        TimeDownMap = txtTimeDown.Text
        Bump1Map = txtBump1.Text
        Bump2Map = txtBump2.Text
        Bump3Map = txtBump3.Text
        Bump4Map = txtBump4.Text
        Bump5Map = txtBump5.Text
        Bump6Map = txtBump6.Text
        Bump7Map = txtBump7.Text
        Bump8Map = txtBump8.Text
        Bump9Map = txtBump9.Text
        Bump10Map = txtBump10.Text
        Bump11Map = txtBump11.Text
        Bump12Map = txtBump12.Text
        Bump13Map = txtBump13.Text
        Bump14Map = txtBump14.Text
        Bump15Map = txtBump15.Text
    End Sub

End Class
