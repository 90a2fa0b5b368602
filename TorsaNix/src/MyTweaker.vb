' Lets the user define a series of registry tweaks, one per entry in CBOption, and stores each one
' as numbered values under a single settings key in HKEY_LOCAL_MACHINE. Each slot holds a primary
' key, value name, value data and type, and either the marker "delete" or a second set of fields
' with the marker "notdelete". Picking a slot in CBOption loads its saved fields. BtnSet_Click
' saves the current slot, updates FrmMain's matching check box, and moves to the next slot; on the
' last slot it refreshes FrmMain and closes. KeyDown handlers set a flag that the following
' KeyPress reads to block non-digit input when the type combo is at index 0.
Imports Microsoft.Win32
Public Class MyTweaker
    ''' <summary>
    ''' Digit-filter flags for TxtValueData1 and TxtValueData2. They are set in each box's KeyDown
    ''' and read in the KeyPress that follows, because KeyPress alone does not expose Shift or the
    ''' key code.
    ''' </summary>
    Dim numonly, numonly2 As Boolean

    ''' <summary>
    ''' The flags are cleared before InitializeComponent, so any handler that fires while the
    ''' controls are built sees both filters off.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        numonly = False
        numonly2 = False
        InitializeComponent()

    End Sub

    Private Sub BtnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSet.Click
        Try
            ' The primary key is always required; the second key is required only when
            ' ChkUnchecked is unchecked, since only then is a second set of fields saved.
            If Trim(TxtKey1.Text) = "" Then
                MessageBox.Show("Error: Invalid Registry Key", "Winbubble 1.70", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtKey1.Focus()
                Exit Sub
            ElseIf ChkUnchecked.CheckState = CheckState.Unchecked And Trim(TxtKey2.Text) = "" Then
                MessageBox.Show("Error: Invalid Registry Key", "Winbubble 1.70", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtKey2.Focus()
                Exit Sub
            End If
            ' badKey follows whichever key is being probed, so the catch below returns focus to
            ' the box that failed.
            Dim badKey As TextBox = TxtKey1
            Try
                ' The lookup result is not used; the call only serves to make Registry.GetValue
                ' raise ArgumentException when the text does not start with a valid root hive
                ' name.
                If My.Computer.Registry.GetValue(TxtKey1.Text, vbNullString, Nothing) IsNot Nothing Then

                Else

                End If
                If ChkUnchecked.CheckState = CheckState.Unchecked Then
                    badKey = TxtKey2
                    If My.Computer.Registry.GetValue(TxtKey2.Text, vbNullString, Nothing) IsNot Nothing Then

                    Else

                    End If

                End If

            Catch ex As Exception

                ' Only an invalid base key name (ArgumentException) stops the save here. Any other
                ' exception from the checks above is ignored and the save continues.
                If TypeOf ex Is ArgumentException Then

                    MessageBox.Show("Error: Invalid Registry Key.", "Winbubble 1.70", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    badKey.Focus()
                    Exit Sub

                End If
            End Try
            ' Value names get the 1-based slot number. "&" binds looser than "+", so for
            ' SelectedIndex 2, "Opt" & 2 + 1 gives "Opt3". A SelectedIndex of -1 makes Items(-1)
            ' throw, and the outer catch reports it.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "Opt" & CBOption.SelectedIndex + 1, CBOption.Items(CBOption.SelectedIndex))
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "RegKey" & CBOption.SelectedIndex + 1, Trim(TxtKey1.Text))
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "Data" & CBOption.SelectedIndex + 1, Trim(TxtData1.Text))
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "DataValue" & CBOption.SelectedIndex + 1, Trim(TxtValueData1.Text))
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "ValueType" & CBOption.SelectedIndex + 1, Trim(CbType1.Text))
            ' Checked stores only the "delete" marker and leaves any earlier "b" values as they
            ' are. Unchecked stores the second field set with "notdelete".
            ' CBOption_SelectedIndexChanged reads these two marker strings back.
            If ChkUnchecked.CheckState = CheckState.Checked Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "Unchecked" & CBOption.SelectedIndex + 1, "delete")
            ElseIf ChkUnchecked.CheckState = CheckState.Unchecked Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "RegKeyb" & CBOption.SelectedIndex + 1, Trim(TxtKey2.Text))
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "Datab" & CBOption.SelectedIndex + 1, Trim(TxtData2.Text))
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "DataValueb" & CBOption.SelectedIndex + 1, Trim(TxtValueData2.Text))
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "ValueTypeb" & CBOption.SelectedIndex + 1, Trim(CbType2.Text))
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "Unchecked" & CBOption.SelectedIndex + 1, "notdelete")
            End If
            ' Every slot but the last clears the inputs and advances. The last slot finishes the
            ' setup instead.
            If CBOption.SelectedIndex <> CBOption.Items.Count - 1 Then
                TxtKey1.Text = ""
                TxtData1.Text = "(Default)"
                TxtValueData1.Text = ""
                ' Restores the defaults: type index 0 for the primary set and type index 1 for the
                ' second set. Setting Text can fire the CbType handlers, which reset MaxLength and
                ' the value data.
                CbType1.Text = CbType1.Items(0)
                CbType2.Text = CbType2.Items(1)
                TxtKey2.Text = ""
                TxtData2.Text = "(Default)"
                TxtValueData2.Text = ""

                ' FrmMain has six tweak slots. The caption typed into slot N's text box becomes
                ' the caption of check box N, and the text box is then hidden.
                If CBOption.SelectedIndex = 0 Then
                    FrmMain.ChkMyTweaker1.Text = FrmMain.TxtMyTweaker1.Text
                    FrmMain.TxtMyTweaker1.Visible = False
                ElseIf CBOption.SelectedIndex = 1 Then
                    FrmMain.ChkMyTweaker2.Text = FrmMain.TxtMyTweaker2.Text
                    FrmMain.TxtMyTweaker2.Visible = False
                ElseIf CBOption.SelectedIndex = 2 Then
                    FrmMain.ChkMyTweaker3.Text = FrmMain.TxtMyTweaker3.Text
                    FrmMain.TxtMyTweaker3.Visible = False
                ElseIf CBOption.SelectedIndex = 3 Then
                    FrmMain.ChkMyTweaker4.Text = FrmMain.TxtMyTweaker4.Text
                    FrmMain.TxtMyTweaker4.Visible = False
                ElseIf CBOption.SelectedIndex = 4 Then
                    FrmMain.ChkMyTweaker5.Text = FrmMain.TxtMyTweaker5.Text
                    FrmMain.TxtMyTweaker5.Visible = False
                ElseIf CBOption.SelectedIndex = 5 Then
                    FrmMain.ChkMyTweaker6.Text = FrmMain.TxtMyTweaker6.Text
                    FrmMain.TxtMyTweaker6.Visible = False
                End If

                ' ChkUnchecked is reset before the slot changes, so the next slot starts as
                ' Checked unless its saved marker is "notdelete".
                ChkUnchecked.CheckState = CheckState.Checked
                ' Advancing the index fires CBOption_SelectedIndexChanged, which loads any saved
                ' values for the next slot over the fields cleared above.
                CBOption.SelectedIndex += 1
            Else
                ' Hides all six caption boxes and has FrmMain reload the tweaks from the saved
                ' values.
                FrmMain.TxtMyTweaker1.Visible = False
                FrmMain.TxtMyTweaker2.Visible = False
                FrmMain.TxtMyTweaker3.Visible = False
                FrmMain.TxtMyTweaker4.Visible = False
                FrmMain.TxtMyTweaker5.Visible = False
                FrmMain.TxtMyTweaker6.Visible = False
                FrmMain.LoadMyTweaker()
                FrmMain.BtnMyTweaker.Text = "Apply my Tweak"
                ChkUnchecked.CheckState = CheckState.Checked
                MessageBox.Show("Your Tweaking Utility is now complete. Enjoy!", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.Close()

            End If
            TxtKey1.Focus()
        Catch ex As Exception
            ' Any other failure, such as a write to HKEY_LOCAL_MACHINE being refused, is shown
            ' here and leaves the current slot selected.
            MessageBox.Show("Error: " & ex.Message, "Winbubble 1.70", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub CbType1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbType1.SelectedIndexChanged
        ' Index 1 allows up to 140 characters and starts empty. Index 0 is the digit-filtered
        ' type, limited to 16 characters, with a default of 1 for the primary set.
        If CbType1.SelectedIndex = 1 Then
            TxtValueData1.MaxLength = 140
            TxtValueData1.Text = ""
        ElseIf CbType1.SelectedIndex = 0 Then
            TxtValueData1.MaxLength = 16
            TxtValueData1.Text = 1
        End If
    End Sub

    Private Sub TxtData1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        TxtData2.TextChanged, TxtData2.KeyDown, TxtData1.KeyDown, TxtData1.TextChanged

        ' Puts the "(Default)" placeholder back whenever TxtData1 is blanked. Whichever of the
        ' wired events fires, only TxtData1 is checked.
        If Trim(TxtData1.Text) = "" Then TxtData1.Text = "(Default)"
    End Sub
    Private Sub ChkUnchecked_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkUnchecked.CheckedChanged
        ' Unchecking seeds the second set from the first, with the data inverted for on/off
        ' values: "1" becomes "0" and "0" becomes "1". Other data is copied unchanged. The type is
        ' copied before the data, so any reset from CbType2_SelectedIndexChanged happens first and
        ' is then overwritten.
        If ChkUnchecked.CheckState = CheckState.Unchecked Then
            CbType2.Text = CbType1.Text
            TxtData2.Text = TxtData1.Text
            If TxtValueData1.Text = "1" Then
                TxtValueData2.Text = "0"
            ElseIf TxtValueData1.Text = "0" Then
                TxtValueData2.Text = "1"
            Else
                TxtValueData2.Text = TxtValueData1.Text
            End If

            TxtKey2.Text = TxtKey1.Text
            TxtKey2.Enabled = True
            TxtValueData2.Enabled = True
            TxtData2.Enabled = True
            CbType2.Enabled = True
        Else
            TxtKey2.Enabled = False
            TxtValueData2.Enabled = False
            TxtData2.Enabled = False
            CbType2.Enabled = False
        End If
    End Sub

    Private Sub CbType2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbType2.SelectedIndexChanged
        ' Same rules as CbType1, except that index 0 defaults to 0, the opposite of the primary
        ' set's 1.
        If CbType2.SelectedIndex = 1 Then
            TxtValueData2.MaxLength = 140
            TxtValueData2.Text = ""
        ElseIf CbType2.SelectedIndex = 0 Then
            TxtValueData2.MaxLength = 16
            TxtValueData2.Text = 0
        End If
    End Sub
    Private Sub CBOption_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBOption.SelectedIndexChanged
        ' The condition is true for every index up to the last, including -1. The else branch only
        ' clamps an index beyond the last item.
        If CBOption.SelectedIndex <= CBOption.Items.Count - 1 Then
            ' Missing values come back as Nothing and show as empty text.
            TxtKey1.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "RegKey" & CBOption.SelectedIndex + 1, Nothing)
            TxtData1.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "Data" & CBOption.SelectedIndex + 1, Nothing)
            CbType1.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "ValueType" & CBOption.SelectedIndex + 1, Nothing)
            TxtValueData1.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "DataValue" & CBOption.SelectedIndex + 1, Nothing)
            ' An empty type selects index 0, which fires CbType1_SelectedIndexChanged and sets the
            ' value data to 1.
            If CbType1.Text = "" Then CbType1.SelectedIndex = 0
            ' Any marker other than "delete" or "notdelete" leaves the check box unchanged.
            ' Setting Unchecked fires ChkUnchecked_CheckedChanged, which copies the first set into
            ' the second, so the saved second set is loaded afterwards to overwrite that copy.
            If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "Unchecked" & CBOption.SelectedIndex + 1, Nothing) = "delete" Then ChkUnchecked.CheckState = CheckState.Checked
            If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "Unchecked" & CBOption.SelectedIndex + 1, Nothing) = "notdelete" Then ChkUnchecked.CheckState = CheckState.Unchecked
            TxtKey2.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "RegKeyb" & CBOption.SelectedIndex + 1, Nothing)
            TxtData2.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "Datab" & CBOption.SelectedIndex + 1, Nothing)
            CbType2.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "ValueTypeb" & CBOption.SelectedIndex + 1, Nothing)
            TxtValueData2.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker", "DataValueb" & CBOption.SelectedIndex + 1, Nothing)
            If CbType2.Text = "" Then CbType2.SelectedIndex = 0
        Else
            CBOption.SelectedIndex = CBOption.Items.Count - 1

        End If
    End Sub
    Private Sub TxtValueData1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtValueData1.KeyDown
        If CbType1.SelectedIndex = 0 Then
            ' At type index 0, only unshifted top-row digits, numpad digits and Backspace get
            ' through. For example, Shift+D1, which types "!", sets the flag and is suppressed. At
            ' any other type index nothing is filtered.
            If ((e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) AndAlso (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) _
                AndAlso e.KeyCode <> Keys.Back) OrElse (e.Shift AndAlso e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9) Then
                numonly = True
            Else
                numonly = False
            End If
        Else
            numonly = False
        End If
    End Sub

    Private Sub TxtValueData1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtValueData1.KeyPress
        ' Handled = True stops the character from reaching the box. The flag is set by the KeyDown
        ' that comes just before this event.
        If numonly Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub TxtValueData2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtValueData2.KeyDown
        ' Same digit rule as TxtValueData1_KeyDown, applied to the second set's data box and
        ' CbType2.
        If CbType2.SelectedIndex = 0 Then
            If ((e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) AndAlso (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) _
                AndAlso e.KeyCode <> Keys.Back) OrElse (e.Shift AndAlso e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9) Then
                numonly2 = True
            Else
                numonly2 = False
            End If
        Else
            numonly2 = False
        End If
    End Sub

    Private Sub TxtValueData2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtValueData2.KeyPress
        ' Suppresses the character when the preceding KeyDown on TxtValueData2 flagged it as a
        ' non-digit.
        If numonly2 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
End Class
