Imports System.Drawing.Printing

' Druckt eine ListView: Formularname als Überschrift, Spaltenköpfe und Zeilen in den Spaltenbreiten
Public Class clsListviewPrint
    Private m_ListView As ListView
    Private m_FormName As String
    Private m_Copies As Integer = 1
    Private m_Preview As Boolean = False
    Private m_PrinterName As String = Nothing   ' leer: Standarddrucker
    Private m_AlignCenter As Boolean = False
    Private m_Font As Font
    Private m_Zeile As Integer                  ' nächste zu druckende Zeile

    Public Sub New(ByVal lv As ListView, ByVal FormName As String)
        m_ListView = lv
        m_FormName = FormName
    End Sub

#Region "Property's"

    Public Property Copies() As Integer
        Get
            Return m_Copies
        End Get
        Set(ByVal value As Integer)
            m_Copies = value
        End Set
    End Property
    Public Property Preview() As Boolean
        Get
            Return m_Preview
        End Get
        Set(ByVal value As Boolean)
            m_Preview = value
        End Set
    End Property
    Public Property PrinterName() As String
        Get
            Return m_PrinterName
        End Get
        Set(ByVal value As String)
            m_PrinterName = value
        End Set
    End Property
    Public Property ListviewAlignCenter() As Boolean
        Get
            Return m_AlignCenter
        End Get
        Set(ByVal value As Boolean)
            m_AlignCenter = value
        End Set
    End Property

#End Region

    ' Drucken oder Vorschau; ohne Schrift (Nothing) gilt die Schrift der ListView
    Public Sub Print(ByVal DruckFont As Font)
        m_Font = If(DruckFont, m_ListView.Font)
        Using doc As New PrintDocument
            If Not String.IsNullOrEmpty(m_PrinterName) Then doc.PrinterSettings.PrinterName = m_PrinterName
            doc.PrinterSettings.Copies = CShort(m_Copies)
            doc.DocumentName = m_FormName
            AddHandler doc.BeginPrint, AddressOf DruckStart
            AddHandler doc.PrintPage, AddressOf DruckSeite
            If m_Preview Then
                Using dlg As New PrintPreviewDialog
                    dlg.Document = doc
                    dlg.ShowDialog()
                End Using
            Else
                doc.Print()
            End If
        End Using
    End Sub

    ' Jeder Durchlauf (Vorschau oder Druck) beginnt mit der ersten Zeile
    Private Sub DruckStart(ByVal sender As Object, ByVal e As PrintEventArgs)
        m_Zeile = 0
    End Sub

    Private Sub DruckSeite(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        ' Monos Druckergrafik setzt Text in Punkten, Linien in der Seiteneinheit (in Rechtecken gar keinen Text):
        ' auf dem Drucker in Punkten zeichnen, auf 1/100 Zoll skaliert wie in der Vorschau (Mono behält die Grafik über die Seiten)
        If Not m_Preview Then
            g.PageUnit = GraphicsUnit.Point
            g.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
        End If
        Dim rand As Rectangle = e.MarginBounds
        Dim hoehe As Single = m_Font.GetHeight(100)    ' Zeilenhöhe in 1/100 Zoll
        Dim breite As Integer = 0
        For Each spalte As ColumnHeader In m_ListView.Columns
            breite += spalte.Width
        Next
        Dim links As Single = rand.Left
        If m_AlignCenter Then links += (rand.Width - breite) / 2.0F
        Dim y As Single = rand.Top

        ' Überschrift und Spaltenköpfe
        Using kopf As New Font(m_Font.FontFamily, m_Font.Size * 1.5F, FontStyle.Bold)
            g.DrawString(m_FormName, kopf, Brushes.Black, links, y)
            y += kopf.GetHeight(100) * 1.5F
        End Using
        Using fett As New Font(m_Font, FontStyle.Bold)
            DruckZeile(g, fett, links, y, hoehe, m_ListView.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text).ToList)
        End Using
        y += hoehe
        g.DrawLine(Pens.Black, links, y, links + breite, y)

        ' Zeilen, solange die Seite reicht
        Do While m_Zeile < m_ListView.Items.Count AndAlso y + hoehe <= rand.Bottom
            Dim texte = m_ListView.Items(m_Zeile).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToList
            DruckZeile(g, m_Font, links, y, hoehe, texte)
            y += hoehe
            m_Zeile += 1
        Loop
        e.HasMorePages = m_Zeile < m_ListView.Items.Count
    End Sub

    ' Texte einer Zeile in den Spaltenbreiten ausgeben
    Private Sub DruckZeile(ByVal g As Graphics, ByVal f As Font, ByVal links As Single, ByVal y As Single, ByVal hoehe As Single, ByVal texte As IList(Of String))
        For i As Integer = 0 To Math.Min(texte.Count, m_ListView.Columns.Count) - 1
            g.DrawString(texte(i), f, Brushes.Black, New RectangleF(links, y, m_ListView.Columns(i).Width, hoehe))
            links += m_ListView.Columns(i).Width
        Next
    End Sub

End Class
