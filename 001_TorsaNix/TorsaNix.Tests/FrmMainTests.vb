Public Class FrmMainTests
    <Fact>
    Public Sub Opens_through_My_Forms_with_its_11_tabs()
        OnUi(Sub() Assert.Equal(11, Ctl(Of TabControl)(DefaultForm(Of FrmMain)(), "TabCtl").TabPages.Count))
    End Sub
End Class
