' Reads the Command Processor DefaultColor value under the current user, splits its two hex digits
' into background and text choices, and writes a new pair back on request. ComboBox1 holds the
' background and ComboBox2 the text colour, and in both the item index equals the console colour
' code 0 to 15. Saving rebuilds the value with the background digit first, then starts cmd.exe so
' a new window shows the result.
Imports Microsoft.Win32

Public Class frmCommandPromptColor
    Private Sub frmCommandPromptColor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim TextColor As String = "0"
        Dim BgColor As String = "7"

        ' ExtractIcon returns zero when cmd.exe yields no icon, so the image is set only for a
        ' positive handle.
        Dim res As Int32 = ExtractIcon(Me.Handle.ToInt32, "%SystemRoot%\system32\cmd.exe", 0)
        If res > 0 Then
            CmdIcon.Image = System.Drawing.Icon.FromHandle(res).ToBitmap
            ' ToBitmap copies the pixels, so the native icon can be released at once.
            DestroyIcon(New IntPtr(res))
        End If

        ' PadLeft keeps one-digit values two wide: 7 gives "07", so text is "7" and background
        ' "0"; 0x1E gives text "E", background "1". A missing value reads as 7, the
        ' Default CMD colours: white text on black (Hex(Nothing) would throw).
        TextColor = Mid(Hex(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Command Processor", "DefaultColor", 7)).ToString.PadLeft(2, "0"c), 2)
        ' The first character of the padded pair is the background digit, read by a second
        ' identical registry query.
        BgColor = Mid(Hex(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Command Processor", "DefaultColor", 7)).ToString.PadLeft(2, "0"c), 1, 1)

        If TextColor.ToString.ToLower = "a" Then ' Bright Green
            ComboBox2.SelectedIndex = 10
        ElseIf TextColor.ToString.ToLower = "b" Then ' Bright Cyan
            ComboBox2.SelectedIndex = 11
        ElseIf TextColor.ToString.ToLower = "c" Then ' Bright Red
            ComboBox2.SelectedIndex = 12
        ElseIf TextColor.ToString.ToLower = "d" Then ' Bright Magenta
            ComboBox2.SelectedIndex = 13
        ElseIf TextColor.ToString.ToLower = "e" Then ' Bright Yellow
            ComboBox2.SelectedIndex = 14
        ElseIf TextColor.ToString.ToLower = "f" Then ' Bright White
            ComboBox2.SelectedIndex = 15
        ElseIf TextColor.ToString = "" Then
            ComboBox2.SelectedIndex = 7 ' Default CMD (Background = Black and Foreground = White)
        Else
            ' Digits 0 to 9 reach here and convert straight to the index, since the index equals
            ' the colour code.
            ComboBox2.SelectedIndex = TextColor
        End If

        If BgColor.ToString.ToLower = "a" Then ' Bright Green
            Me.ComboBox1.SelectedIndex = 10
        ElseIf BgColor.ToString.ToLower = "b" Then ' Bright Cyan
            Me.ComboBox1.SelectedIndex = 11
        ElseIf BgColor.ToString.ToLower = "c" Then ' Bright Red
            Me.ComboBox1.SelectedIndex = 12
        ElseIf BgColor.ToString.ToLower = "d" Then ' Bright Magenta
            Me.ComboBox1.SelectedIndex = 13
        ElseIf BgColor.ToString.ToLower = "e" Then ' Bright Yellow
            Me.ComboBox1.SelectedIndex = 14
        ElseIf BgColor.ToString.ToLower = "f" Then ' Bright White
            Me.ComboBox1.SelectedIndex = 15
        Else
            Me.ComboBox1.SelectedIndex = BgColor
        End If
    End Sub

    ''' <summary>
    ''' Turns the two indices back into hex digits and stores them as one DWORD, background in the
    ''' high nibble.
    ''' </summary>
    Private Sub BtnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSet.Click
        Try
            ' With nothing selected, a colour name is put in the box text, which the
            ' black-and-white check below reads.
            If ComboBox1.SelectedIndex = -1 Then
                ComboBox1.Text = "White"
            End If

            If ComboBox2.SelectedIndex = -1 Then
                ComboBox2.Text = "Black"
            End If

            Dim TextColor As String = "0"
            Dim BgColor As String = "7"

            BgColor = ComboBox1.SelectedIndex.ToString
            TextColor = ComboBox2.SelectedIndex.ToString

            ' Only 10 to 15 need letters, because 0 to 9 are already valid hex digits as decimal
            ' text.
            If TextColor = "10" Then
                TextColor = "a"
            ElseIf TextColor = "11" Then
                TextColor = "b"
            ElseIf TextColor = "12" Then
                TextColor = "c"
            ElseIf TextColor = "13" Then
                TextColor = "d"
            ElseIf TextColor = "14" Then
                TextColor = "e"
            ElseIf TextColor = "15" Then
                TextColor = "f"
            End If

            If BgColor = "10" Then
                BgColor = "a"
            ElseIf BgColor = "11" Then
                BgColor = "b"
            ElseIf BgColor = "12" Then
                BgColor = "c"
            ElseIf BgColor = "13" Then
                BgColor = "d"
            ElseIf BgColor = "14" Then
                BgColor = "e"
            ElseIf BgColor = "15" Then
                BgColor = "f"
            End If

            ' A black background with white text is written directly as 0x07.
            If ComboBox1.Text.ToLower = "black" And ComboBox2.Text.ToLower = "white" Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Command Processor", "DefaultColor", CLng("&H07"), Microsoft.Win32.RegistryValueKind.DWord)
            Else
                ' Example: background index 1 and text index 14 give "&H1e", which CLng turns into
                ' 30, stored as 0x1E.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Command Processor", "DefaultColor", CLng("&H" + BgColor + TextColor), Microsoft.Win32.RegistryValueKind.DWord)
            End If

            ' A new console reads DefaultColor at start, so this window shows the new colours; any
            ' exception above is swallowed and nothing starts.
            System.Diagnostics.Process.Start("cmd.exe")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        ' Closes the form without writing anything.
        Me.Close()
    End Sub

End Class
