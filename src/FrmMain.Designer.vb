<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla utilizzando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.GrdFont = New System.Windows.Forms.DataGridView()
        Me.NomeFont = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MnuFamiglie = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdPreferiti = New System.Windows.Forms.Button()
        Me.cmdAggiungiFamiglia = New System.Windows.Forms.Button()
        Me.SStrInfo = New System.Windows.Forms.StatusStrip()
        Me.lblInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblInfo2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PrBarAvanzamento = New System.Windows.Forms.ToolStripProgressBar()
        Me.GrdFamiglia = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GbMostra = New System.Windows.Forms.GroupBox()
        Me.cmbFamiglie = New System.Windows.Forms.ComboBox()
        Me.chkPreferiti = New System.Windows.Forms.RadioButton()
        Me.chkFamiglia = New System.Windows.Forms.RadioButton()
        Me.chkTutti = New System.Windows.Forms.RadioButton()
        Me.cmdNuovaFamiglia = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkSottolineato = New System.Windows.Forms.CheckBox()
        Me.chkGrassetto = New System.Windows.Forms.CheckBox()
        Me.nudDimensioneFont = New System.Windows.Forms.NumericUpDown()
        Me.lblColoreSfondo = New System.Windows.Forms.Label()
        Me.lblColoreFont = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkCorsivo = New System.Windows.Forms.CheckBox()
        Me.chkAdatta = New System.Windows.Forms.CheckBox()
        Me.GbEsempi = New System.Windows.Forms.GroupBox()
        Me.pnlEsempio6 = New System.Windows.Forms.Panel()
        Me.PictBloccaEsempio6 = New System.Windows.Forms.PictureBox()
        Me.cmdChiudiEsempio6 = New System.Windows.Forms.Button()
        Me.lblEsempio6 = New System.Windows.Forms.Label()
        Me.lblNomeFonteEsempio6 = New System.Windows.Forms.Label()
        Me.TxtEsempio = New System.Windows.Forms.TextBox()
        Me.MnuTestoEsempio = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuTuttoMaiuscolo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuTuttoMinuscolo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuTutteInizialiMaiuscole = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInvertiMaiuscoleMinuscole = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlEsempio5 = New System.Windows.Forms.Panel()
        Me.PictBloccaEsempio5 = New System.Windows.Forms.PictureBox()
        Me.cmdChiudiEsempio5 = New System.Windows.Forms.Button()
        Me.lblEsempio5 = New System.Windows.Forms.Label()
        Me.lblNomeFonteEsempio5 = New System.Windows.Forms.Label()
        Me.pnlEsempio4 = New System.Windows.Forms.Panel()
        Me.PictBloccaEsempio4 = New System.Windows.Forms.PictureBox()
        Me.cmdChiudiEsempio4 = New System.Windows.Forms.Button()
        Me.lblEsempio4 = New System.Windows.Forms.Label()
        Me.lblNomeFonteEsempio4 = New System.Windows.Forms.Label()
        Me.pnlEsempio3 = New System.Windows.Forms.Panel()
        Me.PictBloccaEsempio3 = New System.Windows.Forms.PictureBox()
        Me.cmdChiudiEsempio3 = New System.Windows.Forms.Button()
        Me.lblEsempio3 = New System.Windows.Forms.Label()
        Me.lblNomeFonteEsempio3 = New System.Windows.Forms.Label()
        Me.cmdChiudiEsempi = New System.Windows.Forms.Button()
        Me.pnlEsempio2 = New System.Windows.Forms.Panel()
        Me.PictBloccaEsempio2 = New System.Windows.Forms.PictureBox()
        Me.cmdChiudiEsempio2 = New System.Windows.Forms.Button()
        Me.lblEsempio2 = New System.Windows.Forms.Label()
        Me.lblNomeFonteEsempio2 = New System.Windows.Forms.Label()
        Me.pnlEsempio1 = New System.Windows.Forms.Panel()
        Me.PictBloccaEsempio1 = New System.Windows.Forms.PictureBox()
        Me.cmdChiudiEsempio1 = New System.Windows.Forms.Button()
        Me.lblEsempio1 = New System.Windows.Forms.Label()
        Me.lblNomeFonteEsempio1 = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.cmdMostraMappaCaratteri = New System.Windows.Forms.Button()
        Me.ToolTipLblEsempi = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabGriglia = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TxtCercaFont = New System.Windows.Forms.TextBox()
        Me.CmdCerca = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbtnTestoEsempio = New System.Windows.Forms.RadioButton()
        Me.rbtnNomeFont = New System.Windows.Forms.RadioButton()
        Me.BgwCaricaElencoFont = New System.ComponentModel.BackgroundWorker()
        CType(Me.GrdFont, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnuFamiglie.SuspendLayout()
        Me.SStrInfo.SuspendLayout()
        CType(Me.GrdFamiglia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbMostra.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudDimensioneFont, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbEsempi.SuspendLayout()
        Me.pnlEsempio6.SuspendLayout()
        CType(Me.PictBloccaEsempio6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnuTestoEsempio.SuspendLayout()
        Me.pnlEsempio5.SuspendLayout()
        CType(Me.PictBloccaEsempio5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEsempio4.SuspendLayout()
        CType(Me.PictBloccaEsempio4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEsempio3.SuspendLayout()
        CType(Me.PictBloccaEsempio3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEsempio2.SuspendLayout()
        CType(Me.PictBloccaEsempio2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEsempio1.SuspendLayout()
        CType(Me.PictBloccaEsempio1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabGriglia.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrdFont
        '
        Me.GrdFont.AllowUserToAddRows = False
        Me.GrdFont.AllowUserToDeleteRows = False
        Me.GrdFont.AllowUserToResizeColumns = False
        Me.GrdFont.AllowUserToResizeRows = False
        Me.GrdFont.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.GrdFont.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdFont.ColumnHeadersVisible = False
        Me.GrdFont.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NomeFont})
        Me.GrdFont.ContextMenuStrip = Me.MnuFamiglie
        Me.GrdFont.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.GrdFont.Location = New System.Drawing.Point(12, 105)
        Me.GrdFont.MultiSelect = False
        Me.GrdFont.Name = "GrdFont"
        Me.GrdFont.ReadOnly = True
        Me.GrdFont.RowHeadersVisible = False
        Me.GrdFont.RowTemplate.Height = 25
        Me.GrdFont.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrdFont.Size = New System.Drawing.Size(456, 687)
        Me.GrdFont.TabIndex = 0
        '
        'NomeFont
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.NomeFont.DefaultCellStyle = DataGridViewCellStyle3
        Me.NomeFont.HeaderText = "Nome Font"
        Me.NomeFont.MinimumWidth = 200
        Me.NomeFont.Name = "NomeFont"
        Me.NomeFont.ReadOnly = True
        Me.NomeFont.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NomeFont.Width = 200
        '
        'MnuFamiglie
        '
        Me.MnuFamiglie.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripSeparator1})
        Me.MnuFamiglie.Name = "MnuFamiglie"
        Me.MnuFamiglie.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MnuFamiglie.Size = New System.Drawing.Size(116, 32)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(115, 22)
        Me.ToolStripMenuItem1.Text = "Preferiti"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(112, 6)
        '
        'cmdPreferiti
        '
        Me.cmdPreferiti.AutoSize = True
        Me.cmdPreferiti.Enabled = False
        Me.cmdPreferiti.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPreferiti.Location = New System.Drawing.Point(12, 803)
        Me.cmdPreferiti.Name = "cmdPreferiti"
        Me.cmdPreferiti.Size = New System.Drawing.Size(126, 36)
        Me.cmdPreferiti.TabIndex = 3
        Me.cmdPreferiti.Text = "Aggiungi a preferiti"
        Me.cmdPreferiti.UseVisualStyleBackColor = True
        '
        'cmdAggiungiFamiglia
        '
        Me.cmdAggiungiFamiglia.AutoSize = True
        Me.cmdAggiungiFamiglia.ContextMenuStrip = Me.MnuFamiglie
        Me.cmdAggiungiFamiglia.Enabled = False
        Me.cmdAggiungiFamiglia.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAggiungiFamiglia.Location = New System.Drawing.Point(341, 803)
        Me.cmdAggiungiFamiglia.Name = "cmdAggiungiFamiglia"
        Me.cmdAggiungiFamiglia.Size = New System.Drawing.Size(128, 36)
        Me.cmdAggiungiFamiglia.TabIndex = 4
        Me.cmdAggiungiFamiglia.Text = "Aggiungi a famiglia"
        Me.cmdAggiungiFamiglia.UseVisualStyleBackColor = True
        '
        'SStrInfo
        '
        Me.SStrInfo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblInfo, Me.lblInfo2, Me.PrBarAvanzamento})
        Me.SStrInfo.Location = New System.Drawing.Point(0, 842)
        Me.SStrInfo.Name = "SStrInfo"
        Me.SStrInfo.Size = New System.Drawing.Size(1283, 29)
        Me.SStrInfo.SizingGrip = False
        Me.SStrInfo.TabIndex = 5
        Me.SStrInfo.Text = "StatusStrip1"
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = False
        Me.lblInfo.BackColor = System.Drawing.Color.Yellow
        Me.lblInfo.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(470, 24)
        '
        'lblInfo2
        '
        Me.lblInfo2.BackColor = System.Drawing.Color.Yellow
        Me.lblInfo2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.lblInfo2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo2.Name = "lblInfo2"
        Me.lblInfo2.Size = New System.Drawing.Size(798, 24)
        Me.lblInfo2.Spring = True
        '
        'PrBarAvanzamento
        '
        Me.PrBarAvanzamento.ForeColor = System.Drawing.Color.Blue
        Me.PrBarAvanzamento.Name = "PrBarAvanzamento"
        Me.PrBarAvanzamento.Size = New System.Drawing.Size(250, 23)
        Me.PrBarAvanzamento.Step = 1
        Me.PrBarAvanzamento.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PrBarAvanzamento.Visible = False
        '
        'GrdFamiglia
        '
        Me.GrdFamiglia.AllowUserToAddRows = False
        Me.GrdFamiglia.AllowUserToDeleteRows = False
        Me.GrdFamiglia.AllowUserToResizeColumns = False
        Me.GrdFamiglia.AllowUserToResizeRows = False
        Me.GrdFamiglia.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.GrdFamiglia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdFamiglia.ColumnHeadersVisible = False
        Me.GrdFamiglia.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2})
        Me.GrdFamiglia.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.GrdFamiglia.Location = New System.Drawing.Point(12, 105)
        Me.GrdFamiglia.MultiSelect = False
        Me.GrdFamiglia.Name = "GrdFamiglia"
        Me.GrdFamiglia.ReadOnly = True
        Me.GrdFamiglia.RowHeadersVisible = False
        Me.GrdFamiglia.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrdFamiglia.Size = New System.Drawing.Size(456, 687)
        Me.GrdFamiglia.TabIndex = 7
        Me.GrdFamiglia.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn2.HeaderText = "Nome Font"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 200
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'GbMostra
        '
        Me.GbMostra.Controls.Add(Me.cmbFamiglie)
        Me.GbMostra.Controls.Add(Me.chkPreferiti)
        Me.GbMostra.Controls.Add(Me.chkFamiglia)
        Me.GbMostra.Controls.Add(Me.chkTutti)
        Me.GbMostra.Controls.Add(Me.cmdNuovaFamiglia)
        Me.GbMostra.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbMostra.Location = New System.Drawing.Point(474, 11)
        Me.GbMostra.Name = "GbMostra"
        Me.GbMostra.Size = New System.Drawing.Size(205, 128)
        Me.GbMostra.TabIndex = 8
        Me.GbMostra.TabStop = False
        Me.GbMostra.Text = "Gruppo Font"
        '
        'cmbFamiglie
        '
        Me.cmbFamiglie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFamiglie.Enabled = False
        Me.cmbFamiglie.FormattingEnabled = True
        Me.cmbFamiglie.Location = New System.Drawing.Point(27, 91)
        Me.cmbFamiglie.Name = "cmbFamiglie"
        Me.cmbFamiglie.Size = New System.Drawing.Size(154, 25)
        Me.cmbFamiglie.TabIndex = 4
        '
        'chkPreferiti
        '
        Me.chkPreferiti.AutoSize = True
        Me.chkPreferiti.Location = New System.Drawing.Point(121, 32)
        Me.chkPreferiti.Name = "chkPreferiti"
        Me.chkPreferiti.Size = New System.Drawing.Size(76, 23)
        Me.chkPreferiti.TabIndex = 3
        Me.chkPreferiti.Text = "Preferiti"
        Me.chkPreferiti.UseVisualStyleBackColor = True
        '
        'chkFamiglia
        '
        Me.chkFamiglia.AutoSize = True
        Me.chkFamiglia.Enabled = False
        Me.chkFamiglia.Location = New System.Drawing.Point(27, 62)
        Me.chkFamiglia.Name = "chkFamiglia"
        Me.chkFamiglia.Size = New System.Drawing.Size(82, 23)
        Me.chkFamiglia.TabIndex = 2
        Me.chkFamiglia.Text = "Famiglia"
        Me.chkFamiglia.UseVisualStyleBackColor = True
        '
        'chkTutti
        '
        Me.chkTutti.AutoSize = True
        Me.chkTutti.Checked = True
        Me.chkTutti.Location = New System.Drawing.Point(27, 32)
        Me.chkTutti.Name = "chkTutti"
        Me.chkTutti.Size = New System.Drawing.Size(56, 23)
        Me.chkTutti.TabIndex = 1
        Me.chkTutti.TabStop = True
        Me.chkTutti.Text = "Tutti"
        Me.chkTutti.UseVisualStyleBackColor = True
        '
        'cmdNuovaFamiglia
        '
        Me.cmdNuovaFamiglia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuovaFamiglia.Location = New System.Drawing.Point(121, 62)
        Me.cmdNuovaFamiglia.Name = "cmdNuovaFamiglia"
        Me.cmdNuovaFamiglia.Size = New System.Drawing.Size(60, 23)
        Me.cmdNuovaFamiglia.TabIndex = 0
        Me.cmdNuovaFamiglia.Text = "Nuova"
        Me.cmdNuovaFamiglia.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkSottolineato)
        Me.GroupBox2.Controls.Add(Me.chkGrassetto)
        Me.GroupBox2.Controls.Add(Me.nudDimensioneFont)
        Me.GroupBox2.Controls.Add(Me.lblColoreSfondo)
        Me.GroupBox2.Controls.Add(Me.lblColoreFont)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.chkCorsivo)
        Me.GroupBox2.Controls.Add(Me.chkAdatta)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(694, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(431, 128)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Proprietà Font"
        '
        'chkSottolineato
        '
        Me.chkSottolineato.AutoSize = True
        Me.chkSottolineato.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSottolineato.Location = New System.Drawing.Point(129, 90)
        Me.chkSottolineato.Name = "chkSottolineato"
        Me.chkSottolineato.Size = New System.Drawing.Size(97, 20)
        Me.chkSottolineato.TabIndex = 11
        Me.chkSottolineato.Text = "Sottolineato"
        Me.chkSottolineato.UseVisualStyleBackColor = True
        '
        'chkGrassetto
        '
        Me.chkGrassetto.AutoSize = True
        Me.chkGrassetto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGrassetto.Location = New System.Drawing.Point(129, 63)
        Me.chkGrassetto.Name = "chkGrassetto"
        Me.chkGrassetto.Size = New System.Drawing.Size(93, 20)
        Me.chkGrassetto.TabIndex = 10
        Me.chkGrassetto.Text = "Grassetto"
        Me.chkGrassetto.UseVisualStyleBackColor = True
        '
        'nudDimensioneFont
        '
        Me.nudDimensioneFont.BackColor = System.Drawing.Color.White
        Me.nudDimensioneFont.CausesValidation = False
        Me.nudDimensioneFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudDimensioneFont.Location = New System.Drawing.Point(14, 61)
        Me.nudDimensioneFont.Maximum = New Decimal(New Integer() {70, 0, 0, 0})
        Me.nudDimensioneFont.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudDimensioneFont.Name = "nudDimensioneFont"
        Me.nudDimensioneFont.ReadOnly = True
        Me.nudDimensioneFont.Size = New System.Drawing.Size(76, 21)
        Me.nudDimensioneFont.TabIndex = 9
        Me.nudDimensioneFont.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudDimensioneFont.Value = New Decimal(New Integer() {14, 0, 0, 0})
        '
        'lblColoreSfondo
        '
        Me.lblColoreSfondo.BackColor = System.Drawing.Color.White
        Me.lblColoreSfondo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColoreSfondo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblColoreSfondo.ForeColor = System.Drawing.Color.White
        Me.lblColoreSfondo.Location = New System.Drawing.Point(360, 60)
        Me.lblColoreSfondo.Name = "lblColoreSfondo"
        Me.lblColoreSfondo.Size = New System.Drawing.Size(40, 40)
        Me.lblColoreSfondo.TabIndex = 8
        '
        'lblColoreFont
        '
        Me.lblColoreFont.BackColor = System.Drawing.Color.Black
        Me.lblColoreFont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColoreFont.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblColoreFont.Location = New System.Drawing.Point(268, 60)
        Me.lblColoreFont.Name = "lblColoreFont"
        Me.lblColoreFont.Size = New System.Drawing.Size(40, 40)
        Me.lblColoreFont.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(333, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 19)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Colore Sfondo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(245, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 19)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Colore Font"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 21)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Dimensione"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkCorsivo
        '
        Me.chkCorsivo.AutoSize = True
        Me.chkCorsivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCorsivo.Location = New System.Drawing.Point(129, 36)
        Me.chkCorsivo.Name = "chkCorsivo"
        Me.chkCorsivo.Size = New System.Drawing.Size(72, 20)
        Me.chkCorsivo.TabIndex = 1
        Me.chkCorsivo.Text = "Corsivo"
        Me.chkCorsivo.UseVisualStyleBackColor = True
        '
        'chkAdatta
        '
        Me.chkAdatta.AutoSize = True
        Me.chkAdatta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAdatta.Location = New System.Drawing.Point(14, 88)
        Me.chkAdatta.Name = "chkAdatta"
        Me.chkAdatta.Size = New System.Drawing.Size(65, 20)
        Me.chkAdatta.TabIndex = 0
        Me.chkAdatta.Text = "Adatta"
        Me.chkAdatta.UseVisualStyleBackColor = True
        '
        'GbEsempi
        '
        Me.GbEsempi.Controls.Add(Me.pnlEsempio6)
        Me.GbEsempi.Controls.Add(Me.TxtEsempio)
        Me.GbEsempi.Controls.Add(Me.pnlEsempio5)
        Me.GbEsempi.Controls.Add(Me.pnlEsempio4)
        Me.GbEsempi.Controls.Add(Me.pnlEsempio3)
        Me.GbEsempi.Controls.Add(Me.cmdChiudiEsempi)
        Me.GbEsempi.Controls.Add(Me.pnlEsempio2)
        Me.GbEsempi.Controls.Add(Me.pnlEsempio1)
        Me.GbEsempi.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbEsempi.Location = New System.Drawing.Point(474, 146)
        Me.GbEsempi.Name = "GbEsempi"
        Me.GbEsempi.Size = New System.Drawing.Size(797, 693)
        Me.GbEsempi.TabIndex = 9
        Me.GbEsempi.TabStop = False
        Me.GbEsempi.Text = "Esempio"
        '
        'pnlEsempio6
        '
        Me.pnlEsempio6.AllowDrop = True
        Me.pnlEsempio6.Controls.Add(Me.PictBloccaEsempio6)
        Me.pnlEsempio6.Controls.Add(Me.cmdChiudiEsempio6)
        Me.pnlEsempio6.Controls.Add(Me.lblEsempio6)
        Me.pnlEsempio6.Controls.Add(Me.lblNomeFonteEsempio6)
        Me.pnlEsempio6.Location = New System.Drawing.Point(9, 586)
        Me.pnlEsempio6.Name = "pnlEsempio6"
        Me.pnlEsempio6.Size = New System.Drawing.Size(785, 100)
        Me.pnlEsempio6.TabIndex = 7
        Me.pnlEsempio6.Visible = False
        '
        'PictBloccaEsempio6
        '
        Me.PictBloccaEsempio6.Image = CType(resources.GetObject("PictBloccaEsempio6.Image"), System.Drawing.Image)
        Me.PictBloccaEsempio6.InitialImage = Nothing
        Me.PictBloccaEsempio6.Location = New System.Drawing.Point(9, 12)
        Me.PictBloccaEsempio6.Name = "PictBloccaEsempio6"
        Me.PictBloccaEsempio6.Size = New System.Drawing.Size(25, 26)
        Me.PictBloccaEsempio6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictBloccaEsempio6.TabIndex = 5
        Me.PictBloccaEsempio6.TabStop = False
        Me.PictBloccaEsempio6.Tag = "Aperto"
        '
        'cmdChiudiEsempio6
        '
        Me.cmdChiudiEsempio6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChiudiEsempio6.Location = New System.Drawing.Point(744, 15)
        Me.cmdChiudiEsempio6.Name = "cmdChiudiEsempio6"
        Me.cmdChiudiEsempio6.Size = New System.Drawing.Size(26, 23)
        Me.cmdChiudiEsempio6.TabIndex = 2
        Me.cmdChiudiEsempio6.Text = "X"
        Me.cmdChiudiEsempio6.UseVisualStyleBackColor = True
        '
        'lblEsempio6
        '
        Me.lblEsempio6.BackColor = System.Drawing.Color.White
        Me.lblEsempio6.Location = New System.Drawing.Point(3, 41)
        Me.lblEsempio6.Name = "lblEsempio6"
        Me.lblEsempio6.Size = New System.Drawing.Size(768, 43)
        Me.lblEsempio6.TabIndex = 1
        Me.lblEsempio6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeFonteEsempio6
        '
        Me.lblNomeFonteEsempio6.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeFonteEsempio6.Location = New System.Drawing.Point(37, 20)
        Me.lblNomeFonteEsempio6.Name = "lblNomeFonteEsempio6"
        Me.lblNomeFonteEsempio6.Size = New System.Drawing.Size(700, 20)
        Me.lblNomeFonteEsempio6.TabIndex = 0
        Me.lblNomeFonteEsempio6.Tag = "NomeFont"
        Me.lblNomeFonteEsempio6.Text = "Label4"
        Me.lblNomeFonteEsempio6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtEsempio
        '
        Me.TxtEsempio.CausesValidation = False
        Me.TxtEsempio.ContextMenuStrip = Me.MnuTestoEsempio
        Me.TxtEsempio.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEsempio.Location = New System.Drawing.Point(13, 32)
        Me.TxtEsempio.Name = "TxtEsempio"
        Me.TxtEsempio.Size = New System.Drawing.Size(724, 32)
        Me.TxtEsempio.TabIndex = 6
        Me.TxtEsempio.Text = "ABCDEFGHIJKLMNOPQRSTUVWXYZ1234567890"
        Me.TxtEsempio.WordWrap = False
        '
        'MnuTestoEsempio
        '
        Me.MnuTestoEsempio.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTuttoMaiuscolo, Me.MnuTuttoMinuscolo, Me.MnuTutteInizialiMaiuscole, Me.MnuInvertiMaiuscoleMinuscole})
        Me.MnuTestoEsempio.Name = "MnuTestoEsempio"
        Me.MnuTestoEsempio.Size = New System.Drawing.Size(252, 92)
        '
        'mnuTuttoMaiuscolo
        '
        Me.mnuTuttoMaiuscolo.AutoSize = False
        Me.mnuTuttoMaiuscolo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTuttoMaiuscolo.Name = "mnuTuttoMaiuscolo"
        Me.mnuTuttoMaiuscolo.Size = New System.Drawing.Size(180, 22)
        Me.mnuTuttoMaiuscolo.Text = "TUTTO MAIUSCOLO"
        Me.mnuTuttoMaiuscolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuTuttoMinuscolo
        '
        Me.MnuTuttoMinuscolo.Name = "MnuTuttoMinuscolo"
        Me.MnuTuttoMinuscolo.Size = New System.Drawing.Size(251, 22)
        Me.MnuTuttoMinuscolo.Text = "tutto minuscolo"
        '
        'MnuTutteInizialiMaiuscole
        '
        Me.MnuTutteInizialiMaiuscole.Name = "MnuTutteInizialiMaiuscole"
        Me.MnuTutteInizialiMaiuscole.Size = New System.Drawing.Size(251, 22)
        Me.MnuTutteInizialiMaiuscole.Text = "Tutte Iniziali Maiuscole"
        '
        'MnuInvertiMaiuscoleMinuscole
        '
        Me.MnuInvertiMaiuscoleMinuscole.Name = "MnuInvertiMaiuscoleMinuscole"
        Me.MnuInvertiMaiuscoleMinuscole.Size = New System.Drawing.Size(251, 22)
        Me.MnuInvertiMaiuscoleMinuscole.Text = "iNVERTI mAIUSCOLE mINUSCOLE"
        '
        'pnlEsempio5
        '
        Me.pnlEsempio5.AllowDrop = True
        Me.pnlEsempio5.Controls.Add(Me.PictBloccaEsempio5)
        Me.pnlEsempio5.Controls.Add(Me.cmdChiudiEsempio5)
        Me.pnlEsempio5.Controls.Add(Me.lblEsempio5)
        Me.pnlEsempio5.Controls.Add(Me.lblNomeFonteEsempio5)
        Me.pnlEsempio5.Location = New System.Drawing.Point(8, 482)
        Me.pnlEsempio5.Name = "pnlEsempio5"
        Me.pnlEsempio5.Size = New System.Drawing.Size(785, 100)
        Me.pnlEsempio5.TabIndex = 5
        Me.pnlEsempio5.Visible = False
        '
        'PictBloccaEsempio5
        '
        Me.PictBloccaEsempio5.Image = CType(resources.GetObject("PictBloccaEsempio5.Image"), System.Drawing.Image)
        Me.PictBloccaEsempio5.InitialImage = Nothing
        Me.PictBloccaEsempio5.Location = New System.Drawing.Point(10, 13)
        Me.PictBloccaEsempio5.Name = "PictBloccaEsempio5"
        Me.PictBloccaEsempio5.Size = New System.Drawing.Size(25, 25)
        Me.PictBloccaEsempio5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictBloccaEsempio5.TabIndex = 5
        Me.PictBloccaEsempio5.TabStop = False
        Me.PictBloccaEsempio5.Tag = "Aperto"
        '
        'cmdChiudiEsempio5
        '
        Me.cmdChiudiEsempio5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChiudiEsempio5.Location = New System.Drawing.Point(744, 15)
        Me.cmdChiudiEsempio5.Name = "cmdChiudiEsempio5"
        Me.cmdChiudiEsempio5.Size = New System.Drawing.Size(26, 23)
        Me.cmdChiudiEsempio5.TabIndex = 2
        Me.cmdChiudiEsempio5.Text = "X"
        Me.cmdChiudiEsempio5.UseVisualStyleBackColor = True
        '
        'lblEsempio5
        '
        Me.lblEsempio5.BackColor = System.Drawing.Color.White
        Me.lblEsempio5.Location = New System.Drawing.Point(3, 41)
        Me.lblEsempio5.Name = "lblEsempio5"
        Me.lblEsempio5.Size = New System.Drawing.Size(768, 43)
        Me.lblEsempio5.TabIndex = 1
        Me.lblEsempio5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeFonteEsempio5
        '
        Me.lblNomeFonteEsempio5.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeFonteEsempio5.Location = New System.Drawing.Point(34, 20)
        Me.lblNomeFonteEsempio5.Name = "lblNomeFonteEsempio5"
        Me.lblNomeFonteEsempio5.Size = New System.Drawing.Size(704, 20)
        Me.lblNomeFonteEsempio5.TabIndex = 0
        Me.lblNomeFonteEsempio5.Tag = "NomeFont"
        Me.lblNomeFonteEsempio5.Text = "Label4"
        Me.lblNomeFonteEsempio5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlEsempio4
        '
        Me.pnlEsempio4.AllowDrop = True
        Me.pnlEsempio4.Controls.Add(Me.PictBloccaEsempio4)
        Me.pnlEsempio4.Controls.Add(Me.cmdChiudiEsempio4)
        Me.pnlEsempio4.Controls.Add(Me.lblEsempio4)
        Me.pnlEsempio4.Controls.Add(Me.lblNomeFonteEsempio4)
        Me.pnlEsempio4.Location = New System.Drawing.Point(8, 379)
        Me.pnlEsempio4.Name = "pnlEsempio4"
        Me.pnlEsempio4.Size = New System.Drawing.Size(785, 100)
        Me.pnlEsempio4.TabIndex = 3
        Me.pnlEsempio4.Visible = False
        '
        'PictBloccaEsempio4
        '
        Me.PictBloccaEsempio4.Image = CType(resources.GetObject("PictBloccaEsempio4.Image"), System.Drawing.Image)
        Me.PictBloccaEsempio4.InitialImage = Nothing
        Me.PictBloccaEsempio4.Location = New System.Drawing.Point(10, 13)
        Me.PictBloccaEsempio4.Name = "PictBloccaEsempio4"
        Me.PictBloccaEsempio4.Size = New System.Drawing.Size(25, 25)
        Me.PictBloccaEsempio4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictBloccaEsempio4.TabIndex = 5
        Me.PictBloccaEsempio4.TabStop = False
        Me.PictBloccaEsempio4.Tag = "Aperto"
        '
        'cmdChiudiEsempio4
        '
        Me.cmdChiudiEsempio4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChiudiEsempio4.Location = New System.Drawing.Point(744, 15)
        Me.cmdChiudiEsempio4.Name = "cmdChiudiEsempio4"
        Me.cmdChiudiEsempio4.Size = New System.Drawing.Size(26, 23)
        Me.cmdChiudiEsempio4.TabIndex = 2
        Me.cmdChiudiEsempio4.Text = "X"
        Me.cmdChiudiEsempio4.UseVisualStyleBackColor = True
        '
        'lblEsempio4
        '
        Me.lblEsempio4.BackColor = System.Drawing.Color.White
        Me.lblEsempio4.Location = New System.Drawing.Point(3, 41)
        Me.lblEsempio4.Name = "lblEsempio4"
        Me.lblEsempio4.Size = New System.Drawing.Size(768, 43)
        Me.lblEsempio4.TabIndex = 1
        Me.lblEsempio4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeFonteEsempio4
        '
        Me.lblNomeFonteEsempio4.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeFonteEsempio4.Location = New System.Drawing.Point(38, 20)
        Me.lblNomeFonteEsempio4.Name = "lblNomeFonteEsempio4"
        Me.lblNomeFonteEsempio4.Size = New System.Drawing.Size(701, 20)
        Me.lblNomeFonteEsempio4.TabIndex = 0
        Me.lblNomeFonteEsempio4.Tag = "NomeFont"
        Me.lblNomeFonteEsempio4.Text = "Label4"
        Me.lblNomeFonteEsempio4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlEsempio3
        '
        Me.pnlEsempio3.AllowDrop = True
        Me.pnlEsempio3.Controls.Add(Me.PictBloccaEsempio3)
        Me.pnlEsempio3.Controls.Add(Me.cmdChiudiEsempio3)
        Me.pnlEsempio3.Controls.Add(Me.lblEsempio3)
        Me.pnlEsempio3.Controls.Add(Me.lblNomeFonteEsempio3)
        Me.pnlEsempio3.Location = New System.Drawing.Point(8, 276)
        Me.pnlEsempio3.Name = "pnlEsempio3"
        Me.pnlEsempio3.Size = New System.Drawing.Size(785, 100)
        Me.pnlEsempio3.TabIndex = 4
        Me.pnlEsempio3.Visible = False
        '
        'PictBloccaEsempio3
        '
        Me.PictBloccaEsempio3.Image = CType(resources.GetObject("PictBloccaEsempio3.Image"), System.Drawing.Image)
        Me.PictBloccaEsempio3.InitialImage = Nothing
        Me.PictBloccaEsempio3.Location = New System.Drawing.Point(10, 13)
        Me.PictBloccaEsempio3.Name = "PictBloccaEsempio3"
        Me.PictBloccaEsempio3.Size = New System.Drawing.Size(25, 25)
        Me.PictBloccaEsempio3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictBloccaEsempio3.TabIndex = 5
        Me.PictBloccaEsempio3.TabStop = False
        Me.PictBloccaEsempio3.Tag = "Aperto"
        '
        'cmdChiudiEsempio3
        '
        Me.cmdChiudiEsempio3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChiudiEsempio3.Location = New System.Drawing.Point(744, 15)
        Me.cmdChiudiEsempio3.Name = "cmdChiudiEsempio3"
        Me.cmdChiudiEsempio3.Size = New System.Drawing.Size(26, 23)
        Me.cmdChiudiEsempio3.TabIndex = 2
        Me.cmdChiudiEsempio3.Text = "X"
        Me.cmdChiudiEsempio3.UseVisualStyleBackColor = True
        '
        'lblEsempio3
        '
        Me.lblEsempio3.BackColor = System.Drawing.Color.White
        Me.lblEsempio3.Location = New System.Drawing.Point(3, 41)
        Me.lblEsempio3.Name = "lblEsempio3"
        Me.lblEsempio3.Size = New System.Drawing.Size(768, 43)
        Me.lblEsempio3.TabIndex = 1
        Me.lblEsempio3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeFonteEsempio3
        '
        Me.lblNomeFonteEsempio3.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeFonteEsempio3.Location = New System.Drawing.Point(42, 21)
        Me.lblNomeFonteEsempio3.Name = "lblNomeFonteEsempio3"
        Me.lblNomeFonteEsempio3.Size = New System.Drawing.Size(697, 20)
        Me.lblNomeFonteEsempio3.TabIndex = 0
        Me.lblNomeFonteEsempio3.Tag = "NomeFont"
        Me.lblNomeFonteEsempio3.Text = "Label4"
        Me.lblNomeFonteEsempio3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdChiudiEsempi
        '
        Me.cmdChiudiEsempi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChiudiEsempi.Location = New System.Drawing.Point(747, 31)
        Me.cmdChiudiEsempi.Name = "cmdChiudiEsempi"
        Me.cmdChiudiEsempi.Size = New System.Drawing.Size(39, 33)
        Me.cmdChiudiEsempi.TabIndex = 3
        Me.cmdChiudiEsempi.Text = "X"
        Me.cmdChiudiEsempi.UseVisualStyleBackColor = True
        '
        'pnlEsempio2
        '
        Me.pnlEsempio2.AllowDrop = True
        Me.pnlEsempio2.Controls.Add(Me.PictBloccaEsempio2)
        Me.pnlEsempio2.Controls.Add(Me.cmdChiudiEsempio2)
        Me.pnlEsempio2.Controls.Add(Me.lblEsempio2)
        Me.pnlEsempio2.Controls.Add(Me.lblNomeFonteEsempio2)
        Me.pnlEsempio2.Location = New System.Drawing.Point(8, 174)
        Me.pnlEsempio2.Name = "pnlEsempio2"
        Me.pnlEsempio2.Size = New System.Drawing.Size(785, 100)
        Me.pnlEsempio2.TabIndex = 1
        Me.pnlEsempio2.Visible = False
        '
        'PictBloccaEsempio2
        '
        Me.PictBloccaEsempio2.Image = CType(resources.GetObject("PictBloccaEsempio2.Image"), System.Drawing.Image)
        Me.PictBloccaEsempio2.InitialImage = Nothing
        Me.PictBloccaEsempio2.Location = New System.Drawing.Point(10, 13)
        Me.PictBloccaEsempio2.Name = "PictBloccaEsempio2"
        Me.PictBloccaEsempio2.Size = New System.Drawing.Size(25, 25)
        Me.PictBloccaEsempio2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictBloccaEsempio2.TabIndex = 4
        Me.PictBloccaEsempio2.TabStop = False
        Me.PictBloccaEsempio2.Tag = "Aperto"
        '
        'cmdChiudiEsempio2
        '
        Me.cmdChiudiEsempio2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChiudiEsempio2.Location = New System.Drawing.Point(744, 15)
        Me.cmdChiudiEsempio2.Name = "cmdChiudiEsempio2"
        Me.cmdChiudiEsempio2.Size = New System.Drawing.Size(26, 23)
        Me.cmdChiudiEsempio2.TabIndex = 2
        Me.cmdChiudiEsempio2.Text = "X"
        Me.cmdChiudiEsempio2.UseVisualStyleBackColor = True
        '
        'lblEsempio2
        '
        Me.lblEsempio2.BackColor = System.Drawing.Color.White
        Me.lblEsempio2.Location = New System.Drawing.Point(3, 41)
        Me.lblEsempio2.Name = "lblEsempio2"
        Me.lblEsempio2.Size = New System.Drawing.Size(768, 43)
        Me.lblEsempio2.TabIndex = 1
        Me.lblEsempio2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeFonteEsempio2
        '
        Me.lblNomeFonteEsempio2.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeFonteEsempio2.Location = New System.Drawing.Point(38, 20)
        Me.lblNomeFonteEsempio2.Name = "lblNomeFonteEsempio2"
        Me.lblNomeFonteEsempio2.Size = New System.Drawing.Size(701, 20)
        Me.lblNomeFonteEsempio2.TabIndex = 0
        Me.lblNomeFonteEsempio2.Tag = "NomeFont"
        Me.lblNomeFonteEsempio2.Text = "Label4"
        Me.lblNomeFonteEsempio2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlEsempio1
        '
        Me.pnlEsempio1.AllowDrop = True
        Me.pnlEsempio1.Controls.Add(Me.PictBloccaEsempio1)
        Me.pnlEsempio1.Controls.Add(Me.cmdChiudiEsempio1)
        Me.pnlEsempio1.Controls.Add(Me.lblEsempio1)
        Me.pnlEsempio1.Controls.Add(Me.lblNomeFonteEsempio1)
        Me.pnlEsempio1.Location = New System.Drawing.Point(8, 72)
        Me.pnlEsempio1.Name = "pnlEsempio1"
        Me.pnlEsempio1.Size = New System.Drawing.Size(785, 100)
        Me.pnlEsempio1.TabIndex = 0
        Me.pnlEsempio1.Visible = False
        '
        'PictBloccaEsempio1
        '
        Me.PictBloccaEsempio1.Image = CType(resources.GetObject("PictBloccaEsempio1.Image"), System.Drawing.Image)
        Me.PictBloccaEsempio1.InitialImage = Nothing
        Me.PictBloccaEsempio1.Location = New System.Drawing.Point(10, 13)
        Me.PictBloccaEsempio1.Name = "PictBloccaEsempio1"
        Me.PictBloccaEsempio1.Size = New System.Drawing.Size(25, 25)
        Me.PictBloccaEsempio1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictBloccaEsempio1.TabIndex = 3
        Me.PictBloccaEsempio1.TabStop = False
        Me.PictBloccaEsempio1.Tag = "Aperto"
        '
        'cmdChiudiEsempio1
        '
        Me.cmdChiudiEsempio1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChiudiEsempio1.Location = New System.Drawing.Point(744, 15)
        Me.cmdChiudiEsempio1.Name = "cmdChiudiEsempio1"
        Me.cmdChiudiEsempio1.Size = New System.Drawing.Size(26, 23)
        Me.cmdChiudiEsempio1.TabIndex = 2
        Me.cmdChiudiEsempio1.Text = "X"
        Me.cmdChiudiEsempio1.UseVisualStyleBackColor = True
        '
        'lblEsempio1
        '
        Me.lblEsempio1.BackColor = System.Drawing.Color.White
        Me.lblEsempio1.Location = New System.Drawing.Point(3, 41)
        Me.lblEsempio1.Name = "lblEsempio1"
        Me.lblEsempio1.Size = New System.Drawing.Size(768, 43)
        Me.lblEsempio1.TabIndex = 1
        Me.lblEsempio1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeFonteEsempio1
        '
        Me.lblNomeFonteEsempio1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeFonteEsempio1.Location = New System.Drawing.Point(42, 21)
        Me.lblNomeFonteEsempio1.Name = "lblNomeFonteEsempio1"
        Me.lblNomeFonteEsempio1.Size = New System.Drawing.Size(697, 20)
        Me.lblNomeFonteEsempio1.TabIndex = 0
        Me.lblNomeFonteEsempio1.Tag = "NomeFont"
        Me.lblNomeFonteEsempio1.Text = "Label4"
        Me.lblNomeFonteEsempio1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        '
        'cmdMostraMappaCaratteri
        '
        Me.cmdMostraMappaCaratteri.Enabled = False
        Me.cmdMostraMappaCaratteri.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMostraMappaCaratteri.Location = New System.Drawing.Point(1143, 22)
        Me.cmdMostraMappaCaratteri.Name = "cmdMostraMappaCaratteri"
        Me.cmdMostraMappaCaratteri.Size = New System.Drawing.Size(124, 117)
        Me.cmdMostraMappaCaratteri.TabIndex = 10
        Me.cmdMostraMappaCaratteri.Text = "Mostra mappa caratteri"
        Me.cmdMostraMappaCaratteri.UseVisualStyleBackColor = True
        '
        'ToolTipLblEsempi
        '
        Me.ToolTipLblEsempi.BackColor = System.Drawing.Color.Yellow
        Me.ToolTipLblEsempi.IsBalloon = True
        Me.ToolTipLblEsempi.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'TabGriglia
        '
        Me.TabGriglia.Controls.Add(Me.TabPage1)
        Me.TabGriglia.Controls.Add(Me.TabPage2)
        Me.TabGriglia.Location = New System.Drawing.Point(12, 12)
        Me.TabGriglia.Name = "TabGriglia"
        Me.TabGriglia.SelectedIndex = 0
        Me.TabGriglia.Size = New System.Drawing.Size(456, 87)
        Me.TabGriglia.TabIndex = 11
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.TxtCercaFont)
        Me.TabPage1.Controls.Add(Me.CmdCerca)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(448, 61)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Cerca"
        '
        'TxtCercaFont
        '
        Me.TxtCercaFont.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCercaFont.Location = New System.Drawing.Point(6, 18)
        Me.TxtCercaFont.Name = "TxtCercaFont"
        Me.TxtCercaFont.Size = New System.Drawing.Size(372, 25)
        Me.TxtCercaFont.TabIndex = 4
        '
        'CmdCerca
        '
        Me.CmdCerca.Enabled = False
        Me.CmdCerca.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCerca.Location = New System.Drawing.Point(384, 18)
        Me.CmdCerca.Name = "CmdCerca"
        Me.CmdCerca.Size = New System.Drawing.Size(58, 25)
        Me.CmdCerca.TabIndex = 3
        Me.CmdCerca.Text = "Cerca"
        Me.CmdCerca.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(448, 61)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Mostra"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbtnTestoEsempio)
        Me.Panel1.Controls.Add(Me.rbtnNomeFont)
        Me.Panel1.Location = New System.Drawing.Point(12, 11)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(393, 43)
        Me.Panel1.TabIndex = 2
        '
        'rbtnTestoEsempio
        '
        Me.rbtnTestoEsempio.AutoSize = True
        Me.rbtnTestoEsempio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnTestoEsempio.Location = New System.Drawing.Point(224, 13)
        Me.rbtnTestoEsempio.Name = "rbtnTestoEsempio"
        Me.rbtnTestoEsempio.Size = New System.Drawing.Size(106, 19)
        Me.rbtnTestoEsempio.TabIndex = 3
        Me.rbtnTestoEsempio.Text = "Testo Esempio"
        Me.rbtnTestoEsempio.UseVisualStyleBackColor = True
        '
        'rbtnNomeFont
        '
        Me.rbtnNomeFont.AutoSize = True
        Me.rbtnNomeFont.Checked = True
        Me.rbtnNomeFont.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnNomeFont.Location = New System.Drawing.Point(60, 13)
        Me.rbtnNomeFont.Name = "rbtnNomeFont"
        Me.rbtnNomeFont.Size = New System.Drawing.Size(86, 19)
        Me.rbtnNomeFont.TabIndex = 2
        Me.rbtnNomeFont.TabStop = True
        Me.rbtnNomeFont.Text = "Nome Font"
        Me.rbtnNomeFont.UseVisualStyleBackColor = True
        '
        'BgwCaricaElencoFont
        '
        Me.BgwCaricaElencoFont.WorkerReportsProgress = True
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1283, 871)
        Me.Controls.Add(Me.TabGriglia)
        Me.Controls.Add(Me.cmdMostraMappaCaratteri)
        Me.Controls.Add(Me.GbMostra)
        Me.Controls.Add(Me.GbEsempi)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.SStrInfo)
        Me.Controls.Add(Me.cmdAggiungiFamiglia)
        Me.Controls.Add(Me.cmdPreferiti)
        Me.Controls.Add(Me.GrdFont)
        Me.Controls.Add(Me.GrdFamiglia)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FrmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Font"
        CType(Me.GrdFont, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnuFamiglie.ResumeLayout(False)
        Me.SStrInfo.ResumeLayout(False)
        Me.SStrInfo.PerformLayout()
        CType(Me.GrdFamiglia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbMostra.ResumeLayout(False)
        Me.GbMostra.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.nudDimensioneFont, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbEsempi.ResumeLayout(False)
        Me.GbEsempi.PerformLayout()
        Me.pnlEsempio6.ResumeLayout(False)
        CType(Me.PictBloccaEsempio6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnuTestoEsempio.ResumeLayout(False)
        Me.pnlEsempio5.ResumeLayout(False)
        CType(Me.PictBloccaEsempio5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEsempio4.ResumeLayout(False)
        CType(Me.PictBloccaEsempio4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEsempio3.ResumeLayout(False)
        CType(Me.PictBloccaEsempio3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEsempio2.ResumeLayout(False)
        CType(Me.PictBloccaEsempio2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEsempio1.ResumeLayout(False)
        CType(Me.PictBloccaEsempio1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabGriglia.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrdFont As DataGridView
    Friend WithEvents cmdPreferiti As Button
    Friend WithEvents cmdAggiungiFamiglia As Button
    Friend WithEvents SStrInfo As StatusStrip
    Friend WithEvents lblInfo As ToolStripStatusLabel
    Friend WithEvents lblInfo2 As ToolStripStatusLabel
    Friend WithEvents PrBarAvanzamento As ToolStripProgressBar
    Friend WithEvents NomeFont As DataGridViewTextBoxColumn
    Friend WithEvents GrdFamiglia As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents GbMostra As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GbEsempi As GroupBox
    Friend WithEvents cmbFamiglie As ComboBox
    Friend WithEvents chkPreferiti As RadioButton
    Friend WithEvents chkFamiglia As RadioButton
    Friend WithEvents chkTutti As RadioButton
    Friend WithEvents cmdNuovaFamiglia As Button
    Friend WithEvents lblColoreSfondo As Label
    Friend WithEvents lblColoreFont As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents chkCorsivo As CheckBox
    Friend WithEvents chkAdatta As CheckBox
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents nudDimensioneFont As NumericUpDown
    Friend WithEvents chkSottolineato As CheckBox
    Friend WithEvents chkGrassetto As CheckBox
    Friend WithEvents cmdMostraMappaCaratteri As Button
    Friend WithEvents pnlEsempio1 As Panel
    Friend WithEvents lblEsempio1 As Label
    Friend WithEvents lblNomeFonteEsempio1 As Label
    Friend WithEvents cmdChiudiEsempio1 As Button
    Friend WithEvents pnlEsempio2 As Panel
    Friend WithEvents cmdChiudiEsempio2 As Button
    Friend WithEvents lblEsempio2 As Label
    Friend WithEvents lblNomeFonteEsempio2 As Label
    Friend WithEvents cmdChiudiEsempi As Button
    Friend WithEvents pnlEsempio5 As Panel
    Friend WithEvents cmdChiudiEsempio5 As Button
    Friend WithEvents lblEsempio5 As Label
    Friend WithEvents lblNomeFonteEsempio5 As Label
    Friend WithEvents pnlEsempio4 As Panel
    Friend WithEvents cmdChiudiEsempio4 As Button
    Friend WithEvents lblEsempio4 As Label
    Friend WithEvents lblNomeFonteEsempio4 As Label
    Friend WithEvents pnlEsempio3 As Panel
    Friend WithEvents cmdChiudiEsempio3 As Button
    Friend WithEvents lblEsempio3 As Label
    Friend WithEvents lblNomeFonteEsempio3 As Label
    Friend WithEvents TxtEsempio As TextBox
    Friend WithEvents MnuTestoEsempio As ContextMenuStrip
    Friend WithEvents mnuTuttoMaiuscolo As ToolStripMenuItem
    Friend WithEvents MnuTuttoMinuscolo As ToolStripMenuItem
    Friend WithEvents MnuTutteInizialiMaiuscole As ToolStripMenuItem
    Friend WithEvents MnuInvertiMaiuscoleMinuscole As ToolStripMenuItem
    Friend WithEvents ToolTipLblEsempi As ToolTip
    Friend WithEvents pnlEsempio6 As Panel
    Friend WithEvents cmdChiudiEsempio6 As Button
    Friend WithEvents lblEsempio6 As Label
    Friend WithEvents lblNomeFonteEsempio6 As Label
    Friend WithEvents MnuFamiglie As ContextMenuStrip
    Friend WithEvents TabGriglia As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TxtCercaFont As TextBox
    Friend WithEvents CmdCerca As Button
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Panel1 As Panel
    Friend WithEvents rbtnTestoEsempio As RadioButton
    Friend WithEvents rbtnNomeFont As RadioButton
    Friend WithEvents PictBloccaEsempio1 As PictureBox
    Friend WithEvents PictBloccaEsempio2 As PictureBox
    Friend WithEvents PictBloccaEsempio6 As PictureBox
    Friend WithEvents PictBloccaEsempio5 As PictureBox
    Friend WithEvents PictBloccaEsempio4 As PictureBox
    Friend WithEvents PictBloccaEsempio3 As PictureBox
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents BgwCaricaElencoFont As System.ComponentModel.BackgroundWorker
End Class
