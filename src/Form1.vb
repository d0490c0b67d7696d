Imports ZedGraph
Imports System.Drawing.Printing

Public Class Form1

    Private PrintPreview As New PrintPreviewDialog


    Private ds As DataSet = New DataSet()

    'Das array Xv für x-Werte, Yv für y- Werte
    'Hierbei wird die Nummer 0 nicht in der Rechnung berücksichtigt!
    Private Xv(), Yv() As Double
    Private paar As Integer
    Private A(25) As Double
    Private ppList As PointPairList = New PointPairList()
    Private xAchseMin, xAchseMax As Double

    ' Ressource: .NET-Newsgroup,Withevents mit Handles zuweisen
    Public Sub New()
        InitializeComponent()
        ' Instanz der DataTable-Klasse
        Dim tb As System.Data.DataTable
        Dim dc1 As DataColumn
        Dim dc2 As DataColumn
        ' Tabelle mit Namen bei der Dataset-Tabellensammlung anmelden
        tb = New System.Data.DataTable("Wertepaar")
        ds.Tables.Add(tb)
        ' Spalten der Tabelle anmelden
        dc1 = tb.Columns.Add("x", GetType(Double))
        dc2 = tb.Columns.Add("y", GetType(Double))
        ' Datengridview an die Datenquelle binden
        Me.DataGridView1.DataSource = ds
        Me.DataGridView1.DataMember = ds.Tables(0).TableName
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Tabstopp As Integer = 60
        API.SendMessageRef(RichTextBox1.Handle, 203, 1, Tabstopp)
    End Sub

    Private Sub SaveDialog()
        ' ermittle aktuellen Pfad und haenge Datei an
        Dim Dateiname As String
        Dateiname = clsGlobal.AppPath() + "Daten1.xml"

        ' Neuen savedialog
        Dim SaveFileDialog1 As New SaveFileDialog
        ' verwende Variable zur Vermeidung
        ' mehrerer set-direktiven am Object
        With SaveFileDialog1
            .Title = "Daten in eine XML-Datei speichern"
            .Filter = "XML-Dateien (*.xml)|*.xml|Alle Dateien (*.*)|*.*"
            .FilterIndex = 1
            .FileName = Dateiname               ' Dateiname
            .RestoreDirectory = True
        End With

        ' Datei speichern
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dateiname = SaveFileDialog1.FileName
            ' WriteXml stores the whole DataSet under the table name Wertepaar, so reading such a
            ' file back fills the same bound table.
            ds.WriteXml(Dateiname)
        Else
            ' nichts machen, da Dialog abgebrochen
            Exit Sub
        End If

        ' Object releasen
        SaveFileDialog1 = Nothing

    End Sub

    Private Sub OpenDialog()
        ' Einlesen
        Dim OpenFileDialog1 As New OpenFileDialog
        With OpenFileDialog1
            .Title = "Daten aus einer XML-Datei einlesen"
            .Filter = "XML-Dateien (*.xml)|*.xml|Alle Dateien (*.*)|*.*"
            .FilterIndex = 1
        End With

        ' Datei einlesen
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            ' Vor dem Einlesen DataTable leeren
            ' da XML-Datei den gleichen Ausgangspunkt hat
            ds.Clear()

            ' danach einlesen
            Dim Dateiname As String
            Dateiname = OpenFileDialog1.FileName
            ds.ReadXml(Dateiname)
        Else
            ' nichts machen, da Dialog abgebrochen
            Exit Sub
        End If

        ' Object releasen
        OpenFileDialog1 = Nothing

    End Sub


    'Das DataGridView1 leeren
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ds.Clear()
        RichTextBox1.Text = Nothing
    End Sub

    'Eine Polynomregressionsberechnung starten
    Private Sub btnBerechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBerechnen.Click
        initBerechnung()
    End Sub
    'Methode des Gauss zum Lösen des lin. Gl. systems
    Private Sub Gauss(ByVal n As Integer, ByVal A(,) As Double, ByVal x() As Double)
        Dim i, j, k, r, s As Integer
        Dim Faktor, max As Double
        ' spalte(k) records which unknown now sits in column k. Column swaps reorder the unknowns,
        ' and back substitution writes through spalte so each result lands at its original index.
        Dim spalte(n) As Integer
        Dim skal(n) As Double

        ' wird zu Beginn die Nummer der Spalte als Index eingetragen
        ' werden die Einträge vertauscht, so kann nachvollzogen werden, 
        ' welches x[i] zur Spalte gehört 
        For k = 1 To n
            spalte(k) = k
        Next k

        ' Jede Zeile wird mit dem Kehrwert ihrer Betragssumme skaliert
        For i = 1 To n
            max = 0
            For j = 1 To n
                max = max + Math.Abs(A(i, j))
            Next
            skal(i) = 1 / max
        Next

        ' Die erste Spalte wird mit dem betragsmäßig größten Eintrag der
        ' Zeilen vertauscht

        For j = 1 To (n - 1)
            Faktor = skal(j) * Math.Abs(A(j, j))
            r = j
            s = j

            ' Full pivoting searches the whole remaining submatrix, rows and columns j to n, for
            ' the largest scaled entry. s is its row and r its column.
            For k = j To n
                For i = j To n
                    If skal(k) * Math.Abs(A(k, i)) > Faktor Then
                        s = k
                        r = i
                        Faktor = skal(k) * Math.Abs(A(k, i))
                    End If
                Next i
            Next k


            ' Es wird vertauscht 

            If s <> j Then
                ' Columns left of j in these rows are already zero, so the swap starts at j and
                ' runs through the right-hand side in column n+1.
                For i = j To n + 1
                    max = A(j, i)
                    A(j, i) = A(s, i)
                    A(s, i) = max
                Next i
                max = skal(j)
                skal(j) = skal(s)
                skal(s) = max
            End If
            If r <> j Then
                ' A column swap touches all rows and leaves skal alone, since skal belongs to
                ' rows. spalte follows the swap.
                For k = 1 To n
                    max = A(k, j)
                    A(k, j) = A(k, r)
                    A(k, r) = max
                Next k
                i = spalte(j)
                spalte(j) = spalte(r)
                spalte(r) = i
            End If

            ' Das Gauss'sche Rechteckverfahren: Rechteck werden Nullen erzeugt 

            For k = (j + 1) To n
                Faktor = A(k, j) / A(j, j)
                A(k, j) = 0
                For i = j + 1 To n + 1
                    A(k, i) = A(k, i) - Faktor * A(j, i)
                Next i
            Next k
        Next j

        ' die Lösung wird von unten aufgerollt 

        x(spalte(n)) = A(n, n + 1) / A(n, n)
        For k = (n - 1) To 1 Step -1

            Faktor = A(k, n + 1)
            For i = (k + 1) To n
                Faktor = Faktor - A(k, i) * x(spalte(i))
            Next i
            x(spalte(k)) = Faktor / A(k, k)
        Next k
    End Sub

    ' Die Berechnung, inkl. Aufbau des Gleichungssystems
    Private Sub Berechnung(ByVal paar As Integer, ByVal Pgrad As Integer, ByVal Xv() As Double, ByVal Yv() As Double)
        Dim i, j, k As Integer
        ' The array has room for up to 25 unknowns plus the right-hand side in column k+1. The
        ' degree control allows at most 9, so k is at most 10.
        Dim Array(25, 25) As Double
        Dim faktor, fehlsum As Double
        Dim s As String

        ' null initialisieren
        ' das array Xv für x-Werte, Yv für y- Werte
        ' hierbei wird die Nummer 0 nicht in der Rechnung berücksichtigt!

        k = Pgrad + 1

        For j = 1 To k
            For i = 1 To k + 1
                Array(j, i) = 0
            Next i
        Next j

        Array(1, 1) = paar

        ' This builds the normal equations of the least-squares fit. For each pair, the first
        ' inner loop adds x^1..x^(k-1) to row 1 and x^(i-1)*y to the right-hand side in column
        ' k+1. Row 1, column 1 already holds the count.
        For j = 1 To paar
            Array(1, k + 1) = Array(1, k + 1) + Yv(j)
            faktor = 1
            For i = 2 To k
                faktor = faktor * Xv(j)
                Array(1, i) = Array(1, i) + faktor
                Array(i, k + 1) = Array(i, k + 1) + faktor * Yv(j)
            Next i
            ' faktor continues from x^(k-1), so row i of column k receives x^(k+i-2). These are
            ' the sums up to x^(2k-2), which only the last column needs.
            For i = 2 To k
                faktor = faktor * Xv(j)
                Array(i, k) = Array(i, k) + faktor
            Next i
        Next j

        ' The coefficient matrix is a Hankel matrix: entry (j,i) is the sum of x^(i+j-2), so every
        ' entry left of the last column equals the entry one row up and one column right. Rows
        ' must be filled top-down because row j copies row j-1. For degree 2 (k = 3), row 1 is n,
        ' Σx, Σx² and column 3 holds Σx², Σx³, Σx⁴. The copy then gives row 2 = Σx, Σx², Σx³ and
        ' row 3 = Σx², Σx³, Σx⁴.
        For j = 2 To k
            For i = 1 To (k - 1)
                Array(j, i) = Array((j - 1), (i + 1))
            Next i
        Next j


        ' Gauss changes Array in place and writes the coefficients into the field A, where A(j) is
        ' a(j-1). CreateGraph and Werte read them from there.
        Gauss(k, Array, A)

        s = ""

        'Output
        For j = 1 To k
            If (j = 1) Then s = " Funktionsterm der Kurvenanpassung, " & vbCrLf & " " & NumericUpDown1.Value & "-ten Grades:" & vbCrLf : s = s & " y = " & "a(" & j - 1 & ") = " & A(j) & vbCrLf
            If (j = 2) Then s = s & "     " & "a(" & j - 1 & ") = " & A(j) & " x" & vbCrLf
            If (j > 2) Then s = s & "     " & "a(" & j - 1 & ") = " & A(j) & " x^" & j - 1 & vbCrLf
        Next
        s = s & vbCrLf

        s = s & " Anpassungsqualität:" & vbCrLf
        fehlsum = 0

        ' This evaluates the fitted polynomial at each x by Horner's scheme, starting with the
        ' highest coefficient. fehlsum collects the squared residuals.
        For j = 1 To paar
            faktor = A(k)
            For i = k - 1 To 1 Step -1
                faktor = A(i) + Xv(j) * faktor
            Next i
            fehlsum = fehlsum + System.Math.Pow(Yv(j) - faktor, 2)
            s = s & " y(" & j & ")" & " = " & Yv(j) & vbTab & "  " & "► " & faktor & vbCrLf
        Next
        '
        s = s & vbCrLf & " Mittlere quadratische Abweichung (Sigma):"

        ' The divisor paar - 2 is at least 1 here: the degree control starts at 2, and
        ' initBerechnung requires paar ≥ Pgrad + 1 ≥ 3.
        s = s & vbCrLf & " ς = " & Math.Sqrt(fehlsum / (paar - 2)) & vbCrLf
        '
        RichTextBox1.Text = s

    End Sub


    ' Gibt False zurück, wenn die Berechnung wegen einer Eingabe abgebrochen wurde.
    Private Function initBerechnung() As Boolean
        Dim rowNum As Integer
        Dim zeile As DataRow

        ' Tabelle holen
        Dim tbl As DataTable = ds.Tables("Wertepaar")

        ' Nullpunkt für Zeile
        rowNum = 1

        ' Array leeren
        Xv = Nothing
        ' The arrays get Rows.Count + 1 slots, so the pairs use indices 1..Count. This matches
        ' Berechnung, which skips index 0.
        Xv = New Double(tbl.Rows.Count) {}
        Yv = Nothing
        Yv = New Double(tbl.Rows.Count) {}

        ' Datengridview einlesen und die Werte in die Arrays übernehmen
        For Each zeile In tbl.Rows
            ' Eine leere x- oder y-Zelle ist kein Wertepaar
            If IsDBNull(zeile.Item("x")) OrElse IsDBNull(zeile.Item("y")) Then
                MessageBox.Show("Wertepaar " & rowNum.ToString & " ist unvollständig," & vbCrLf & _
                    "bitte die Eingaben korrigieren!", _
                    "Eingabefehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            Xv(rowNum) = CDbl(zeile.Item("x"))
            Yv(rowNum) = CDbl(zeile.Item("y"))
            rowNum += 1
        Next

        ' Anzahl der Wertepaare
        paar = tbl.Rows.Count

        ' Anzahl der Wertepaare vergleichen
        If paar <= 1 Then
            MessageBox.Show("Zuerst Wertepaare eingeben!", _
                "Eingabefehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Dim Pgrad As Integer = Convert.ToInt32(NumericUpDown1.Value)

        ' A polynomial of degree Pgrad has Pgrad + 1 coefficients, and fewer pairs than that
        ' cannot determine them.
        If paar < (Pgrad + 1) Then
            MessageBox.Show("Polynom " & Pgrad.ToString & " -ten Grades, ist für die" & vbCrLf & _
                "Anzahl der Wertepaare zu hoch," & vbCrLf & _
                "bitte die Eingaben korrigieren!", _
                "Eingabefehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' Starte die Berechnung
        Berechnung(paar, Pgrad, Xv, Yv)
        Return True
    End Function

    ' Eingaben löschen
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        RichTextBox1.Text = Nothing
    End Sub


    ' Eingaben löschen
    Private Sub DataGridView1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseClick
        RichTextBox1.Text = Nothing
    End Sub


    ' Das ganze Prog beenden
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    'Öffnen
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        RichTextBox1.Text = Nothing
        OpenDialog()
    End Sub

    'Speichern
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        SaveDialog()
    End Sub

    'Drucken
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click

        ' Form aufnehmen
        CaptureForm()

        ' Druckbereich prüfen
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized

        ' PrintPreview anzeigen
        If PrintPreviewDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' drucken 
            Try
                PrintPreviewDialog1.ShowDialog()
            Catch
                ' Fehler 
                MessageBox.Show("Fehler beim Drucken", "Fehler")
            End Try
        End If

    End Sub

    ' Hilfe über
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' Ressource: Microsoft Visual Basic.2005 Kochbuch, Kap3 76
        Dim frmAbout As New frmAbout
        frmAbout.Show()
    End Sub

    ' Überwachung der Tabs
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged


        ' Es werden beim Wechsel der Registerseite immer alle TextBoxInhalte durch die entsprechenden Funktionen berechnet und aktualisiert.
        Select Case TabControl1.SelectedIndex
            Case 0 ' Eingabe
                initBerechnung()          ' Berechnung starten


            Case 1 ' Grafik

                If paar > 1 Then
                    If Not initBerechnung() Then Exit Sub      ' Berechnung starten
                    CreateGraph(ZG1)      ' Grafik starten                   
                Else
                    ' Setting SelectedIndex back to 0 raises this event again, which runs case 0
                    ' with its input messages.
                    TabControl1.SelectedIndex = 0
                End If

            Case 2 ' Werte

                If paar > 1 Then
                    If Not initBerechnung() Then Exit Sub      ' Berechnung starten
                    ' CreateGraph must run before Werte, because it sets nviVon and nviMax to the
                    ' plotted x range that Werte uses as its bounds.
                    CreateGraph(ZG1)
                    Werte()
                Else
                    TabControl1.SelectedIndex = 0
                End If


        End Select

    End Sub

    ' Graphik erzeugen
    Private Sub CreateGraph(ByVal zgc As ZedGraphControl)

        ' übergeben und analysieren
        Dim myPane As GraphPane = zgc.GraphPane

        ' Neue curves hinzufügen
        ' vorher löschen
        myPane.CurveList.Clear()

        ' Titel
        myPane.Title.Text = "Polynomregression " & NumericUpDown1.Value & "-ten Grades"
        myPane.XAxis.Title.Text = "x-Achse"
        myPane.YAxis.Title.Text = "y-Achse"

        ' Polynombereich setzen
        myPane.AddCurve("Wertepaare (x,y)", Xv.Skip(1).ToArray, Yv.Skip(1).ToArray, Color.White, SymbolType.Circle).Symbol.Fill = New Fill(Color.Black)

        ' background and fill info
        myPane.Chart.Fill = New Fill(Color.White, Color.LightGoldenrodYellow, 45.0F)
        myPane.Fill = New Fill(Color.White, Color.FromArgb(220, 220, 255), 45.0F)

        ' x und y grid visible setzen
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.YAxis.MajorGrid.IsVisible = True

        ' lineare Achsen setzen
        myPane.XAxis.Type = AxisType.Linear
        myPane.YAxis.Type = AxisType.Linear

        ZG1.IsShowPointValues = True  ' Btn zum Auswerten

        ' graph aktualisieren
        Dim g As Graphics = CreateGraphics()
        ' AxisChange computes the automatic scale from the point curve. Scale.Min and Scale.Max
        ' are read below only after it has run.
        myPane.AxisChange(g)
        g.Dispose()

        ' falls die Kurve vorher befüllt war, dann Liste löschen
        ppList.Clear()

        ' init xAchse Minwert und xAchse Maxwert
        xAchseMin = myPane.XAxis.Scale.Min
        nviVon.NumValue = xAchseMin
        nviVon.Text = xAchseMin.ToString
        xAchseMax = myPane.XAxis.Scale.Max
        nviMax.NumValue = xAchseMax
        nviMax.Text = xAchseMax.ToString

        ' Kurvendefinitionen neu bei den TextBox Werten setzen
        ' Berechnung mit allg Kurvendefinition f(x):
        '
        ' f(x) = a(0) + a(1) x^1 + a(2) x^2 + ... + a(n) x^n
        '
        ' 100 gleiche Schritte über den ganzen Achsenbereich, auch wenn er nur wenige Einheiten umfasst
        For i As Integer = 0 To 100
            Dim x As Double = xAchseMin + i * (xAchseMax - xAchseMin) / 100
            Dim y As Double = 0
            Dim z As Integer = 0

            For z = 0 To System.Convert.ToInt32(NumericUpDown1.Value)
                y += A(z + 1) * x ^ z
            Next
            ppList.Add(x, y)
        Next

        ' Neue Kurve hinzufügen
        Dim myCurve As LineItem = myPane.AddCurve("Näherungskurve", ppList, Color.Blue, SymbolType.None)

        ' Attribut zum glätten der Kurve
        myCurve.Line.IsSmooth = True

        ' Graphic einblenden 
        ZG1.IsShowHScrollBar = True
        ZG1.IsShowVScrollBar = True
        ZG1.IsAutoScrollRange = True
        ZG1.AxisChange()
        ZG1.Invalidate()

    End Sub

    ' Die Api Deklarationen für das Kopieren des Bildschirms
    Private Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long

    ' Konstante, die für das schnelle Kopieren des gesamten Bildes steht
    Const SRCCOPY = 13369376

    ' Grafikvariable anlegen 

    Private memoryImage As Bitmap

    ' Formular aufnehmen und in memoryImage speichern
    Private Sub CaptureForm()

        Dim myGraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        ' The bitmap takes the full window size, while BitBlt copies only the client rectangle,
        ' starting at the top left.
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        Dim dc1 As IntPtr = myGraphics.GetHdc
        Dim dc2 As IntPtr = memoryGraphics.GetHdc
        BitBlt(dc2, 0, 0, ClientRectangle.Width, ClientRectangle.Height, dc1, 0, 0, SRCCOPY)
        ' Both device contexts must be released before their Graphics objects are used again.
        myGraphics.ReleaseHdc(dc1)
        memoryGraphics.ReleaseHdc(dc2)
        memoryGraphics.Dispose()
        myGraphics.Dispose()

    End Sub

    ' Das abgespeicherte Graphicbild drucken und Einschränkungen für Papiergröße und dessen Ausrichtung machen.
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' This draws the bitmap captured by CaptureForm, so CaptureForm must run before the
        ' preview opens. PrintPreviewDialog1 is tied to PrintDocument1 in the designer.
        e.Graphics.DrawImage(memoryImage, 25, 60)
    End Sub

    ' Wertetabelle machen
    ' Die Werte, deren y-Wert berechnet werden soll, übergeben:
    Private Sub Werte()

        ' Tabelle auslesen und Aktualisieren
        With lstWerte

            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .HideSelection = False

            .Columns.Add("x-Werte")
            .Columns.Add("f(x)-Werte")
            .Columns.Item(0).TextAlign = HorizontalAlignment.Left
            .Columns.Item(0).Width = 130

            .Columns.Item(1).TextAlign = HorizontalAlignment.Left
            .Columns.Item(1).Width = 130

            ' Von und bis Werte sowie Schrittweite überprüfen:
            If nviVon.NumValue >= nviMax.NumValue OrElse nviSchrittweite.NumValue <= 0 Then
                MessageBox.Show("Eingaben überprüfen!", _
                       "Eingabefehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            For x As Double = (nviVon.NumValue) To (nviMax.NumValue) Step (nviSchrittweite.NumValue)

                Dim y As Double = 0
                Dim z As Integer = 0

                ' Formel f(x) = a(0) + a(1) x^1 + a(2) x^2 + ... + a(n) x^n mit Schleife 
                Dim listViewItem As New ListViewItem

                With listViewItem
                    .UseItemStyleForSubItems = False
                    .ForeColor = Color.Black
                End With

                ' This is the same polynomial as in CreateGraph, summed from a(0) upward through
                ' A(z+1).
                For z = 0 To System.Convert.ToInt32(NumericUpDown1.Value)
                    y += A(z + 1) * (x ^ z)
                Next

                ' Die Werte in das Listview eintragen
                listViewItem.Text = x.ToString
                listViewItem.SubItems.Add(y.ToString)
                .Items.Add(listViewItem)

            Next

        End With

    End Sub

    ' Werte neu berechnen und Werteliste machen:
    Private Sub btnWerteBerechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWerteBerechnen.Click
        Werte()
    End Sub

    ' Die Werte in der ListView drucken
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Dim strFormName As String = "Wertetabelle"
        Dim strPrinterName As String = Nothing

        ' print-Objekt erzeugen
        Dim print As New clsListviewPrint(Me.lstWerte, strFormName)

        ' start-Formular initialisieren und anzeigen
        Using frm As New frmPrintStart()
            frm.FormularName = "Drucken Wertetabelle"
            frm.PrinterName = strPrinterName
            frm.Copies = 1
            frm.ShowDialog()

            If frm.Cancel = True Then
                Exit Sub
            End If

            ' Print-Eigenschaften setzen vom Startformular uebernehmen
            Application.DoEvents()
            print.Copies = frm.Copies
            print.Preview = frm.Preview
            print.PrinterName = frm.PrinterName

            print.ListviewAlignCenter = True

            ' drucken (startet Printvorgang)
            print.Print(Nothing)
        End Using

        Application.DoEvents()
    End Sub

End Class
