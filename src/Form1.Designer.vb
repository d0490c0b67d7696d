<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnBerechnen = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbln = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.ZG1 = New ZedGraph.ZedGraphControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.lstWerte = New System.Windows.Forms.ListView
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnWerteBerechnen = New System.Windows.Forms.Button
        Me.nviSchrittweite = New NumValueInputLib.NumValueInput
        Me.nviMax = New NumValueInputLib.NumValueInput
        Me.nviVon = New NumValueInputLib.NumValueInput
        Me.lblSchrittweite = New System.Windows.Forms.Label
        Me.txtBis = New System.Windows.Forms.Label
        Me.txtVon = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.ToolStripExit = New System.Windows.Forms.ToolStripButton
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(3, 39)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(728, 448)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.RichTextBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(720, 422)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Eingabe"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.AcceptsTab = True
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RichTextBox1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(277, 66)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(437, 349)
        Me.RichTextBox1.TabIndex = 4
        Me.RichTextBox1.Text = ""
        Me.ToolTip1.SetToolTip(Me.RichTextBox1, "Ergebnisanzeige")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnBerechnen)
        Me.GroupBox4.Controls.Add(Me.btnClear)
        Me.GroupBox4.Location = New System.Drawing.Point(277, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(94, 54)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        '
        'btnBerechnen
        '
        Me.btnBerechnen.Image = My.Resources.Resources._36_OK_32x32
        Me.btnBerechnen.Location = New System.Drawing.Point(50, 10)
        Me.btnBerechnen.Name = "btnBerechnen"
        Me.btnBerechnen.Size = New System.Drawing.Size(38, 38)
        Me.btnBerechnen.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.btnBerechnen, "Polynom-Berechnung starten")
        Me.btnBerechnen.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Image = My.Resources.Resources.Clear_16x16
        Me.btnClear.Location = New System.Drawing.Point(6, 10)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(38, 38)
        Me.btnClear.TabIndex = 8
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnClear, "Wertepaare löschen")
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DataGridView1)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(265, 410)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Wertepaare"
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(10, 17)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(244, 387)
        Me.DataGridView1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.DataGridView1, "Wertepaare")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(377, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(238, 54)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Funktionsterm der Polynomregression"
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "Funktionsterm der Polynomregression")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(230, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "y  =  a(0) + a(1)²  + a(2)³ + . . . + a(n)  x^n"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbln)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox1.Location = New System.Drawing.Point(621, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(93, 54)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "n-ten Grades"
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "Polygongrad einstellen")
        '
        'lbln
        '
        Me.lbln.AutoSize = True
        Me.lbln.Location = New System.Drawing.Point(6, 21)
        Me.lbln.Name = "lbln"
        Me.lbln.Size = New System.Drawing.Size(22, 13)
        Me.lbln.TabIndex = 1
        Me.lbln.Text = "n ="
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(34, 19)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(47, 20)
        Me.NumericUpDown1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.NumericUpDown1, "Polygongrad einstellen")
        Me.NumericUpDown1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ZG1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(720, 422)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Grafik"
        Me.ToolTip1.SetToolTip(Me.TabPage2, "Grafik")
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ZG1
        '
        Me.ZG1.Location = New System.Drawing.Point(6, 6)
        Me.ZG1.Name = "ZG1"
        Me.ZG1.ScrollGrace = 0
        Me.ZG1.ScrollMaxX = 0
        Me.ZG1.ScrollMaxY = 0
        Me.ZG1.ScrollMaxY2 = 0
        Me.ZG1.ScrollMinX = 0
        Me.ZG1.ScrollMinY = 0
        Me.ZG1.ScrollMinY2 = 0
        Me.ZG1.Size = New System.Drawing.Size(707, 410)
        Me.ZG1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lstWerte)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(720, 422)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Werte"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lstWerte
        '
        Me.lstWerte.Location = New System.Drawing.Point(5, 83)
        Me.lstWerte.Name = "lstWerte"
        Me.lstWerte.Size = New System.Drawing.Size(708, 332)
        Me.lstWerte.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.lstWerte, "Werteliste")
        Me.lstWerte.UseCompatibleStateImageBehavior = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnPrint)
        Me.GroupBox5.Controls.Add(Me.btnWerteBerechnen)
        Me.GroupBox5.Controls.Add(Me.nviSchrittweite)
        Me.GroupBox5.Controls.Add(Me.nviMax)
        Me.GroupBox5.Controls.Add(Me.nviVon)
        Me.GroupBox5.Controls.Add(Me.lblSchrittweite)
        Me.GroupBox5.Controls.Add(Me.txtBis)
        Me.GroupBox5.Controls.Add(Me.txtVon)
        Me.GroupBox5.Location = New System.Drawing.Point(5, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(708, 65)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Werteliste"
        '
        'btnPrint
        '
        Me.btnPrint.Image = My.Resources.Resources._34_Print_32x32
        Me.btnPrint.Location = New System.Drawing.Point(655, 16)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(38, 38)
        Me.btnPrint.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.btnPrint, "Werteliste drucken")
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnWerteBerechnen
        '
        Me.btnWerteBerechnen.Image = My.Resources.Resources._36_OK_32x32
        Me.btnWerteBerechnen.Location = New System.Drawing.Point(596, 16)
        Me.btnWerteBerechnen.Name = "btnWerteBerechnen"
        Me.btnWerteBerechnen.Size = New System.Drawing.Size(38, 38)
        Me.btnWerteBerechnen.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.btnWerteBerechnen, "Werteliste erneut berechnen")
        Me.btnWerteBerechnen.UseVisualStyleBackColor = True
        '
        'nviSchrittweite
        '
        Me.nviSchrittweite.CalculateExact = True
        Me.nviSchrittweite.Decimale = 2
        Me.nviSchrittweite.ErrorColor = System.Drawing.Color.Red
        Me.nviSchrittweite.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.nviSchrittweite.ErrorMsg = "Nur numerische Eingaben!"
        Me.nviSchrittweite.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.nviSchrittweite.ErrorMsgTitle = "Eingabefehler"
        Me.nviSchrittweite.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.nviSchrittweite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nviSchrittweite.Location = New System.Drawing.Point(388, 32)
        Me.nviSchrittweite.MaximumValue = 0
        Me.nviSchrittweite.MinimumValue = 0
        Me.nviSchrittweite.Name = "nviSchrittweite"
        Me.nviSchrittweite.NegativColor = System.Drawing.Color.Red
        Me.nviSchrittweite.NegativValue = True
        Me.nviSchrittweite.NumValue = 0.5
        Me.nviSchrittweite.Size = New System.Drawing.Size(72, 22)
        Me.nviSchrittweite.TabIndex = 5
        Me.nviSchrittweite.Text = "0,5"
        Me.nviSchrittweite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nviSchrittweite.ToolTip = "Nur numerische Eingaben"
        '
        'nviMax
        '
        Me.nviMax.CalculateExact = True
        Me.nviMax.Decimale = 2
        Me.nviMax.ErrorColor = System.Drawing.Color.Red
        Me.nviMax.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.nviMax.ErrorMsg = "Nur numerische Eingaben!"
        Me.nviMax.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.nviMax.ErrorMsgTitle = "Eingabefehler"
        Me.nviMax.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.nviMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nviMax.Location = New System.Drawing.Point(194, 32)
        Me.nviMax.MaximumValue = 0
        Me.nviMax.MinimumValue = 0
        Me.nviMax.Name = "nviMax"
        Me.nviMax.NegativColor = System.Drawing.Color.Red
        Me.nviMax.NegativValue = True
        Me.nviMax.NumValue = 0
        Me.nviMax.Size = New System.Drawing.Size(72, 22)
        Me.nviMax.TabIndex = 4
        Me.nviMax.Text = "0"
        Me.nviMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nviMax.ToolTip = "Nur numerische Eingaben"
        '
        'nviVon
        '
        Me.nviVon.CalculateExact = True
        Me.nviVon.Decimale = 2
        Me.nviVon.ErrorColor = System.Drawing.Color.Red
        Me.nviVon.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.nviVon.ErrorMsg = "Nur numerische Eingaben!"
        Me.nviVon.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.nviVon.ErrorMsgTitle = "Eingabefehler"
        Me.nviVon.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.nviVon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nviVon.Location = New System.Drawing.Point(9, 32)
        Me.nviVon.MaximumValue = 0
        Me.nviVon.MinimumValue = 0
        Me.nviVon.Name = "nviVon"
        Me.nviVon.NegativColor = System.Drawing.Color.Red
        Me.nviVon.NegativValue = True
        Me.nviVon.NumValue = 0
        Me.nviVon.Size = New System.Drawing.Size(72, 22)
        Me.nviVon.TabIndex = 3
        Me.nviVon.Text = "0"
        Me.nviVon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nviVon.ToolTip = "Nur numerische Eingaben"
        '
        'lblSchrittweite
        '
        Me.lblSchrittweite.AutoSize = True
        Me.lblSchrittweite.Location = New System.Drawing.Point(385, 16)
        Me.lblSchrittweite.Name = "lblSchrittweite"
        Me.lblSchrittweite.Size = New System.Drawing.Size(76, 13)
        Me.lblSchrittweite.TabIndex = 2
        Me.lblSchrittweite.Text = "Schrittweite (x)"
        '
        'txtBis
        '
        Me.txtBis.AutoSize = True
        Me.txtBis.Location = New System.Drawing.Point(191, 16)
        Me.txtBis.Name = "txtBis"
        Me.txtBis.Size = New System.Drawing.Size(34, 13)
        Me.txtBis.TabIndex = 1
        Me.txtBis.Text = "(x) bis"
        '
        'txtVon
        '
        Me.txtVon.AutoSize = True
        Me.txtVon.Location = New System.Drawing.Point(6, 16)
        Me.txtVon.Name = "txtVon"
        Me.txtVon.Size = New System.Drawing.Size(39, 13)
        Me.txtVon.TabIndex = 0
        Me.txtVon.Text = "(x) von"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator2, Me.ToolStripButton4, Me.ToolStripSeparator3, Me.ToolStripButton5, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(732, 39)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources._31_End_32x32
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "Programm beenden"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources._32_Open_32x32
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.ToolTipText = "Daten laden"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources._33_Save_32x32
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.ToolTipText = "Daten speichern"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources._34_Print_32x32
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton4.Text = "Drucken"
        Me.ToolStripButton4.ToolTipText = "Formular drucken"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = My.Resources.Resources._35_Help_32x32
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton5.Text = "ToolStripButton5"
        Me.ToolStripButton5.ToolTipText = "Information"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 39)
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'ToolStripExit
        '
        Me.ToolStripExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripExit.Image = CType(resources.GetObject("ToolStripExit.Image"), System.Drawing.Image)
        Me.ToolStripExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripExit.Name = "ToolStripExit"
        Me.ToolStripExit.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripExit.Text = "ToolStripButton1"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(732, 488)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "Polynomregression n-ten Grades, Methode der kleinsten Quadrate"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbln As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ZG1 As ZedGraph.ZedGraphControl
    Friend WithEvents btnBerechnen As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents nviVon As NumValueInputLib.NumValueInput
    Friend WithEvents lblSchrittweite As System.Windows.Forms.Label
    Friend WithEvents txtBis As System.Windows.Forms.Label
    Friend WithEvents txtVon As System.Windows.Forms.Label
    Friend WithEvents nviSchrittweite As NumValueInputLib.NumValueInput
    Friend WithEvents nviMax As NumValueInputLib.NumValueInput
    Friend WithEvents btnWerteBerechnen As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents lstWerte As System.Windows.Forms.ListView

End Class
