' Eingabe: Berechnen, Fehlermeldungen, Löschen, Speichern und Öffnen
Public Class EingabeTests

    ' Berechnen meldet einen Eingabefehler, dessen Text passt, und lässt das Ergebnis leer
    Private Shared Sub BerechnenMeldet(ByVal f As Form1, ByVal passt As Func(Of String, Boolean))
        ' OK closes the message box; Titel and Texte are captured by the timer before it answers,
        ' so they stay readable after the click returns.
        Using antwort As New Antwort(Knopf(DialogResult.OK))
            f.btnBerechnen.PerformClick()
            Assert.Equal("Eingabefehler", antwort.Titel)
            ' Texte holds every private string field of the box, some of them Nothing, hence the
            ' null check.
            Assert.Contains(antwort.Texte, Function(t) t IsNot Nothing AndAlso passt(t))
        End Using
        Assert.Equal("", f.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub Berechnen_FindetDieParabel()
        ' The four points lie exactly on y = x^2 + 1, so the unchanged degree yields a0 = 1, a1 =
        ' 0, a2 = 1 and a sigma of zero.
        Using f As Form1 = NeuesFormular(1, 2, 2, 5, 3, 10, 4, 17)
            f.btnBerechnen.PerformClick()
            Dim a As Double() = Koeffizienten(f)
            Assert.Equal(3, a.Length)
            Assert.Equal(1.0, a(0), 9)
            Assert.Equal(0.0, a(1), 9)
            Assert.Equal(1.0, a(2), 9)
            Assert.Equal(0.0, Sigma(f), 9)
        End Using
    End Sub

    ' Ausgleich 3. Grades, der nicht aufgeht: Normalgleichungen, Pivotsuche im Gauss und Sigma mit paar - 2
    <Fact>
    Public Sub Berechnen_AusgleichDrittenGrades()
        Using f As Form1 = NeuesFormular(-3, 40, -1, 3, 0, 1, 2, 5, 4, -4, 5, 8, 7, 30)
            f.NumericUpDown1.Value = 3
            f.btnBerechnen.PerformClick()
            Dim a As Double() = Koeffizienten(f)
            Assert.Equal(4, a.Length)
            ' Expected values are the least-squares fit for these seven points, compared to nine
            ' decimals.
            Assert.Equal(1.005078485687904, a(0), 9)
            Assert.Equal(-6.252154509079717, a(1), 9)
            Assert.Equal(1.8455678670360112, a(2), 9)
            Assert.Equal(-0.05555555555555555, a(3), 9)
            Assert.Equal(5.87043864302284, Sigma(f), 9)
        End Using
    End Sub

    <Fact>
    Public Sub Berechnen_ZuWenigeWertepaare_MeldetUndLässtErgebnisLeer()
        Using f As Form1 = NeuesFormular(1, 2)
            BerechnenMeldet(f, Function(t) t = "Zuerst Wertepaare eingeben!")
        End Using
    End Sub

    <Fact>
    Public Sub Berechnen_GradZuHoch_MeldetUndLässtErgebnisLeer()
        ' Degree 3 asks for four coefficients but only three pairs are given.
        Using f As Form1 = NeuesFormular(1, 2, 2, 5, 3, 10)
            f.NumericUpDown1.Value = 3
            BerechnenMeldet(f, Function(t) t.Contains("ist für die"))
        End Using
    End Sub

    <Fact>
    Public Sub Berechnen_LeereZelle_MeldetUndLässtErgebnisLeer()
        Using f As Form1 = NeuesFormular(1, 2, 2, 5, 4, 17)
            ' dritte Zeile: x = 3, y leer
            Dim tbl As DataTable = Wertepaare(f)
            ' InsertAt with index 2 makes the empty row the third, and the message numbers pairs
            ' from 1.
            tbl.Rows.InsertAt(tbl.NewRow, 2)
            tbl.Rows(2)("x") = 3
            BerechnenMeldet(f, Function(t) t.StartsWith("Wertepaar 3 ist unvollständig"))
        End Using
    End Sub

    <Fact>
    Public Sub Löschen_LeertTabelleUndErgebnis()
        Using f As Form1 = NeuesFormular(1, 2, 2, 5, 3, 10, 4, 17)
            f.btnBerechnen.PerformClick()
            f.btnClear.PerformClick()
            Assert.Equal(0, Wertepaare(f).Rows.Count)
            Assert.Equal("", f.RichTextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SpeichernUndÖffnen_GibtDieWertepaareZurück()
        Dim pfad As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "PolynomTest.xml")
        ' Removing an old file ensures the open step reads what this test saved.
        System.IO.File.Delete(pfad)
        Using f As Form1 = NeuesFormular(1, 2, 2.5, 5, -3, 10)
            Using New Antwort(Datei(pfad))
                f.ToolStripButton3.PerformClick()
            End Using
            ' Clearing between saving and opening means the rows afterwards can only come from the
            ' file.
            f.btnClear.PerformClick()
            Using New Antwort(Datei(pfad))
                f.ToolStripButton2.PerformClick()
            End Using
            Dim zeilen = Wertepaare(f).Rows.Cast(Of DataRow).Select(Function(r) CDbl(r("x")) & ";" & CDbl(r("y")))
            ' 2.5 & ";5" formats with the current culture just like CDbl(...) & ";" above, so the
            ' expected text matches whatever decimal separator is in use.
            Assert.Equal({"1;2", 2.5 & ";5", "-3;10"}, zeilen)
        End Using
    End Sub

End Class
