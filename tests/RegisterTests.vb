Imports ZedGraph

' Registerseiten Grafik und Werte
Public Class RegisterTests

    <Fact>
    Public Sub Grafik_ZeigtGenauDieWertepaareUndDieNäherungskurve()
        Using f As Form1 = NeuesFormular(5, 26, 6, 37, 7, 50, 8, 65)
            f.btnBerechnen.PerformClick()
            f.TabControl1.SelectedIndex = 1
            Dim punkte As CurveItem = f.ZG1.GraphPane.CurveList("Wertepaare (x,y)")
            Assert.Equal({"5;26", "6;37", "7;50", "8;65"}, Enumerable.Range(0, punkte.NPts).Select(Function(i) punkte.Points(i).X & ";" & punkte.Points(i).Y))

            ' Die Näherungskurve liegt an den ganzen x des Achsenbereichs, der auch in Von und Bis steht
            Dim kurve As CurveItem = f.ZG1.GraphPane.CurveList("Näherungskurve")
            Assert.True(f.nviVon.NumValue > 0)
            Assert.Equal(CInt(f.nviVon.NumValue), kurve.Points(0).X)
            Assert.Equal(CInt(f.nviMax.NumValue), kurve.Points(kurve.NPts - 1).X)
            Assert.Equal(kurve.Points(kurve.NPts - 1).X - kurve.Points(0).X + 1, kurve.NPts)
            For i As Integer = 0 To kurve.NPts - 1
                Assert.Equal(kurve.Points(i).X ^ 2 + 1, kurve.Points(i).Y, 6)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Grafik_OhneWertepaare_ZurückZurEingabe()
        Using f As Form1 = NeuesFormular()
            Using antwort As New Antwort(Knopf(DialogResult.OK))
                f.TabControl1.SelectedIndex = 1
                Assert.Contains("Zuerst Wertepaare eingeben!", antwort.Texte)
            End Using
            Assert.Equal(0, f.TabControl1.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub Werte_ListetFvonXImAchsenbereich()
        Using f As Form1 = WerteFormular()
            Dim von As Double = f.nviVon.NumValue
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
            For Each fehler As Action In {Sub() f.nviSchrittweite.NumValue = 0, Sub() f.nviVon.NumValue = f.nviMax.NumValue}
                fehler()
                Using antwort As New Antwort(Knopf(DialogResult.OK))
                    f.btnWerteBerechnen.PerformClick()
                    Assert.Contains("Eingaben überprüfen!", antwort.Texte)
                End Using
                Assert.Equal(0, f.lstWerte.Items.Count)
                f.nviSchrittweite.NumValue = 0.5
            Next
        End Using
    End Sub

End Class
