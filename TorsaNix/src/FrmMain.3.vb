Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control below is declared WithEvents, so the Handles clauses on the methods further
    ''' down connect it to its event handlers.
    ''' </summary>
    Private a As Integer

    ''' <summary>
    ''' Despite its name, this runs on KeyDown, so any key pressed in box 1 enables box 2 and its
    ''' checkbox. Box 1 is also the only box that enables the main tweak button.
    ''' </summary>
    Private Sub TxtMyTweaker1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMyTweaker1.KeyDown 'MyTweaker
        TxtMyTweaker2.Enabled = True
        ChkMyTweaker2.Enabled = True
        BtnMyTweaker.Enabled = True
    End Sub
    ''' <summary>
    ''' Each of these KeyDown handlers unlocks the next slot, so slots open strictly in sequence.
    ''' Box 6 has no handler because there is no seventh slot.
    ''' </summary>
    Private Sub TxtMyTweaker2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMyTweaker2.KeyDown
        TxtMyTweaker3.Enabled = True
        ChkMyTweaker3.Enabled = True
    End Sub
    Private Sub TxtMyTweaker3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMyTweaker3.KeyDown
        TxtMyTweaker4.Enabled = True
        ChkMyTweaker4.Enabled = True
    End Sub
    Private Sub TxtMyTweaker4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMyTweaker4.KeyDown
        TxtMyTweaker5.Enabled = True
        ChkMyTweaker5.Enabled = True
    End Sub
    Private Sub TxtMyTweaker5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMyTweaker5.KeyDown
        TxtMyTweaker6.Enabled = True
        ChkMyTweaker6.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads saved slots 1 to 6 from the MyTweaker key under HKEY_LOCAL_MACHINE. Each slot's values
    ''' are named with its number as a suffix, such as "Opt2" and "RegKey2". For every slot found,
    ''' it relabels the matching checkbox and ticks it when the target registry value currently
    ''' matches the saved data. Reading stops at the first slot with no "Opt" value.
    ''' </summary>
    Sub LoadMyTweaker()
        Dim Slot As Integer = 0
        Dim MySubKey As String = ""
        Dim MyValueName As String = ""
        Dim MyValueData As String = ""
        Dim MyValueTypeData As String = ""
        Dim Result As String = ""
        Slot = 0
        Slot = 1
        ' The loop body runs once per slot number. It runs at least once, and the Loop While test
        ' caps it at slot 6.
        Do
            ' GetValue returns Nothing when the name is absent. Assigned to a String, that Nothing
            ' compares equal to "" at the end check below.
            Result = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "Opt" & Slot, Nothing)
            MySubKey = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "RegKey" & Slot, Nothing)
            MyValueName = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "Data" & Slot, Nothing)
            MyValueData = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "DataValue" & Slot, Nothing)
            MyValueTypeData = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "ValueType" & Slot, Nothing)
            Try
                ' The comparison's outcome is not acted on. The call is here so that a stored
                ' RegKey without a valid hive prefix raises its exception now, before any checkbox
                ' is changed.
                If My.Computer.Registry.GetValue(MySubKey, MyValueName, Nothing) = MyValueData Then
                End If
            Catch ex As Exception
                ' Matching is by exception type, so a stored key name that is invalid triggers the
                ' reset; a slot with no key name does not. Any other exception is caught and
                ' ignored, and loading carries on.
                If TypeOf ex Is ArgumentException AndAlso MySubKey IsNot Nothing Then
                    MessageBox.Show("Error: Invalid Registry Key Set. My Tweaker will Reset.", "Winbubble 1.70", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' A reset deletes the whole saved tweak list, so loading stops here instead of
                    ' continuing with broken data.
                    BtnTweakReset_Click(BtnTweakReset, System.EventArgs.Empty)
                    Exit Sub
                End If
            End Try
            ' An empty or missing label marks the end of the list. Example: if Opt1 and Opt2 exist
            ' but Opt3 does not, only checkboxes 1 and 2 are filled, and any Opt4 is never read.
            If Result = "" Then
                Exit Do
            End If
            ' Once at least one saved slot exists, all six entry boxes are hidden. This repeats
            ' for every slot but has the same effect each time.
            TxtMyTweaker1.Visible = False
            TxtMyTweaker2.Visible = False
            TxtMyTweaker3.Visible = False
            TxtMyTweaker4.Visible = False
            TxtMyTweaker5.Visible = False
            TxtMyTweaker6.Visible = False
            ' Each slot number selects its own checkbox; the four-way test inside is repeated per
            ' slot. Comparisons of the Object from GetValue with a String are late-bound. For
            ' example, a DWORD 1 matches a stored DataValue of "1".
            If Slot = 1 Then
                ChkMyTweaker1.Enabled = True
                ChkMyTweaker1.Text = Result
                ' The name "(Default)" means the key's unnamed default value, which is why
                ' GetValue is passed Nothing as the value name here.
                If MyValueName = "(Default)" And MyValueData <> "" Then
                    If My.Computer.Registry.GetValue(MySubKey, Nothing, Nothing) = MyValueData Then
                        ChkMyTweaker1.CheckState = CheckState.Checked
                    Else

                        ChkMyTweaker1.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyValueData = "" And MyValueName <> "(Default)" Then
                    ' When no data is stored, the box is ticked whenever the named value exists,
                    ' as in slots 4 to 6.
                    If My.Computer.Registry.GetValue(MySubKey, MyValueName, Nothing) IsNot Nothing Then
                        ChkMyTweaker1.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker1.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyValueData = "" And MyValueName = "(Default)" Then
                    ' With neither a value name nor data stored, the box is ticked whenever the
                    ' key has any default value at all.
                    If My.Computer.Registry.GetValue(MySubKey, Nothing, Nothing) IsNot Nothing Then
                        ChkMyTweaker1.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker1.CheckState = CheckState.Unchecked
                    End If
                Else
                    ' In the ordinary case, the named value is compared with the stored data. A
                    ' missing value reads as Nothing and does not match non-empty data.
                    If My.Computer.Registry.GetValue(MySubKey, MyValueName, Nothing) = MyValueData Then
                        ChkMyTweaker1.CheckState = CheckState.Checked
                    Else

                        ChkMyTweaker1.CheckState = CheckState.Unchecked
                    End If
                End If
            ElseIf Slot = 2 Then
                ChkMyTweaker2.Enabled = True
                ChkMyTweaker2.Text = Result
                If MyValueName = "(Default)" And MyValueData <> "" Then
                    If My.Computer.Registry.GetValue(MySubKey, Nothing, Nothing) = MyValueData Then
                        ChkMyTweaker2.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker2.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyValueData = "" And MyValueName <> "(Default)" Then
                    If My.Computer.Registry.GetValue(MySubKey, MyValueName, Nothing) IsNot Nothing Then
                        ChkMyTweaker2.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker2.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyValueData = "" And MyValueName = "(Default)" Then
                    If My.Computer.Registry.GetValue(MySubKey, Nothing, Nothing) IsNot Nothing Then
                        ChkMyTweaker2.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker2.CheckState = CheckState.Unchecked
                    End If
                Else
                    If My.Computer.Registry.GetValue(MySubKey, MyValueName, Nothing) = MyValueData Then
                        ChkMyTweaker2.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker2.CheckState = CheckState.Unchecked
                    End If
                End If
            ElseIf Slot = 3 Then
                ChkMyTweaker3.Enabled = True
                ChkMyTweaker3.Text = Result
                If MyValueName = "(Default)" And MyValueData <> "" Then
                    If My.Computer.Registry.GetValue(MySubKey, Nothing, Nothing) = MyValueData Then
                        ChkMyTweaker3.CheckState = CheckState.Checked
                    Else

                        ChkMyTweaker3.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyValueData = "" And MyValueName <> "(Default)" Then
                    If My.Computer.Registry.GetValue(MySubKey, MyValueName, Nothing) IsNot Nothing Then
                        ChkMyTweaker3.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker3.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyValueData = "" And MyValueName = "(Default)" Then
                    If My.Computer.Registry.GetValue(MySubKey, Nothing, Nothing) IsNot Nothing Then
                        ChkMyTweaker3.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker3.CheckState = CheckState.Unchecked
                    End If
                Else
                    If My.Computer.Registry.GetValue(MySubKey, MyValueName, Nothing) = MyValueData Then
                        ChkMyTweaker3.CheckState = CheckState.Checked
                    Else

                        ChkMyTweaker3.CheckState = CheckState.Unchecked
                    End If
                End If
            ElseIf Slot = 4 Then
                ChkMyTweaker4.Enabled = True
                ChkMyTweaker4.Text = Result
                If MyValueName = "(Default)" And MyValueData <> "" Then
                    If My.Computer.Registry.GetValue(MySubKey, Nothing, Nothing) = MyValueData Then
                        ChkMyTweaker4.CheckState = CheckState.Checked
                    Else

                        ChkMyTweaker4.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyValueData = "" And MyValueName <> "(Default)" Then
                    ' For slots 4 to 6, an empty DataValue with a real value name ticks the box
                    ' whenever that named value exists, whatever its contents.
                    If My.Computer.Registry.GetValue(MySubKey, MyValueName, Nothing) IsNot Nothing Then
                        ChkMyTweaker4.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker4.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyValueData = "" And MyValueName = "(Default)" Then
                    If My.Computer.Registry.GetValue(MySubKey, Nothing, Nothing) IsNot Nothing Then
                        ChkMyTweaker4.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker4.CheckState = CheckState.Unchecked
                    End If
                Else
                    If My.Computer.Registry.GetValue(MySubKey, MyValueName, Nothing) = MyValueData Then
                        ChkMyTweaker4.CheckState = CheckState.Checked
                    Else

                        ChkMyTweaker4.CheckState = CheckState.Unchecked
                    End If
                End If
            ElseIf Slot = 5 Then
                ChkMyTweaker5.Enabled = True
                ChkMyTweaker5.Text = Result
                If MyValueName = "(Default)" And MyValueData <> "" Then
                    If My.Computer.Registry.GetValue(MySubKey, Nothing, Nothing) = MyValueData Then
                        ChkMyTweaker5.CheckState = CheckState.Checked
                    Else

                        ChkMyTweaker5.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyValueData = "" And MyValueName <> "(Default)" Then
                    If My.Computer.Registry.GetValue(MySubKey, MyValueName, Nothing) IsNot Nothing Then
                        ChkMyTweaker5.CheckState = CheckState.Checked
                    Else

                        ChkMyTweaker5.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyValueData = "" And MyValueName = "(Default)" Then
                    If My.Computer.Registry.GetValue(MySubKey, Nothing, Nothing) IsNot Nothing Then
                        ChkMyTweaker5.CheckState = CheckState.Checked
                    Else

                        ChkMyTweaker5.CheckState = CheckState.Unchecked
                    End If
                Else
                    If My.Computer.Registry.GetValue(MySubKey, MyValueName, Nothing) = MyValueData Then
                        ChkMyTweaker5.CheckState = CheckState.Checked
                    Else

                        ChkMyTweaker5.CheckState = CheckState.Unchecked
                    End If
                End If
            ElseIf Slot = 6 Then
                ChkMyTweaker6.Enabled = True
                ChkMyTweaker6.Text = Result
                If MyValueName = "(Default)" And MyValueData <> "" Then
                    If My.Computer.Registry.GetValue(MySubKey, Nothing, Nothing) = MyValueData Then
                        ChkMyTweaker6.CheckState = CheckState.Checked
                    Else

                        ChkMyTweaker6.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyValueData = "" And MyValueName <> "(Default)" Then
                    If My.Computer.Registry.GetValue(MySubKey, MyValueName, Nothing) IsNot Nothing Then
                        ChkMyTweaker6.CheckState = CheckState.Checked
                    Else

                        ChkMyTweaker6.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyValueData = "" And MyValueName = "(Default)" Then
                    If My.Computer.Registry.GetValue(MySubKey, Nothing, Nothing) IsNot Nothing Then
                        ChkMyTweaker6.CheckState = CheckState.Checked
                    Else

                        ChkMyTweaker6.CheckState = CheckState.Unchecked
                    End If
                Else
                    If My.Computer.Registry.GetValue(MySubKey, MyValueName, Nothing) = MyValueData Then
                        ChkMyTweaker6.CheckState = CheckState.Checked
                    Else

                        ChkMyTweaker6.CheckState = CheckState.Unchecked
                    End If
                End If
            End If
            ' After a reset, the Tag "reset" is used up by the first loaded slot. Example: with
            ' Tag "reset" and two saved slots, slot 1 clears the Tag and slot 2 renames the
            ' button. Without a reset, every loaded slot sets the button text.
            If BtnMyTweaker.Tag = "reset" Then
                BtnMyTweaker.Tag = ""
            Else
                BtnMyTweaker.Text = "Apply my Tweak"
            End If
            ' The counter advances only after a slot is loaded. The Exit Do above leaves before
            ' this line, so a missing slot never increments it.
            Slot = Slot + 1

        Loop While Slot <= 6
        ' Loading ticks boxes only through CheckState, not through clicks. Clearing the Tags here
        ' leaves no box marked as user-changed once the saved state is on screen.
        ChkMyTweaker1.Tag = ""
        ChkMyTweaker2.Tag = ""
        ChkMyTweaker3.Tag = ""
        ChkMyTweaker4.Tag = ""
        ChkMyTweaker5.Tag = ""
        ChkMyTweaker6.Tag = ""
        Slot = 0
    End Sub
    ''' <summary>
    ''' One handler serves all six checkboxes and picks the one that raised the event. The click
    ''' enables the tweak button and marks that checkbox's Tag with "1".
    ''' </summary>
    Private Sub ChkMyTweaker1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMyTweaker1.Click, ChkMyTweaker3.Click, ChkMyTweaker2.Click, ChkMyTweaker4.Click, ChkMyTweaker5.Click, ChkMyTweaker6.Click
        If sender Is ChkMyTweaker1 Then
            BtnMyTweaker.Enabled = True
            ChkMyTweaker1.Tag = "1"
        ElseIf sender Is ChkMyTweaker2 Then
            BtnMyTweaker.Enabled = True
            ChkMyTweaker2.Tag = "1"
        ElseIf sender Is ChkMyTweaker3 Then
            BtnMyTweaker.Enabled = True
            ChkMyTweaker3.Tag = "1"
        ElseIf sender Is ChkMyTweaker4 Then
            BtnMyTweaker.Enabled = True
            ChkMyTweaker4.Tag = "1"
        ElseIf sender Is ChkMyTweaker5 Then
            BtnMyTweaker.Enabled = True
            ChkMyTweaker5.Tag = "1"
        ElseIf sender Is ChkMyTweaker6 Then
            BtnMyTweaker.Enabled = True
            ChkMyTweaker6.Tag = "1"
        End If
    End Sub
    ''' <summary>
    ''' Wipes the tweak list both on screen and in the registry. It runs from the reset button, and
    ''' LoadMyTweaker also calls it when a saved key path is invalid.
    ''' </summary>
    Private Sub BtnTweakReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTweakReset.Click
        ' Every Tag is set to "1" before the boxes are unchecked, so each slot is marked as
        ' changed when BtnMyTweaker_Click runs below.
        ChkMyTweaker1.Tag = "1"
        ChkMyTweaker2.Tag = "1"
        ChkMyTweaker3.Tag = "1"
        ChkMyTweaker4.Tag = "1"
        ChkMyTweaker5.Tag = "1"
        ChkMyTweaker6.Tag = "1"
        ChkMyTweaker1.CheckState = CheckState.Unchecked
        ChkMyTweaker2.CheckState = CheckState.Unchecked
        ChkMyTweaker3.CheckState = CheckState.Unchecked
        ChkMyTweaker4.CheckState = CheckState.Unchecked
        ChkMyTweaker5.CheckState = CheckState.Unchecked
        ChkMyTweaker6.CheckState = CheckState.Unchecked
        TxtMyTweaker1.Text = ""
        TxtMyTweaker2.Text = ""
        TxtMyTweaker3.Text = ""
        TxtMyTweaker4.Text = ""
        TxtMyTweaker5.Text = ""
        TxtMyTweaker6.Text = ""
        ChkMyTweaker1.Text = ""
        ChkMyTweaker2.Text = ""
        ChkMyTweaker3.Text = ""
        ChkMyTweaker4.Text = ""
        ChkMyTweaker5.Text = ""
        ChkMyTweaker6.Text = ""
        ' Setting the Tag to "reset" lets the next LoadMyTweaker pass clear it instead of renaming
        ' the button on its first slot.
        BtnMyTweaker.Text = "Create my Tweaker"
        BtnMyTweaker.Tag = "reset"
        ' BtnMyTweaker_Click runs while the saved key still exists, because the DeleteSubKeyTree
        ' call below only happens after it returns.
        BtnMyTweaker_Click(BtnMyTweaker, System.EventArgs.Empty)
        Try
            ' The entry boxes are shown again so the user can define new tweaks. This happens
            ' inside the Try, before the delete that may fail.
            TxtMyTweaker1.Visible = True
            TxtMyTweaker2.Visible = True
            TxtMyTweaker3.Visible = True
            TxtMyTweaker4.Visible = True
            TxtMyTweaker5.Visible = True
            TxtMyTweaker6.Visible = True

            ' Removes the MyTweaker key and everything under it, so a later LoadMyTweaker finds no
            ' "Opt1" and stops at once. With False, a key already gone after an earlier reset is no
            ' error.
            My.Computer.Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\TorsaNix\WinBubbles\MyTweaker", False)
        Catch ex As Exception
            ' A failure is reported, since the stored tweak definitions are still in place.
            MessageBox.Show("Error: My Tweaker could not be reset. " & ex.Message, "Winbubble 1.70", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Opens one help page in the default browser. Any failure to start the browser is caught and
    ''' ignored.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Try
            Process.Start("http://tweakblog.example/2008/02/adding-entries-to-computer.html")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves six link labels, and the sender picks the page to open. LinkLabel2 falls
    ''' through to the Else branch.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked, LinkLabel6.LinkClicked, LinkLabel7.LinkClicked, LinkLabel9.LinkClicked, LinkLabel10.LinkClicked, LinkLabel11.LinkClicked
        Try
            If sender Is LinkLabel6 Then
                Process.Start("http://tweakblog.example/2007/12/winbubble-part-8.html")
            ElseIf sender Is LinkLabel7 Then
                Process.Start("http://tweakblog.example/2007/12/winbubble-part-1.html")
            ElseIf sender Is LinkLabel9 Then
                Process.Start("http://tweakblog.example/2008/07/youtube-file-hack-download-and-save.html")
            ElseIf sender Is LinkLabel10 Then
                Process.Start("http://tweaksite.example/Optimization.html")
            ElseIf sender Is LinkLabel11 Then
                Process.Start("http://tweaksite.example/SecurityTab.html")
            Else
                Process.Start("http://tweakblog.example/2008/01/winguggle-get-your-windows-vista.html")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shows the about message box with the author credit when the picture is clicked.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        MessageBox.Show("Created By Sam Carter, Electronics Engineer", "Winbubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Opens the help page for the tweak tool. Any exception from starting the browser is ignored,
    ''' as in the other link handlers.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Try
            Process.Start("http://tweakblog.example/2008/03/my-tweaker-tool.html")
        Catch ex As Exception
        End Try
    End Sub

End Class
