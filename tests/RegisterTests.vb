Imports ZedGraph

' Registerseiten Grafik und Werte
Public Class RegisterTests

    <Fact>
    Public Sub Grafik_ZeigtGenauDieWertepaareUndDieNäherungskurve()
        ' y = x^2 + 1 über einige Einheiten und über weniger als eine Einheit
        For Each paare As Double() In {New Double() {5, 26, 6, 37, 7, 50, 8, 65}, New Double() {2.2, 5.84, 2.4, 6.76, 2.6, 7.76, 2.8, 8.84}}
            Using f As Form1 = NeuesFormular(paare)
                f.btnBerechnen.PerformClick()
                f.TabControl1.SelectedIndex = 1
                Dim punkte As CurveItem = f.ZG1.GraphPane.CurveList("Wertepaare (x,y)")
                ' The point curve must hold exactly the entered pairs in order, compared as text
                ' so values match without a tolerance.
                Assert.Equal(Enumerable.Range(0, 4).Select(Function(i) paare(2 * i) & ";" & paare(2 * i + 1)), Enumerable.Range(0, punkte.NPts).Select(Function(i) punkte.Points(i).X & ";" & punkte.Points(i).Y))

                ' Die Näherungskurve läuft in kleinen Schritten über den ganzen Achsenbereich, der auch in Von und Bis steht
                Dim kurve As CurveItem = f.ZG1.GraphPane.CurveList("Näherungskurve")
                ' A positive lower bound is expected since all x values here are at least 2.2.
                Assert.True(f.nviVon.NumValue > 0)
                Assert.Equal(f.nviVon.NumValue, kurve.Points(0).X, 9)
                Assert.Equal(f.nviMax.NumValue, kurve.Points(kurve.NPts - 1).X, 9)
                For i As Integer = 0 To kurve.NPts - 1
                    ' Steps must be non-negative and at most a fiftieth of the range, so the curve
                    ' has at least 50 segments.
                    If i > 0 Then Assert.InRange(kurve.Points(i).X - kurve.Points(i - 1).X, 0.0, (f.nviMax.NumValue - f.nviVon.NumValue) / 50)
                    ' Each curve point lies on the fitted parabola to six decimals.
                    Assert.Equal(kurve.Points(i).X ^ 2 + 1, kurve.Points(i).Y, 6)
                Next
            End Using
        Next
    End Sub

    <Fact>
    Public Sub Grafik_OhneWertepaare_ZurückZurEingabe()
        Using f As Form1 = NeuesFormular()
            Using antwort As New Antwort(Knopf(DialogResult.OK))
                ' Switching to the graph without pairs raises the message, which Antwort closes
                ' with OK.
                f.TabControl1.SelectedIndex = 1
                Assert.Contains("Zuerst Wertepaare eingeben!", antwort.Texte)
            End Using
            ' Afterwards the control must be back on the input page, index 0.
            Assert.Equal(0, f.TabControl1.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub Werte_ListetFvonXImAchsenbereich()
        Using f As Form1 = WerteFormular()
            Dim von As Double = f.nviVon.NumValue
            ' With step 0.5 and both ends included, a range from 1 to 6 would give 11 rows.
            Assert.Equal((f.nviMax.NumValue - von) / 0.5 + 1, f.lstWerte.Items.Count)
            For i As Integer = 0 To f.lstWerte.Items.Count - 1
                Dim x As Double = Double.Parse(f.lstWerte.Items(i).Text)
                Assert.Equal(von + i * 0.5, x, 9)
                Assert.Equal(x ^ 2 + 1, Double.Parse(f.lstWerte.Items(i).SubItems(1).Text), 6)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Werte_FalscheGrenzenOderSchrittweite_MeldetOhneZeilen()
        Using f As Form1 = WerteFormular()
            ' Two faulty inputs in turn: a step of zero, then Von equal to Max.
            For Each fehler As Action In {Sub() f.nviSchrittweite.NumValue = 0, Sub() f.nviVon.NumValue = f.nviMax.NumValue}
                fehler()
                Using antwort As New Antwort(Knopf(DialogResult.OK))
                    f.btnWerteBerechnen.PerformClick()
                    Assert.Contains("Eingaben überprüfen!", antwort.Texte)
                End Using
                ' A refused calculation leaves the list empty rather than keeping the earlier
                ' rows.
                Assert.Equal(0, f.lstWerte.Items.Count)
                ' The step is reset so the second case fails only on the bounds.
                f.nviSchrittweite.NumValue = 0.5
            Next
        End Using
    End Sub

End Class
