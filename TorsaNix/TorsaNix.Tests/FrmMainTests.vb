Imports System.Drawing.Imaging
Imports System.IO
Imports System.Reflection

Public Class FrmMainTests
    <Fact>
    Public Sub Opens_through_My_Forms_with_its_11_tabs()
        OnUi(Sub() Assert.Equal(11, Ctl(Of TabControl)(DefaultForm(Of FrmMain)(), "TabCtl").TabPages.Count))
    End Sub

    <Fact>
    Public Sub ConvertImages_makes_a_large_jpeg_a_smaller_logon_background()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim saved As String = Environment.CurrentDirectory
        ' The Windows folder is "" in Mono: the logon backgrounds folder is under the current one.
        Directory.CreateDirectory(Path.Combine(folder, "Globalization", "MCT", "logonbackgrounds"))
        Environment.CurrentDirectory = folder
        Try
            Dim source As String = Path.Combine(folder, "large.jpg")
            Dim noise As New Random(1)
            Using big As New Bitmap(900, 900)
                For x As Integer = 0 To 899
                    For y As Integer = 0 To 899
                        big.SetPixel(x, y, Color.FromArgb(noise.Next(256), noise.Next(256), noise.Next(256)))
                    Next
                Next
                Dim best As New EncoderParameters(1)
                best.Param(0) = New EncoderParameter(Encoder.Quality, 100L)
                big.Save(source, ImageCodecInfo.GetImageEncoders().First(Function(c) c.FormatID = ImageFormat.Jpeg.Guid), best)
            End Using
            Dim length As Long = New FileInfo(source).Length
            OnUi(Sub()
                     Using frm As New FrmMain()
                         GetType(FrmMain).GetMethod("ConvertImages", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, {"7", source, length, 0})
                     End Using
                 End Sub)
            Dim converted As String = Path.Combine(folder, "Globalization", "MCT", "logonbackgrounds", "7.jpg")
            Assert.InRange(New FileInfo(converted).Length, 1, length \ 2)
            Using picture As Image = Image.FromFile(converted)
                Assert.Equal(900, picture.Width)
            End Using
        Finally
            Environment.CurrentDirectory = saved
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
