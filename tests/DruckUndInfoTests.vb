' Werteliste drucken (über den Stand-in-Drucker aus stubs/cups-drucker.sh) und Informationsfenster
Public Class DruckUndInfoTests

    Private Const Auftrag As String = "/tmp/polynom-drucker/auftrag.prn"

    Private Shared Sub WerteDrucken(ByVal knopf As Func(Of frmPrintStart, Button))
        System.IO.File.Delete(Auftrag)
        Using f As Form1 = WerteFormular()
            Using New Antwort(Sub(dlg) knopf(CType(dlg, frmPrintStart)).PerformClick())
                f.btnPrint.PerformClick()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Werteliste_Drucken_SchreibtDenAuftrag()
        WerteDrucken(Function(dlg) dlg.btnPrint)
        Dim bis As Date = Now.AddSeconds(30)
        Do Until System.IO.File.Exists(Auftrag) AndAlso New System.IO.FileInfo(Auftrag).Length > 0 OrElse Now > bis
            Threading.Thread.Sleep(200)
        Loop
        Assert.True(New System.IO.FileInfo(Auftrag).Length > 0)
    End Sub

    <Fact>
    Public Sub Werteliste_Abbruch_DrucktNichts()
        WerteDrucken(Function(dlg) dlg.btnCancel)
        Threading.Thread.Sleep(3000)
        Assert.False(System.IO.File.Exists(Auftrag))
    End Sub

    <Fact>
    Public Sub Information_ZeigtDenTitelUndOkSchließt()
        Using f As Form1 = NeuesFormular()
            f.ToolStripButton5.PerformClick()
            Dim info As frmAbout = Application.OpenForms.OfType(Of frmAbout).Single
            Assert.Equal("Polynomregression", info.lblTitel.Text)
            info.btnOK.PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of frmAbout))
        End Using
    End Sub

End Class
