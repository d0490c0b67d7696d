Imports System.Reflection

' Beantwortet das nächste Fenster, das sich öffnet (Meldung oder Dialog), aus dem Test heraus,
' damit kein Test an einem modalen Fenster hängen bleibt.
Friend Class Antwort
    Implements IDisposable

    Private WithEvents m_Timer As New Timer With {.Interval = 50}
    Private ReadOnly m_Aktion As Action(Of Form)
    Private ReadOnly m_Bekannt As List(Of Form)

    ' Titel und Texte (auch die, die Mono in Feldern der Meldungsform hält) des beantworteten Fensters
    Public Titel As String
    Public ReadOnly Texte As New List(Of String)

    Public Sub New(ByVal aktion As Action(Of Form))
        m_Bekannt = Application.OpenForms.Cast(Of Form).ToList
        m_Aktion = aktion
        m_Timer.Start()
    End Sub

    Private Sub m_Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_Timer.Tick
        Dim f As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso Not m_Bekannt.Contains(x))
        If f Is Nothing Then Exit Sub
        m_Timer.Stop()
        Titel = f.Text
        For Each feld As FieldInfo In f.GetType.GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            If feld.FieldType Is GetType(String) Then Texte.Add(CStr(feld.GetValue(f)))
        Next
        m_Aktion(f)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Timer.Dispose()
    End Sub

End Class

Friend Module Hilfen

    ' Form1, wie das Programm es erzeugt, geöffnet und mit Wertepaaren (x1, y1, x2, y2, ...) in der Tabelle "Wertepaar"
    Friend Function NeuesFormular(ByVal ParamArray paare As Double()) As Form1
        Dim f As New Form1
        f.Show()
        Dim tbl As DataTable = Wertepaare(f)
        For i As Integer = 0 To paare.Length - 2 Step 2
            tbl.Rows.Add(paare(i), paare(i + 1))
        Next
        Return f
    End Function

    ' Die an das DataGridView gebundene Tabelle "Wertepaar"
    Friend Function Wertepaare(ByVal f As Form1) As DataTable
        Return CType(f.DataGridView1.DataSource, DataSet).Tables("Wertepaar")
    End Function

    ' Form1 mit den Wertepaaren der Parabel y = x^2 + 1, berechnet und auf der Registerseite Werte
    Friend Function WerteFormular() As Form1
        Dim f As Form1 = NeuesFormular(1, 2, 2, 5, 3, 10, 4, 17)
        f.btnBerechnen.PerformClick()
        f.TabControl1.SelectedIndex = 2
        Return f
    End Function

    ' Antwort für eine Meldung: schließt sie mit dem gegebenen Ergebnis
    Friend Function Knopf(ByVal ergebnis As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = ergebnis
    End Function

    ' Antwort für einen Datei-Dialog von Mono: Dateiname eintragen und Speichern/Öffnen klicken
    Friend Function Datei(ByVal pfad As String) As Action(Of Form)
        Return Sub(f)
                   Dim controls As List(Of Control) = f.Controls.Cast(Of Control).ToList
                   controls.OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = pfad
                   controls.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
               End Sub
    End Function

    ' Koeffizienten a(i) und Sigma aus dem Ergebnisfeld
    Friend Function Koeffizienten(ByVal f As Form1) As Double()
        Return System.Text.RegularExpressions.Regex.Matches(f.RichTextBox1.Text, "a\(\d\) = (\S+)").Cast(Of System.Text.RegularExpressions.Match).Select(Function(m) Double.Parse(m.Groups(1).Value)).ToArray
    End Function

    Friend Function Sigma(ByVal f As Form1) As Double
        Return Double.Parse(System.Text.RegularExpressions.Regex.Match(f.RichTextBox1.Text, "ς = (\S+)").Groups(1).Value)
    End Function

End Module
