Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtOwner As System.Windows.Forms.TextBox
    Friend WithEvents TxtOrg As System.Windows.Forms.TextBox
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents Button55 As System.Windows.Forms.Button
    Friend WithEvents Button56 As System.Windows.Forms.Button
    Friend WithEvents Button57 As System.Windows.Forms.Button
    Friend WithEvents Button58 As System.Windows.Forms.Button
    Friend WithEvents Button59 As System.Windows.Forms.Button
    Friend WithEvents Button60 As System.Windows.Forms.Button
    Friend WithEvents Button61 As System.Windows.Forms.Button
    Friend WithEvents Button62 As System.Windows.Forms.Button
    Friend WithEvents Button63 As System.Windows.Forms.Button
    Friend WithEvents Button64 As System.Windows.Forms.Button
    Friend WithEvents Button65 As System.Windows.Forms.Button
    Friend WithEvents Button66 As System.Windows.Forms.Button
    Friend WithEvents Button67 As System.Windows.Forms.Button
    Friend WithEvents Button68 As System.Windows.Forms.Button
    Friend WithEvents Button69 As System.Windows.Forms.Button
    Friend WithEvents Button70 As System.Windows.Forms.Button
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label

#Region " Capture Screen "
    Private Const SRCCOPY = &HCC0020

    Private fw As Integer, fh As Integer

    ''' <summary>
    ''' Copies the whole primary display into Background through a GDI memory bitmap; on return fw
    ''' and fh hold the screen size in pixels.
    ''' </summary>
    Protected Sub CaptureScreen()
        Dim hSrcDC As Integer, hMemoryDC As Integer
        Dim hBitmap As Integer, hBitmapOld As Integer, r As Integer

        hSrcDC = CreateDC("DISPLAY", "", "", "")

        hMemoryDC = CreateCompatibleDC(hSrcDC)

        ' Index 8 is HORZRES (width in pixels) and 10 is VERTRES (height), so a 1920x1080 screen
        ' gives fw = 1920 and fh = 1080.
        fw = GetDeviceCaps(hSrcDC, 8)

        fh = GetDeviceCaps(hSrcDC, 10)

        hBitmap = CreateCompatibleBitmap(hSrcDC, fw, fh)

        hBitmapOld = SelectObject(hMemoryDC, hBitmap)

        r = BitBlt(hMemoryDC, 0, 0, fw, fh, hSrcDC, 0, 0, SRCCOPY)

        ' The old bitmap must be selected back before the DCs are deleted and before the bitmap is
        ' used elsewhere, because a GDI bitmap cannot be used while it is selected into a DC.
        ' SelectObject returns the bitmap that was just deselected.
        hBitmap = SelectObject(hMemoryDC, hBitmapOld)

        r = DeleteDC(hSrcDC)

        r = DeleteDC(hMemoryDC)

        ' FromHbitmap makes its own GDI+ copy, which is why the GDI bitmap can be deleted on the
        ' next line.
        Background = Image.FromHbitmap(New IntPtr(hBitmap))

        DeleteObject(hBitmap)

    End Sub

#End Region

#Region " Get Icons From File "
    ''' <summary>
    ''' Extracts the icon at index cc from SPath, adds it to the image list and adds a list item
    ''' named strName. Returns False when the file yields no icon or adding it fails.
    ''' </summary>
    Public Function GetIconFromFile(ByVal Imagelst As ImageList, ByVal ListViewObject As ListView, ByVal SPath As String, ByVal cc As Integer, ByVal strName As String) As Boolean
        Application.DoEvents()

        Dim nIconCount As Integer = 0
        Dim handle As IntPtr = ExtractIcon(IntPtr.Zero, SPath, cc)

        ' ExtractIcon returns zero when the file has no icon at that index or cannot be read.
        If handle.ToInt32() = 0 Then
            Return False
        Else
            Dim icon As Icon = Icon.FromHandle(handle)
            '-----------------------------
            Try
                Dim thisIcon As Icon = Icon.FromHandle(handle)
                Imagelst.Images.Add(thisIcon)
                nIconCount = Imagelst.Images.Count - 1
            Catch ex As Exception
                MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Finally
                DestroyIcon(handle)
            End Try

            ' The item points at the last image in the list, which is the icon added above.
            ListViewObject.Items.Add(strName, nIconCount)
            cc += 1
            cc = 0

            If (ListViewObject.Items.Count > 0) Then
                Return True
            End If

        End If
    End Function
#End Region

#Region " My computer OEM info "
    Function ReadOEMInfo() As Boolean
        Dim Alogo As String = ""
        Dim AManufacturer As String = ""
        Dim AModel As String = ""
        Dim ASupportPhone As String = ""
        Dim ASupportWebsite As String = ""
        Dim ASupportHours As String = ""
        Dim AOEMLogo As String = ""
        Dim AStatus As Boolean

        Try
            ' GetValue returns Nothing when the key or value is missing, so each field may stay
            ' Nothing.
            Alogo = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\OEMInformation", "logo", Nothing)
            AManufacturer = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\OEMInformation", "Manufacturer", Nothing)
            AModel = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\OEMInformation", "Model", Nothing)
            ASupportWebsite = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\OEMInformation", "SupportURL", Nothing)
            ASupportHours = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\OEMInformation", "SupportHours", Nothing)
            ASupportPhone = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\OEMInformation", "SupportPhone", Nothing)
            AOEMLogo = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winsat\WindowsExperienceIndexOemInfo", "Logo", Nothing)
        Catch ex As Exception
            ' Values read before the failure are kept and still displayed below.
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' File.Exists is False for Nothing or an empty path, so a missing logo value falls back to
        ' the bundled image.
        If IO.File.Exists(Alogo) Then
            Try
                PictOEMlogo.ImageLocation = Alogo
            Catch ex As Exception
                MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            AStatus = True
        Else
            AStatus = False
            PictOEMlogo.ImageLocation = AppDomain.CurrentDomain.BaseDirectory + "icons\nooemlogo.png"
        End If

        TxtManufacturer.Text = AManufacturer
        TxtLogo.Text = Alogo
        TxtModel.Text = AModel
        TxtWebsite.Text = ASupportWebsite
        TxtTime.Text = ASupportHours
        TxtPhone.Text = ASupportPhone

        InitialTxtState()
        ' True only when the logo file exists; the other fields do not affect the result.
        Return AStatus
    End Function
#End Region

#Region " My computer user info "
    Function ReadUserInfo() As Boolean
        Dim AOwner As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion", "RegisteredOwner", Nothing)
        Dim AOrg As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion", "RegisteredOrganization", Nothing)

        ' In VB, Nothing = "" is True, so missing values count as empty. When both are empty the
        ' boxes keep their previous text.
        If AOwner <> "" Or AOrg <> "" Then
            TxtOwner.Text = AOwner
            TxtOrg.Text = AOrg
        End If

        ' The result reflects only the owner; an organisation alone still fills the boxes but
        ' returns False.
        If AOwner = "" Then
            Return False
        Else
            Return True
        End If
    End Function
#End Region

End Class
