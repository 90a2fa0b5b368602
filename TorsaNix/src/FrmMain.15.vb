' Drives the form's custom-tweak panel, which holds up to six user-defined registry tweaks. Each
' tweak is a description, a target key, a value name and the expected data, stored as numbered
' values under a MyTweaker key in HKEY_LOCAL_MACHINE. LoadMyTweaker reads each numbered slot,
' enables that slot's checkbox and ticks it when the live registry matches the stored expectation.
' Checkbox clicks set the box's Tag to "1" as a changed-slot flag, and the reset path uses the
' same flag; LoadMyTweaker clears every flag after a full load. The remaining handlers unlock the
' entry text boxes in order, open help pages in the browser and show a credit box.
Imports System.IO
Imports System.Math
Imports System.Diagnostics
Imports System.Management
Imports Microsoft.Win32

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typing in a slot's text box unlocks the next slot and the apply button. The handler is wired
    ''' to KeyDown, so any key press counts, even one that leaves the text unchanged, and slots can
    ''' only open in order from 1 to 6.
    ''' </summary>
    Private Sub TxtMyTweaker1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMyTweaker1.KeyDown
        TxtMyTweaker2.Enabled = True
        ChkMyTweaker2.Enabled = True
        BtnMyTweaker.Enabled = True
    End Sub
    ''' <summary>
    ''' Same chain step: slot 2 opens slot 3. The apply button was already enabled by slot 1.
    ''' </summary>
    Private Sub TxtMyTweaker2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMyTweaker2.KeyDown
        TxtMyTweaker3.Enabled = True
        ChkMyTweaker3.Enabled = True
    End Sub
    Private Sub TxtMyTweaker3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMyTweaker3.KeyDown
        TxtMyTweaker4.Enabled = True
        ChkMyTweaker4.Enabled = True
    End Sub
    Private Sub TxtMyTweaker4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMyTweaker4.KeyDown
        TxtMyTweaker5.Enabled = True
        ChkMyTweaker5.Enabled = True
    End Sub
    ''' <summary>
    ''' Last link of the chain: slot 5 opens slot 6, and nothing here opens anything beyond slot 6.
    ''' </summary>
    Private Sub TxtMyTweaker5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMyTweaker5.KeyDown
        TxtMyTweaker6.Enabled = True
        ChkMyTweaker6.Enabled = True
    End Sub
    ''' <summary>
    ''' Loads the stored tweaks into the six checkboxes. For slot n it reads the values Opt n,
    ''' RegKey n, Data n, DataValue n, ValueType n and Unchecked n. Opt is the checkbox label,
    ''' RegKey a full key path beginning with a root name, Data a value name or "(Default)", and
    ''' DataValue the expected data.
    ''' </summary>
    Sub LoadMyTweaker()
        Dim n As Integer
        Dim MyRegKey As String = ""
        Dim MyRegKeyName As String = ""
        Dim MyRegKeyData As String = ""
        Dim MyRegKeyValueType As String = ""
        Dim MyRegKeyDescription As String = ""
        Dim MyRegKeyUncheck As String = ""
        n = 0
        For n = 1 To 6
            ' A missing value comes back as Nothing, and as a String it stays Nothing, which VB
            ' treats as equal to "" in the comparisons below.
            MyRegKeyDescription = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "Opt" & CStr(n), Nothing)
            MyRegKey = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "RegKey" & CStr(n), Nothing)
            MyRegKeyName = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "Data" & CStr(n), Nothing)
            MyRegKeyData = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "DataValue" & CStr(n), Nothing)
            MyRegKeyValueType = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "ValueType" & CStr(n), Nothing)
            MyRegKeyUncheck = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "Unchecked" & CStr(n), Nothing)

            Try
                ' This read of the target is a probe: its result is not acted on.
                ' Registry.GetValue throws ArgumentException when the key path does not begin with
                ' a valid root such as HKEY_CURRENT_USER, and that is what the handler below looks
                ' for.
                If My.Computer.Registry.GetValue(MyRegKey, MyRegKeyName, Nothing) = MyRegKeyData Then

                End If
            Catch ex As Exception
                ' Only a stored key name that is invalid triggers a reset. Any other exception is
                ' dropped, and the slot is still read and displayed below.
                If TypeOf ex Is ArgumentException AndAlso MyRegKey IsNot Nothing Then
                    ' The reset then unchecks and clears every slot and deletes the stored
                    ' definitions.
                    MessageBox.Show("Error: Invalid Registry Key Set. My Tweaker will Reset.", "Winbubble 1.70", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    BtnTweakReset_Click(BtnTweakReset, EventArgs.Empty)
                    ' Leaving here skips the remaining slots and the Tag clearing at the end, so
                    ' all six flags stay "1" as the reset set them.
                    Exit Sub
                End If
            End Try

            ' The first slot with no description ends loading. With Opt1 and Opt2 present and Opt3
            ' missing, only checkboxes 1 and 2 get text and state, and slots 4 to 6 are not read
            ' even if they hold values.
            If MyRegKeyDescription = "" Then Exit For
            ' Once any slot has a description, the panel switches from entering tweaks to toggling
            ' them and hides all six entry text boxes. This repeats for each loaded slot with the
            ' same result.
            TxtMyTweaker1.Visible = False
            TxtMyTweaker2.Visible = False
            TxtMyTweaker3.Visible = False
            TxtMyTweaker4.Visible = False
            TxtMyTweaker5.Visible = False
            TxtMyTweaker6.Visible = False
            If n = 1 Then
                ChkMyTweaker1.Enabled = True
                ChkMyTweaker1.Text = MyRegKeyDescription
                ' Four cases decide what a match means. "(Default)" with data: the key's unnamed
                ' value must equal the data. A name without data: the unnamed value must equal the
                ' name. "(Default)" without data: the unnamed value only has to exist. Otherwise
                ' the named value must equal the data, so Data "Foo" with DataValue "1" is ticked
                ' only when Foo reads as 1.
                If MyRegKeyName = "(Default)" And MyRegKeyData <> "" Then
                    ' Passing Nothing as the value name reads the key's unnamed default value.
                    ' With Nothing as the fallback, both a missing key and a missing value yield
                    ' Nothing, so the box ends up unchecked.
                    If My.Computer.Registry.GetValue(MyRegKey, Nothing, Nothing) = MyRegKeyData Then
                        ChkMyTweaker1.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker1.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyRegKeyData = "" And MyRegKeyName <> "(Default)" Then
                    If My.Computer.Registry.GetValue(MyRegKey, Nothing, Nothing) = MyRegKeyName Then
                        ChkMyTweaker1.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker1.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyRegKeyData = "" And MyRegKeyName = "(Default)" Then
                    ' A default value that exists but holds an empty string is not Nothing, so it
                    ' still ticks the box.
                    If My.Computer.Registry.GetValue(MyRegKey, Nothing, Nothing) IsNot Nothing Then
                        ChkMyTweaker1.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker1.CheckState = CheckState.Unchecked
                    End If
                Else
                    If My.Computer.Registry.GetValue(MyRegKey, MyRegKeyName, Nothing) = MyRegKeyData Then
                        ChkMyTweaker1.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker1.CheckState = CheckState.Unchecked
                    End If
                End If
            ElseIf n = 2 Then
                ' Slots 2 and 3 use slot 1's four cases unchanged, each on its own checkbox.
                ChkMyTweaker2.Enabled = True
                ChkMyTweaker2.Text = MyRegKeyDescription

                If MyRegKeyName = "(Default)" And MyRegKeyData <> "" Then
                    If My.Computer.Registry.GetValue(MyRegKey, Nothing, Nothing) = MyRegKeyData Then
                        ChkMyTweaker2.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker2.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyRegKeyData = "" And MyRegKeyName <> "(Default)" Then
                    If My.Computer.Registry.GetValue(MyRegKey, Nothing, Nothing) = MyRegKeyName Then
                        ChkMyTweaker2.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker2.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyRegKeyData = "" And MyRegKeyName = "(Default)" Then
                    If My.Computer.Registry.GetValue(MyRegKey, Nothing, Nothing) IsNot Nothing Then
                        ChkMyTweaker2.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker2.CheckState = CheckState.Unchecked
                    End If
                Else
                    If My.Computer.Registry.GetValue(MyRegKey, MyRegKeyName, Nothing) = MyRegKeyData Then
                        ChkMyTweaker2.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker2.CheckState = CheckState.Unchecked
                    End If
                End If

            ElseIf n = 3 Then
                ChkMyTweaker3.Enabled = True
                ChkMyTweaker3.Text = MyRegKeyDescription
                If MyRegKeyName = "(Default)" And MyRegKeyData <> "" Then
                    If My.Computer.Registry.GetValue(MyRegKey, Nothing, Nothing) = MyRegKeyData Then
                        ChkMyTweaker3.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker3.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyRegKeyData = "" And MyRegKeyName <> "(Default)" Then
                    If My.Computer.Registry.GetValue(MyRegKey, Nothing, Nothing) = MyRegKeyName Then
                        ChkMyTweaker3.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker3.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyRegKeyData = "" And MyRegKeyName = "(Default)" Then
                    If My.Computer.Registry.GetValue(MyRegKey, Nothing, Nothing) IsNot Nothing Then
                        ChkMyTweaker3.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker3.CheckState = CheckState.Unchecked
                    End If
                Else
                    If My.Computer.Registry.GetValue(MyRegKey, MyRegKeyName, Nothing) = MyRegKeyData Then
                        ChkMyTweaker3.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker3.CheckState = CheckState.Unchecked
                    End If
                End If
            ElseIf n = 4 Then
                ChkMyTweaker4.Enabled = True
                ChkMyTweaker4.Text = MyRegKeyDescription
                If MyRegKeyName = "(Default)" And MyRegKeyData <> "" Then
                    If My.Computer.Registry.GetValue(MyRegKey, Nothing, Nothing) = MyRegKeyData Then
                        ChkMyTweaker4.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker4.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyRegKeyData = "" And MyRegKeyName <> "(Default)" Then
                    ' From slot 4 on, a name without data is ticked when that named value exists,
                    ' rather than when the unnamed value equals the name as in slots 1 to 3.
                    If My.Computer.Registry.GetValue(MyRegKey, MyRegKeyName, Nothing) IsNot Nothing Then
                        ChkMyTweaker4.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker4.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyRegKeyData = "" And MyRegKeyName = "(Default)" Then
                    If My.Computer.Registry.GetValue(MyRegKey, Nothing, Nothing) IsNot Nothing Then
                        ChkMyTweaker4.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker4.CheckState = CheckState.Unchecked
                    End If
                Else
                    If My.Computer.Registry.GetValue(MyRegKey, MyRegKeyName, Nothing) = MyRegKeyData Then
                        ChkMyTweaker4.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker4.CheckState = CheckState.Unchecked
                    End If
                End If
            ElseIf n = 5 Then
                ' Slots 5 and 6 follow slot 4's rules, including the existence test for a name
                ' without data.
                ChkMyTweaker5.Enabled = True
                ChkMyTweaker5.Text = MyRegKeyDescription
                If MyRegKeyName = "(Default)" And MyRegKeyData <> "" Then
                    If My.Computer.Registry.GetValue(MyRegKey, Nothing, Nothing) = MyRegKeyData Then
                        ChkMyTweaker5.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker5.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyRegKeyData = "" And MyRegKeyName <> "(Default)" Then
                    If My.Computer.Registry.GetValue(MyRegKey, MyRegKeyName, Nothing) IsNot Nothing Then
                        ChkMyTweaker5.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker5.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyRegKeyData = "" And MyRegKeyName = "(Default)" Then
                    If My.Computer.Registry.GetValue(MyRegKey, Nothing, Nothing) IsNot Nothing Then
                        ChkMyTweaker5.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker5.CheckState = CheckState.Unchecked
                    End If
                Else

                    If My.Computer.Registry.GetValue(MyRegKey, MyRegKeyName, Nothing) = MyRegKeyData Then
                        ChkMyTweaker5.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker5.CheckState = CheckState.Unchecked
                    End If
                End If
            ElseIf n = 6 Then
                ChkMyTweaker6.Enabled = True
                ChkMyTweaker6.Text = MyRegKeyDescription
                If MyRegKeyName = "(Default)" And MyRegKeyData <> "" Then
                    If My.Computer.Registry.GetValue(MyRegKey, Nothing, Nothing) = MyRegKeyData Then
                        ChkMyTweaker6.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker6.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyRegKeyData = "" And MyRegKeyName <> "(Default)" Then
                    If My.Computer.Registry.GetValue(MyRegKey, MyRegKeyName, Nothing) IsNot Nothing Then
                        ChkMyTweaker6.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker6.CheckState = CheckState.Unchecked
                    End If
                ElseIf MyRegKeyData = "" And MyRegKeyName = "(Default)" Then
                    If My.Computer.Registry.GetValue(MyRegKey, Nothing, Nothing) IsNot Nothing Then
                        ChkMyTweaker6.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker6.CheckState = CheckState.Unchecked
                    End If
                Else
                    If My.Computer.Registry.GetValue(MyRegKey, MyRegKeyName, Nothing) = MyRegKeyData Then
                        ChkMyTweaker6.CheckState = CheckState.Checked
                    Else
                        ChkMyTweaker6.CheckState = CheckState.Unchecked
                    End If
                End If
            End If
            ' A "reset" Tag left by BtnTweakReset_Click is consumed once, so the button keeps the
            ' text the reset gave it. Otherwise each loaded slot relabels the button for applying.
            ' If slot 1 has no description, this line is never reached and both the label and the
            ' Tag stay as they were.
            If BtnMyTweaker.Tag = "reset" Then
                BtnMyTweaker.Tag = ""
            Else
                BtnMyTweaker.Text = "Apply my Tweak"
            End If
        Next
        ' The changed-slot flags are cleared last, so the states just loaded are not treated as
        ' user edits.
        ChkMyTweaker1.Tag = ""
        ChkMyTweaker2.Tag = ""
        ChkMyTweaker3.Tag = ""
        ChkMyTweaker4.Tag = ""
        ChkMyTweaker5.Tag = ""
        ChkMyTweaker6.Tag = ""
        n = 0
    End Sub
    ''' <summary>
    ''' One handler serves all six checkboxes. The clicked box is flagged "1" as changed and the
    ''' apply button is enabled. The flag stays until LoadMyTweaker clears it.
    ''' </summary>
    Private Sub ChkMyTweaker1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMyTweaker6.Click, ChkMyTweaker5.Click, ChkMyTweaker3.Click, ChkMyTweaker4.Click, ChkMyTweaker2.Click, ChkMyTweaker1.Click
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
    Private Sub BtnTweakReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTweakReset.Click
        ' Every slot is flagged as changed and then unchecked before BtnMyTweaker_Click runs, so
        ' that call sees all six slots as cleared by the user.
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
        ' Text and Tag together put the button back into its create state. LoadMyTweaker later
        ' consumes the "reset" Tag.
        BtnMyTweaker.Text = "Create my Tweaker"
        BtnMyTweaker.Tag = "reset"
        BtnMyTweaker_Click(BtnMyTweaker, EventArgs.Empty)
        Try
            ' The entry text boxes come back so new tweaks can be typed. LoadMyTweaker hides them
            ' again as soon as any slot loads.
            TxtMyTweaker1.Visible = True
            TxtMyTweaker2.Visible = True
            TxtMyTweaker3.Visible = True
            TxtMyTweaker4.Visible = True
            TxtMyTweaker5.Visible = True
            TxtMyTweaker6.Visible = True
            ' The stored tweak definitions are deleted only after BtnMyTweaker_Click has run with
            ' the cleared slots.
            ' False: a tree already gone after an earlier reset is no error.
            My.Computer.Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\TorsaNix\WinBubbles\MyTweaker", False)
        Catch ex As Exception
            ' A failure is reported, since the stored tweak definitions are still in place.
            MessageBox.Show("Error: My Tweaker could not be reset. " & ex.Message, "Winbubble 1.70", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Opens a help page in the default browser; this handler is wired to LinkLabel5. A failure to
    ''' start the browser is ignored, so the form keeps running.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Try
            Process.Start("http://help.example/2008/02/adding-entries-to-computer.html")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shared handler for six link labels that picks the page by sender. LinkLabel2 has no branch
    ''' of its own and takes the Else branch. Launch errors are ignored.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked, LinkLabel6.LinkClicked, LinkLabel7.LinkClicked, LinkLabel9.LinkClicked, LinkLabel10.LinkClicked, LinkLabel11.LinkClicked
        Try
            If sender Is LinkLabel6 Then
                Process.Start("http://help.example/2007/12/unlocking-winbubble-part-8.html")
            ElseIf sender Is LinkLabel7 Then
                Process.Start("http://help.example/2007/12/unlocking-winbubble-part-1.html")
            ElseIf sender Is LinkLabel9 Then
                Process.Start("http://help.example/2008/07/youtube-file-hack-download-and-save.html")
            ElseIf sender Is LinkLabel10 Then
                Process.Start("http://tips.example/Optimization.html")
            ElseIf sender Is LinkLabel11 Then
                Process.Start("http://tips.example/SecurityTab.html")
            Else
                Process.Start("http://help.example/2008/01/winguggle-get-your-windows-vista.html")
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Shows a credit message box when the picture is clicked.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        MessageBox.Show("Created By Sam Q. Sample, Electronics Engineer", "Winbubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Opens the My Tweaker help page; like the other link handlers, it ignores launch errors.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Try
            Process.Start("http://help.example/2008/03/my-tweaker-tool.html")
        Catch ex As Exception

        End Try
    End Sub

End Class
