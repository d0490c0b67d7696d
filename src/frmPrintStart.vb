' Runs a print start dialog where the user picks a printer and a copy count from 1 to 9, then
' chooses print, preview or cancel. The caller may preset PrinterName and Copies. These presets
' are only stored in fields and applied when Load runs FillCombos, so they must be set before the
' form is shown. Each button sets its flag and closes the form; the caller then reads Print,
' Preview, Cancel, PrinterName, Copies and PrinterDefaultSet.
Option Compare Text

Public Class frmPrintStart
    Private m_Print As Boolean = False
    Private m_Preview As Boolean = False
    ''' <summary>
    ''' Starts True so that closing the form in any way other than Print or Preview counts as
    ''' cancelled.
    ''' </summary>
    Private m_Cancel As Boolean = True
    Private m_Printername As String = Nothing   ' Name kann vorgegeben werden, dann wird dieser Drucker vorgewählt
    Private m_Copies As Integer = 1             ' optionale Kopienvorgabe

#Region "Property's"

    Public Property FormularName() As String
        Get
            Return Me.Text
        End Get
        Set(ByVal value As String)
            Me.Text = value
        End Set
    End Property

    Public ReadOnly Property Print() As Boolean
        Get
            Return m_Print
        End Get
    End Property
    Public ReadOnly Property Preview() As Boolean
        Get
            Return m_Preview
        End Get
    End Property
    Public ReadOnly Property Cancel() As Boolean
        Get
            Return m_Cancel
        End Get
    End Property
    ''' <summary>
    ''' The getter returns the combo box text, not m_Printername, so after the dialog it gives the
    ''' user's final choice.
    ''' </summary>
    Public Property PrinterName() As String
        Get
            Return cboPrinters.Text
        End Get
        Set(ByVal value As String)
            m_Printername = value
        End Set
    End Property
    Public ReadOnly Property PrinterDefaultSet() As Boolean
        Get
            Return chkDefault.Checked
        End Get
    End Property
    ''' <summary>
    ''' As with PrinterName, the getter parses the selected combo entry while the setter only stores
    ''' the preset.
    ''' </summary>
    Public Property Copies() As Integer
        Get
            Return Convert.ToInt32(cboCopies.Text)
        End Get
        Set(ByVal value As Integer)
            m_Copies = value
        End Set
    End Property


#End Region

    Private Sub frmPrintStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCombos()
    End Sub

#Region "Button Events"
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        m_Cancel = True
        Me.Close()
    End Sub
    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        m_Preview = True
        m_Cancel = False
        Me.Close()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        m_Print = True
        m_Cancel = False
        Me.Close()
    End Sub
#End Region

#Region "Hilfsmethoden"
    Private Sub FillCombos()
        ' Drucker wählen in ComboBox eintragen
        Dim aktueller As New System.Drawing.Printing.PrinterSettings
        For Each drucker As String In Printing.PrinterSettings.InstalledPrinters
            cboPrinters.Items.Add(drucker)
            ' Under Option Compare Text this match ignores case; it preselects the default printer
            ' unless a preset overrides it below.
            If drucker = aktueller.PrinterName Then
                cboPrinters.SelectedIndex = cboPrinters.Items.Count - 1
            End If
        Next
        ' fall m_Printername um Drucker zu wählen gefüllt wurde, ist dieser hier beim Ausdruck auszuwählen
        If m_Printername <> Nothing Then
            For i As Integer = 0 To cboPrinters.Items.Count - 1
                If m_Printername.ToLower = cboPrinters.Items.Item(i).ToString.ToLower Then
                    cboPrinters.SelectedIndex = i
                    Exit For
                End If
            Next
        End If

        ' Kopienanzahl aus m_Copies setzen
        For i As Integer = 1 To 9
            cboCopies.Items.Add(i.ToString)
        Next
        cboCopies.SelectedIndex = 0
        ' A preset outside 1 to 9 keeps the first entry, one copy; a preset of 3 selects index 2,
        ' the entry "3".
        If m_Copies <= 9 And m_Copies > 0 Then
            cboCopies.SelectedIndex = m_Copies - 1
        End If
    End Sub
#End Region

End Class
