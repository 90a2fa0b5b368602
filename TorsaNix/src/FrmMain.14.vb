' Three buttons on the main form share one click handler that brings up the default FrmGuid
' instance, focusing it if it is already open and otherwise opening it owned by this form.
Imports System.Xml.Serialization
Imports System.IO.Path
Imports System.Text.Encoding
Imports System.Windows.Forms
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.vbTristate
Imports System.Windows
Imports TorsaNix.Gif
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.DirectoryServices
Imports TorsaNix.PartitionUtility

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Keygenme Events"

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click, Button12.Click, BtnunInstall.Click

        ' A visible window is only focused, so repeated clicks never open it twice.
        If My.Forms.FrmGuid.Visible Then
            My.Forms.FrmGuid.Activate()
        Else
            ' Passing Me makes this form the owner, so the window stays above it and minimizes
            ' with it, while Show stays modeless.
            My.Forms.FrmGuid.Show(Me)
        End If

    End Sub

#End Region

End Class
