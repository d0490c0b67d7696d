' Stand-in für die Steuerelement-Bibliothek NumValueInputLib (numerisches Eingabefeld).
' Die Bibliothek ist nicht verfügbar: diese TextBox bietet nur die Member, die Form1 setzt oder liest.
Imports System.ComponentModel
Imports System.Globalization

Public Class NumValueInput
    Inherits TextBox

    Private ReadOnly m_ToolTip As New System.Windows.Forms.ToolTip
    Private m_ToolTipText As String = ""

    ' Der Zahlenwert; Text, der aus dem Code gesetzt wird, ändert ihn nicht
    Public Property NumValue As Double
    Public Property Decimale As Integer = 2
    Public Property CalculateExact As Boolean = True
    Public Property NegativValue As Boolean = True
    Public Property MinimumValue As Double
    Public Property MaximumValue As Double
    Public Property ErrorColor As Color = Color.Red
    Public Property NegativColor As Color = Color.Red
    Public Property ErrorMsg As String = ""
    Public Property ErrorMsgPart As String = ""
    Public Property ErrorMsgTitle As String = ""
    Public Property ErrorNegativMsg As String = ""
    Public Property ErrorMinMaxMsg As String = ""

    Public Property ToolTip() As String
        Get
            Return m_ToolTipText
        End Get
        Set(ByVal value As String)
            m_ToolTipText = value
            m_ToolTip.SetToolTip(Me, value)
        End Set
    End Property

    ' Beim Verlassen des Feldes den Text als Zahl der aktuellen Kultur übernehmen
    Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
        MyBase.OnValidating(e)
        Dim wert As Double
        Dim fehler As String = Nothing

        If Not Double.TryParse(Text, NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, wert) Then
            fehler = ErrorMsg
        ElseIf wert < 0 AndAlso Not NegativValue Then
            fehler = ErrorNegativMsg
        ElseIf MaximumValue > MinimumValue AndAlso (wert < MinimumValue OrElse wert > MaximumValue) Then
            fehler = ErrorMinMaxMsg
        End If

        If fehler IsNot Nothing Then
            ForeColor = ErrorColor
            ' Ja setzt die Eingabe auf 0, Nein lässt den Fokus im Feld
            If MessageBox.Show(fehler & vbCrLf & ErrorMsgPart, ErrorMsgTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Error) <> DialogResult.Yes Then
                e.Cancel = True
                Exit Sub
            End If
            wert = 0
        End If

        If Not CalculateExact Then wert = Math.Round(wert, Decimale)
        NumValue = wert
        Text = wert.ToString("F" & Decimale, CultureInfo.CurrentCulture)
        ForeColor = If(wert < 0, NegativColor, SystemColors.WindowText)
    End Sub

End Class
