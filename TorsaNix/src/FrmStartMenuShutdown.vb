Imports Microsoft.Win32

Public Class FrmStartMenuShutdown
    ' Start_PowerButtonAction values, in the order of CbPowerButton's items.
    Private ReadOnly Actions() As Integer = {2, 4, 1, 256, 512, 16, 64}
    Private Const AdvancedKey As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced"

    Private Sub FrmStartMenuShutdown_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Selects the button's present action; with no value set (Windows' default) none is selected.
        CbPowerButton.SelectedIndex = Array.IndexOf(Actions, CInt(My.Computer.Registry.GetValue(AdvancedKey, "Start_PowerButtonAction", -1)))
    End Sub

    Private Sub BtnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSet.Click
        Try
            My.Computer.Registry.SetValue(AdvancedKey, "Start_PowerButtonAction", Actions(CbPowerButton.SelectedIndex), RegistryValueKind.DWord)
            MessageBox.Show("The Start menu power button has been set. Log off and log on again to see the change.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
