' Werteliste und Formular drucken (über den Stand-in-Drucker aus stubs/cups-drucker.sh), Informationsfenster, Beenden
Public Class DruckUndInfoTests

    ''' <summary>
    ''' Each print test deletes this file first, so its existence and length afterwards come only
    ''' from the job that test sent.
    ''' </summary>
    Private Const Auftrag As String = "/tmp/polynom-drucker/auftrag.prn"

    ' Werteliste mit der Schrittweite berechnen und im Druckdialog den Knopf drücken; gibt die Zeilen "x f(x)" der Liste zurück
    Private Shared Function WerteDrucken(ByVal knopf As Func(Of frmPrintStart, Button), ByVal schrittweite As Double) As List(Of String)
        System.IO.File.Delete(Auftrag)
        Using f As Form1 = WerteFormular()
            f.nviSchrittweite.NumValue = schrittweite
            f.btnWerteBerechnen.PerformClick()
            ' The answer must be registered before the click, because btnPrint opens a modal
            ' dialog that blocks until the timer presses the chosen button; any other window
            ' opening first fails the cast to frmPrintStart.
            Using New Antwort(Sub(dlg) knopf(CType(dlg, frmPrintStart)).PerformClick())
                f.btnPrint.PerformClick()
            End Using
            ' Rows are joined as "x f(x)" with one space, the same shape Gedruckt produces, so
            ' both lists compare directly.
            Return f.lstWerte.Items.Cast(Of ListViewItem).Select(Function(z) z.Text & " " & z.SubItems(1).Text).ToList
        End Using
    End Function

    ' Wartet, bis CUPS den Auftrag fertig geschrieben hat (höchstens 30 s); gibt seine Länge zurück
    Private Shared Function AuftragLaenge() As Long
        Dim bis As Date = Now.AddSeconds(30), laenge As Long = -1
        ' Polls once a second and stops when two reads in a row give the same positive length,
        ' meaning the file stopped growing: reads of 4096, 8192, 8192 return 8192 after three
        ' seconds; a file that never appears gives -1 at the timeout.
        Do Until Now > bis
            Threading.Thread.Sleep(1000)
            If Not System.IO.File.Exists(Auftrag) Then Continue Do
            If New System.IO.FileInfo(Auftrag).Length = laenge AndAlso laenge > 0 Then Exit Do
            laenge = New System.IO.FileInfo(Auftrag).Length
        Loop
        Return laenge
    End Function

    ' Zeilen des gedruckten Auftrags (Text aus ps2ascii, Wörter durch ein Leerzeichen getrennt)
    Private Shared Function Gedruckt() As List(Of String)
        AuftragLaenge()
        ' UseShellExecute must be False for output redirection; reading to the end before
        ' WaitForExit keeps a full pipe from stalling the child.
        Using p As Process = Process.Start(New ProcessStartInfo("ps2ascii", Auftrag) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim text As String = p.StandardOutput.ReadToEnd
            p.WaitForExit()
            ' Empty lines are dropped and runs of spaces, tabs and CR collapse to one space, so
            ' column gaps become the single space the assertions expect.
            Return text.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(z) String.Join(" ", z.Split({" "c, vbTab, vbCr}, StringSplitOptions.RemoveEmptyEntries))).ToList
        End Using
    End Function

    <Fact>
    Public Sub Werteliste_Drucken_DrucktÜberschriftSpaltenköpfeUndJedeZeile()
        ' Schrittweite 0.01: 501 Zeilen, acht Seiten
        Dim zeilen As List(Of String) = WerteDrucken(Function(dlg) dlg.btnPrint, 0.01)
        Dim druck As List(Of String) = Gedruckt()
        ' Heading and column heads are printed on each page, so counting them counts pages.
        Assert.True(druck.LongCount(Function(z) z = "Wertetabelle") > 1, "mehr als eine Seite mit Überschrift")
        Assert.Equal(druck.LongCount(Function(z) z = "Wertetabelle"), druck.LongCount(Function(z) z = "x-Werte f(x)-Werte"))
        ' Without those header lines the printed text must equal the list rows in order, so no row
        ' is lost or repeated at a page break.
        Assert.Equal(zeilen, druck.Where(Function(z) z <> "Wertetabelle" AndAlso z <> "x-Werte f(x)-Werte"))
    End Sub

    <Fact>
    Public Sub Werteliste_Abbruch_DrucktNichts()
        WerteDrucken(Function(dlg) dlg.btnCancel, 0.5)
        ' Nothing should arrive, so a fixed wait replaces AuftragLaenge, which would spend its
        ' full 30 seconds.
        Threading.Thread.Sleep(3000)
        Assert.False(System.IO.File.Exists(Auftrag))
    End Sub

    <Fact>
    Public Sub FormularDrucken_ZeigtDieVorschauUndDruckt()
        System.IO.File.Delete(Auftrag)
        Using f As Form1 = NeuesFormular()
            Dim vorschau As PrintPreviewDialog = Nothing
            Using New Antwort(Sub(dlg)
                                  vorschau = CType(dlg, PrintPreviewDialog)
                                  ' Closing the preview with Cancel lets PerformClick return; the
                                  ' dialog is kept to check which document it showed.
                                  dlg.DialogResult = DialogResult.Cancel
                              End Sub)
                f.ToolStripButton4.PerformClick()
            End Using
            Assert.NotNull(vorschau)
            Assert.Same(f.PrintDocument1, vorschau.Document)
            ' Monos Vorschau lässt ihren eigenen PrintController am Dokument, sobald sie die Seite gezeichnet hat
            f.PrintDocument1.PrintController = New Printing.StandardPrintController
            f.PrintDocument1.Print()
        End Using
        Assert.True(AuftragLaenge() > 0)
    End Sub

    <Fact>
    Public Sub ProgrammBeenden_SchließtDasFenster()
        Using f As Form1 = NeuesFormular()
            ' A form opened with Show is disposed when closed, so IsDisposed shows the window was
            ' closed.
            f.ToolStripButton1.PerformClick()
            Assert.True(f.IsDisposed)
        End Using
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
