''' <summary>
''' Shows a fresh random GUID, wrapped in braces, when the button is clicked.
''' </summary>
Public Class FrmGuid
    Private Sub BtnGUID_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGUID.Click
        Dim keystr As String = Guid.NewGuid.ToString
        Me.TxtGUID.Text = "{" & keystr & "}"
    End Sub
End Class
