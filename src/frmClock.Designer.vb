<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClock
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ProgressivoLabel As System.Windows.Forms.Label
        Dim GiornoLabel As System.Windows.Forms.Label
        Dim MeseLabel As System.Windows.Forms.Label
        Dim AnnoLabel As System.Windows.Forms.Label
        Dim NomeLabel As System.Windows.Forms.Label
        Dim FlagLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClock))
        Me.Tab1 = New System.Windows.Forms.TabControl
        Me.TabControlli = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.ckLum = New System.Windows.Forms.CheckBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txMax = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txMin = New System.Windows.Forms.TextBox
        Me.btUscitaUSB = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.txCheck = New System.Windows.Forms.TextBox
        Me.btRiceviSveglie = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cbLingua = New System.Windows.Forms.ComboBox
        Me.btAggiornaSveglie = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.cbSV3 = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txSV3min = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txSV3ore = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.cbSV2 = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txSV2min = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txSV2ore = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cbSV1 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txSV1min = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txSV1ore = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btAggiornaOrologio = New System.Windows.Forms.Button
        Me.txAnno = New System.Windows.Forms.TextBox
        Me.txMese = New System.Windows.Forms.TextBox
        Me.txGiorno = New System.Windows.Forms.TextBox
        Me.txGsett = New System.Windows.Forms.TextBox
        Me.txSecondi = New System.Windows.Forms.TextBox
        Me.txMinuti = New System.Windows.Forms.TextBox
        Me.txOra = New System.Windows.Forms.TextBox
        Me.tabCF = New System.Windows.Forms.TabPage
        Me.btAggiornaRecord = New System.Windows.Forms.Button
        Me.FlagCheckBox = New System.Windows.Forms.CheckBox
        Me.QueryCFBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClockDataSet = New ClockPIC.ClockDataSet
        Me.NomeTextBox = New System.Windows.Forms.TextBox
        Me.AnnoTextBox = New System.Windows.Forms.TextBox
        Me.MeseTextBox = New System.Windows.Forms.TextBox
        Me.GiornoTextBox = New System.Windows.Forms.TextBox
        Me.ProgressivoTextBox = New System.Windows.Forms.TextBox
        Me.btAggiornaCF = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.tabConfig = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cbPortName = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.QueryCFTableAdapter = New ClockPIC.ClockDataSetTableAdapters.QueryCFTableAdapter
        Me.TableAdapterManager = New ClockPIC.ClockDataSetTableAdapters.TableAdapterManager
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txCurpos = New System.Windows.Forms.TextBox
        ProgressivoLabel = New System.Windows.Forms.Label
        GiornoLabel = New System.Windows.Forms.Label
        MeseLabel = New System.Windows.Forms.Label
        AnnoLabel = New System.Windows.Forms.Label
        NomeLabel = New System.Windows.Forms.Label
        FlagLabel = New System.Windows.Forms.Label
        Me.Tab1.SuspendLayout()
        Me.TabControlli.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tabCF.SuspendLayout()
        CType(Me.QueryCFBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClockDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabConfig.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        'ProgressivoLabel
        ProgressivoLabel.AutoSize = True
        ProgressivoLabel.Location = New System.Drawing.Point(21, 366)
        ProgressivoLabel.Name = "ProgressivoLabel"
        ProgressivoLabel.Size = New System.Drawing.Size(99, 16)
        ProgressivoLabel.TabIndex = 30
        ProgressivoLabel.Text = "Progressivo:"
        'GiornoLabel
        GiornoLabel.AutoSize = True
        GiornoLabel.Location = New System.Drawing.Point(256, 366)
        GiornoLabel.Name = "GiornoLabel"
        GiornoLabel.Size = New System.Drawing.Size(60, 16)
        GiornoLabel.TabIndex = 31
        GiornoLabel.Text = "Giorno:"
        'MeseLabel
        MeseLabel.AutoSize = True
        MeseLabel.Location = New System.Drawing.Point(449, 366)
        MeseLabel.Name = "MeseLabel"
        MeseLabel.Size = New System.Drawing.Size(51, 16)
        MeseLabel.TabIndex = 32
        MeseLabel.Text = "Mese:"
        'AnnoLabel
        AnnoLabel.AutoSize = True
        AnnoLabel.Location = New System.Drawing.Point(642, 366)
        AnnoLabel.Name = "AnnoLabel"
        AnnoLabel.Size = New System.Drawing.Size(50, 16)
        AnnoLabel.TabIndex = 33
        AnnoLabel.Text = "Anno:"
        'NomeLabel
        NomeLabel.AutoSize = True
        NomeLabel.Location = New System.Drawing.Point(65, 409)
        NomeLabel.Name = "NomeLabel"
        NomeLabel.Size = New System.Drawing.Size(55, 16)
        NomeLabel.TabIndex = 34
        NomeLabel.Text = "Nome:"
        'FlagLabel
        FlagLabel.AutoSize = True
        FlagLabel.Location = New System.Drawing.Point(456, 411)
        FlagLabel.Name = "FlagLabel"
        FlagLabel.Size = New System.Drawing.Size(44, 16)
        FlagLabel.TabIndex = 35
        FlagLabel.Text = "Flag:"
        'Tab1
        Me.Tab1.Controls.Add(Me.TabControlli)
        Me.Tab1.Controls.Add(Me.tabCF)
        Me.Tab1.Controls.Add(Me.tabConfig)
        Me.Tab1.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab1.Location = New System.Drawing.Point(1, 2)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.SelectedIndex = 0
        Me.Tab1.Size = New System.Drawing.Size(985, 562)
        Me.Tab1.TabIndex = 0
        'TabControlli
        Me.TabControlli.Controls.Add(Me.GroupBox6)
        Me.TabControlli.Controls.Add(Me.GroupBox5)
        Me.TabControlli.Controls.Add(Me.btUscitaUSB)
        Me.TabControlli.Controls.Add(Me.Label25)
        Me.TabControlli.Controls.Add(Me.txCheck)
        Me.TabControlli.Controls.Add(Me.btRiceviSveglie)
        Me.TabControlli.Controls.Add(Me.GroupBox4)
        Me.TabControlli.Controls.Add(Me.btAggiornaSveglie)
        Me.TabControlli.Controls.Add(Me.GroupBox2)
        Me.TabControlli.Controls.Add(Me.GroupBox1)
        Me.TabControlli.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlli.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabControlli.Location = New System.Drawing.Point(4, 25)
        Me.TabControlli.Name = "TabControlli"
        Me.TabControlli.Padding = New System.Windows.Forms.Padding(3)
        Me.TabControlli.Size = New System.Drawing.Size(977, 533)
        Me.TabControlli.TabIndex = 0
        Me.TabControlli.Text = "Controlli"
        Me.TabControlli.UseVisualStyleBackColor = True
        'GroupBox5
        Me.GroupBox5.Controls.Add(Me.ckLum)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.txMax)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.txMin)
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox5.Location = New System.Drawing.Point(483, 220)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(274, 148)
        Me.GroupBox5.TabIndex = 45
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Illuminazione Automatica"
        'ckLum
        Me.ckLum.AutoSize = True
        Me.ckLum.ForeColor = System.Drawing.Color.Navy
        Me.ckLum.Location = New System.Drawing.Point(12, 113)
        Me.ckLum.Name = "ckLum"
        Me.ckLum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ckLum.Size = New System.Drawing.Size(218, 20)
        Me.ckLum.TabIndex = 34
        Me.ckLum.Text = "Attiva Illumin. Automatica"
        Me.ckLum.UseVisualStyleBackColor = True
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Navy
        Me.Label26.Location = New System.Drawing.Point(210, 37)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(35, 16)
        Me.Label26.TabIndex = 33
        Me.Label26.Text = "124"
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Navy
        Me.Label23.Location = New System.Drawing.Point(210, 81)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(41, 16)
        Me.Label23.TabIndex = 32
        Me.Label23.Text = "Zero"
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Navy
        Me.Label22.Location = New System.Drawing.Point(12, 81)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(89, 16)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "Valore Max"
        'txMax
        Me.txMax.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txMax.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txMax.Location = New System.Drawing.Point(129, 70)
        Me.txMax.MaxLength = 3
        Me.txMax.Name = "txMax"
        Me.txMax.Size = New System.Drawing.Size(63, 33)
        Me.txMax.TabIndex = 30
        Me.txMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txMax.WordWrap = False
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Navy
        Me.Label21.Location = New System.Drawing.Point(12, 37)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(84, 16)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "Valore Min"
        'txMin
        Me.txMin.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txMin.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txMin.Location = New System.Drawing.Point(129, 26)
        Me.txMin.MaxLength = 3
        Me.txMin.Name = "txMin"
        Me.txMin.Size = New System.Drawing.Size(63, 33)
        Me.txMin.TabIndex = 2
        Me.txMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txMin.WordWrap = False
        'btUscitaUSB
        Me.btUscitaUSB.ForeColor = System.Drawing.Color.DarkRed
        Me.btUscitaUSB.Location = New System.Drawing.Point(576, 491)
        Me.btUscitaUSB.Name = "btUscitaUSB"
        Me.btUscitaUSB.Size = New System.Drawing.Size(182, 34)
        Me.btUscitaUSB.TabIndex = 44
        Me.btUscitaUSB.Text = "Uscita USB"
        Me.btUscitaUSB.UseVisualStyleBackColor = True
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Navy
        Me.Label25.Location = New System.Drawing.Point(719, 178)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(83, 16)
        Me.Label25.TabIndex = 43
        Me.Label25.Text = "Checksum"
        'txCheck
        Me.txCheck.Enabled = False
        Me.txCheck.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCheck.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txCheck.Location = New System.Drawing.Point(653, 172)
        Me.txCheck.MaxLength = 3
        Me.txCheck.Name = "txCheck"
        Me.txCheck.Size = New System.Drawing.Size(60, 33)
        Me.txCheck.TabIndex = 34
        Me.txCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txCheck.WordWrap = False
        'btRiceviSveglie
        Me.btRiceviSveglie.AccessibleDescription = ""
        Me.btRiceviSveglie.ForeColor = System.Drawing.Color.Navy
        Me.btRiceviSveglie.Location = New System.Drawing.Point(31, 491)
        Me.btRiceviSveglie.Name = "btRiceviSveglie"
        Me.btRiceviSveglie.Size = New System.Drawing.Size(182, 34)
        Me.btRiceviSveglie.TabIndex = 32
        Me.btRiceviSveglie.Tag = ""
        Me.btRiceviSveglie.Text = "Ricevi dati in memoria"
        Me.btRiceviSveglie.UseVisualStyleBackColor = True
        'GroupBox4
        Me.GroupBox4.Controls.Add(Me.cbLingua)
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(483, 141)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(161, 71)
        Me.GroupBox4.TabIndex = 31
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Lingua"
        'cbLingua
        Me.cbLingua.ForeColor = System.Drawing.Color.Navy
        Me.cbLingua.FormattingEnabled = True
        Me.cbLingua.Location = New System.Drawing.Point(15, 38)
        Me.cbLingua.Name = "cbLingua"
        Me.cbLingua.Size = New System.Drawing.Size(125, 24)
        Me.cbLingua.TabIndex = 4
        'btAggiornaSveglie
        Me.btAggiornaSveglie.ForeColor = System.Drawing.Color.Navy
        Me.btAggiornaSveglie.Location = New System.Drawing.Point(243, 491)
        Me.btAggiornaSveglie.Name = "btAggiornaSveglie"
        Me.btAggiornaSveglie.Size = New System.Drawing.Size(182, 34)
        Me.btAggiornaSveglie.TabIndex = 30
        Me.btAggiornaSveglie.Text = "Invia dati memoria"
        Me.btAggiornaSveglie.UseVisualStyleBackColor = True
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.cbSV3)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.txSV3min)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.txSV3ore)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.cbSV2)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txSV2min)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txSV2ore)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.cbSV1)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txSV1min)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txSV1ore)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(30, 141)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(435, 227)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Sveglie"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.Location = New System.Drawing.Point(6, 192)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 16)
        Me.Label17.TabIndex = 42
        Me.Label17.Text = "Sveglia 3"
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Navy
        Me.Label18.Location = New System.Drawing.Point(209, 162)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(94, 16)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "Tipo sveglia"
        'cbSV3
        Me.cbSV3.ForeColor = System.Drawing.Color.Navy
        Me.cbSV3.FormattingEnabled = True
        Me.cbSV3.Location = New System.Drawing.Point(212, 181)
        Me.cbSV3.Name = "cbSV3"
        Me.cbSV3.Size = New System.Drawing.Size(171, 24)
        Me.cbSV3.TabIndex = 9
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.Location = New System.Drawing.Point(152, 162)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 16)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "Min"
        'txSV3min
        Me.txSV3min.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txSV3min.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txSV3min.Location = New System.Drawing.Point(155, 181)
        Me.txSV3min.MaxLength = 2
        Me.txSV3min.Name = "txSV3min"
        Me.txSV3min.Size = New System.Drawing.Size(39, 33)
        Me.txSV3min.TabIndex = 8
        Me.txSV3min.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txSV3min.WordWrap = False
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Navy
        Me.Label20.Location = New System.Drawing.Point(95, 162)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(34, 16)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "Ore"
        'txSV3ore
        Me.txSV3ore.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txSV3ore.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txSV3ore.Location = New System.Drawing.Point(98, 181)
        Me.txSV3ore.MaxLength = 2
        Me.txSV3ore.Name = "txSV3ore"
        Me.txSV3ore.Size = New System.Drawing.Size(39, 33)
        Me.txSV3ore.TabIndex = 7
        Me.txSV3ore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txSV3ore.WordWrap = False
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.Location = New System.Drawing.Point(6, 118)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 16)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "Sveglia 2"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.Location = New System.Drawing.Point(209, 88)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 16)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "Tipo sveglia"
        'cbSV2
        Me.cbSV2.ForeColor = System.Drawing.Color.Navy
        Me.cbSV2.FormattingEnabled = True
        Me.cbSV2.Location = New System.Drawing.Point(212, 107)
        Me.cbSV2.Name = "cbSV2"
        Me.cbSV2.Size = New System.Drawing.Size(171, 24)
        Me.cbSV2.TabIndex = 33
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.Location = New System.Drawing.Point(152, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(33, 16)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Min"
        'txSV2min
        Me.txSV2min.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txSV2min.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txSV2min.Location = New System.Drawing.Point(155, 107)
        Me.txSV2min.MaxLength = 2
        Me.txSV2min.Name = "txSV2min"
        Me.txSV2min.Size = New System.Drawing.Size(39, 33)
        Me.txSV2min.TabIndex = 5
        Me.txSV2min.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txSV2min.WordWrap = False
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.Location = New System.Drawing.Point(95, 88)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 16)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "Ore"
        'txSV2ore
        Me.txSV2ore.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txSV2ore.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txSV2ore.Location = New System.Drawing.Point(98, 107)
        Me.txSV2ore.MaxLength = 2
        Me.txSV2ore.Name = "txSV2ore"
        Me.txSV2ore.Size = New System.Drawing.Size(39, 33)
        Me.txSV2ore.TabIndex = 4
        Me.txSV2ore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txSV2ore.WordWrap = False
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Location = New System.Drawing.Point(6, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 16)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "Sveglia 1"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.Location = New System.Drawing.Point(209, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 16)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "Tipo sveglia"
        'cbSV1
        Me.cbSV1.ForeColor = System.Drawing.Color.Navy
        Me.cbSV1.FormattingEnabled = True
        Me.cbSV1.Location = New System.Drawing.Point(212, 37)
        Me.cbSV1.Name = "cbSV1"
        Me.cbSV1.Size = New System.Drawing.Size(171, 24)
        Me.cbSV1.TabIndex = 3
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(152, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 16)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Min"
        'txSV1min
        Me.txSV1min.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txSV1min.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txSV1min.Location = New System.Drawing.Point(155, 37)
        Me.txSV1min.MaxLength = 2
        Me.txSV1min.Name = "txSV1min"
        Me.txSV1min.Size = New System.Drawing.Size(39, 33)
        Me.txSV1min.TabIndex = 2
        Me.txSV1min.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txSV1min.WordWrap = False
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(95, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 16)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Ore"
        'txSV1ore
        Me.txSV1ore.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txSV1ore.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txSV1ore.Location = New System.Drawing.Point(98, 37)
        Me.txSV1ore.MaxLength = 2
        Me.txSV1ore.Name = "txSV1ore"
        Me.txSV1ore.Size = New System.Drawing.Size(39, 33)
        Me.txSV1ore.TabIndex = 1
        Me.txSV1ore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txSV1ore.WordWrap = False
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.btAggiornaOrologio)
        Me.GroupBox1.Controls.Add(Me.txAnno)
        Me.GroupBox1.Controls.Add(Me.txMese)
        Me.GroupBox1.Controls.Add(Me.txGiorno)
        Me.GroupBox1.Controls.Add(Me.txGsett)
        Me.GroupBox1.Controls.Add(Me.txSecondi)
        Me.GroupBox1.Controls.Add(Me.txMinuti)
        Me.GroupBox1.Controls.Add(Me.txOra)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(30, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(844, 111)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Orologio di sistema"
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(503, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 16)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Anno"
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(449, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 16)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Mese"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(392, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 16)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Giorno"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(209, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 16)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Giorno settimana"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(151, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 16)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Sec"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(94, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 16)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Min"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(37, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 16)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Ore"
        'btAggiornaOrologio
        Me.btAggiornaOrologio.ForeColor = System.Drawing.Color.Navy
        Me.btAggiornaOrologio.Location = New System.Drawing.Point(620, 61)
        Me.btAggiornaOrologio.Name = "btAggiornaOrologio"
        Me.btAggiornaOrologio.Size = New System.Drawing.Size(182, 34)
        Me.btAggiornaOrologio.TabIndex = 29
        Me.btAggiornaOrologio.Text = "Aggiorna Datario PIC"
        Me.btAggiornaOrologio.UseVisualStyleBackColor = True
        'txAnno
        Me.txAnno.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txAnno.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txAnno.Location = New System.Drawing.Point(507, 62)
        Me.txAnno.MaxLength = 4
        Me.txAnno.Name = "txAnno"
        Me.txAnno.Size = New System.Drawing.Size(67, 33)
        Me.txAnno.TabIndex = 21
        Me.txAnno.TabStop = False
        Me.txAnno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txAnno.WordWrap = False
        'txMese
        Me.txMese.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txMese.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txMese.Location = New System.Drawing.Point(453, 62)
        Me.txMese.MaxLength = 2
        Me.txMese.Name = "txMese"
        Me.txMese.Size = New System.Drawing.Size(39, 33)
        Me.txMese.TabIndex = 20
        Me.txMese.TabStop = False
        Me.txMese.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txMese.WordWrap = False
        'txGiorno
        Me.txGiorno.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txGiorno.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txGiorno.Location = New System.Drawing.Point(396, 62)
        Me.txGiorno.MaxLength = 2
        Me.txGiorno.Name = "txGiorno"
        Me.txGiorno.Size = New System.Drawing.Size(39, 33)
        Me.txGiorno.TabIndex = 19
        Me.txGiorno.TabStop = False
        Me.txGiorno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txGiorno.WordWrap = False
        'txGsett
        Me.txGsett.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txGsett.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txGsett.Location = New System.Drawing.Point(213, 62)
        Me.txGsett.MaxLength = 10
        Me.txGsett.Name = "txGsett"
        Me.txGsett.Size = New System.Drawing.Size(165, 33)
        Me.txGsett.TabIndex = 18
        Me.txGsett.TabStop = False
        Me.txGsett.WordWrap = False
        'txSecondi
        Me.txSecondi.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txSecondi.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txSecondi.Location = New System.Drawing.Point(155, 62)
        Me.txSecondi.MaxLength = 2
        Me.txSecondi.Name = "txSecondi"
        Me.txSecondi.Size = New System.Drawing.Size(39, 33)
        Me.txSecondi.TabIndex = 17
        Me.txSecondi.TabStop = False
        Me.txSecondi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txSecondi.WordWrap = False
        'txMinuti
        Me.txMinuti.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txMinuti.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txMinuti.Location = New System.Drawing.Point(98, 62)
        Me.txMinuti.MaxLength = 2
        Me.txMinuti.Name = "txMinuti"
        Me.txMinuti.Size = New System.Drawing.Size(39, 33)
        Me.txMinuti.TabIndex = 16
        Me.txMinuti.TabStop = False
        Me.txMinuti.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txMinuti.WordWrap = False
        'txOra
        Me.txOra.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txOra.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txOra.Location = New System.Drawing.Point(41, 62)
        Me.txOra.MaxLength = 2
        Me.txOra.Name = "txOra"
        Me.txOra.Size = New System.Drawing.Size(39, 33)
        Me.txOra.TabIndex = 15
        Me.txOra.TabStop = False
        Me.txOra.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txOra.WordWrap = False
        'tabCF
        Me.tabCF.AutoScroll = True
        Me.tabCF.Controls.Add(Me.btAggiornaRecord)
        Me.tabCF.Controls.Add(FlagLabel)
        Me.tabCF.Controls.Add(Me.FlagCheckBox)
        Me.tabCF.Controls.Add(NomeLabel)
        Me.tabCF.Controls.Add(Me.NomeTextBox)
        Me.tabCF.Controls.Add(AnnoLabel)
        Me.tabCF.Controls.Add(Me.AnnoTextBox)
        Me.tabCF.Controls.Add(MeseLabel)
        Me.tabCF.Controls.Add(Me.MeseTextBox)
        Me.tabCF.Controls.Add(GiornoLabel)
        Me.tabCF.Controls.Add(Me.GiornoTextBox)
        Me.tabCF.Controls.Add(ProgressivoLabel)
        Me.tabCF.Controls.Add(Me.ProgressivoTextBox)
        Me.tabCF.Controls.Add(Me.btAggiornaCF)
        Me.tabCF.Controls.Add(Me.DataGridView1)
        Me.tabCF.Controls.Add(Me.Label1)
        Me.tabCF.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCF.Location = New System.Drawing.Point(4, 25)
        Me.tabCF.Name = "tabCF"
        Me.tabCF.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCF.Size = New System.Drawing.Size(977, 533)
        Me.tabCF.TabIndex = 1
        Me.tabCF.Text = "Compleanni e Feste"
        Me.tabCF.UseVisualStyleBackColor = True
        'btAggiornaRecord
        Me.btAggiornaRecord.ForeColor = System.Drawing.Color.Navy
        Me.btAggiornaRecord.Location = New System.Drawing.Point(24, 463)
        Me.btAggiornaRecord.Name = "btAggiornaRecord"
        Me.btAggiornaRecord.Size = New System.Drawing.Size(267, 34)
        Me.btAggiornaRecord.TabIndex = 37
        Me.btAggiornaRecord.Text = "Aggiorna Record"
        Me.btAggiornaRecord.UseVisualStyleBackColor = True
        'FlagCheckBox
        Me.FlagCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.QueryCFBindingSource, "Flag", True))
        Me.FlagCheckBox.Location = New System.Drawing.Point(506, 406)
        Me.FlagCheckBox.Name = "FlagCheckBox"
        Me.FlagCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.FlagCheckBox.TabIndex = 36
        Me.FlagCheckBox.Text = "CheckBox1"
        Me.FlagCheckBox.UseVisualStyleBackColor = True
        'QueryCFBindingSource
        Me.QueryCFBindingSource.AllowNew = False
        Me.QueryCFBindingSource.DataMember = "QueryCF"
        Me.QueryCFBindingSource.DataSource = Me.ClockDataSet
        'ClockDataSet
        Me.ClockDataSet.DataSetName = "ClockDataSet"
        Me.ClockDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'NomeTextBox
        Me.NomeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.QueryCFBindingSource, "Nome", True))
        Me.NomeTextBox.Location = New System.Drawing.Point(126, 406)
        Me.NomeTextBox.MaxLength = 20
        Me.NomeTextBox.Name = "NomeTextBox"
        Me.NomeTextBox.Size = New System.Drawing.Size(296, 23)
        Me.NomeTextBox.TabIndex = 35
        'AnnoTextBox
        Me.AnnoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.QueryCFBindingSource, "Anno", True))
        Me.AnnoTextBox.Location = New System.Drawing.Point(698, 363)
        Me.AnnoTextBox.MaxLength = 4
        Me.AnnoTextBox.Name = "AnnoTextBox"
        Me.AnnoTextBox.Size = New System.Drawing.Size(100, 23)
        Me.AnnoTextBox.TabIndex = 34
        'MeseTextBox
        Me.MeseTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.QueryCFBindingSource, "Mese", True))
        Me.MeseTextBox.Location = New System.Drawing.Point(506, 363)
        Me.MeseTextBox.MaxLength = 2
        Me.MeseTextBox.Name = "MeseTextBox"
        Me.MeseTextBox.Size = New System.Drawing.Size(100, 23)
        Me.MeseTextBox.TabIndex = 33
        'GiornoTextBox
        Me.GiornoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.QueryCFBindingSource, "Giorno", True))
        Me.GiornoTextBox.Location = New System.Drawing.Point(322, 363)
        Me.GiornoTextBox.MaxLength = 2
        Me.GiornoTextBox.Name = "GiornoTextBox"
        Me.GiornoTextBox.Size = New System.Drawing.Size(100, 23)
        Me.GiornoTextBox.TabIndex = 32
        'ProgressivoTextBox
        Me.ProgressivoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.QueryCFBindingSource, "Progressivo", True))
        Me.ProgressivoTextBox.Enabled = False
        Me.ProgressivoTextBox.Location = New System.Drawing.Point(126, 363)
        Me.ProgressivoTextBox.Name = "ProgressivoTextBox"
        Me.ProgressivoTextBox.Size = New System.Drawing.Size(100, 23)
        Me.ProgressivoTextBox.TabIndex = 31
        'btAggiornaCF
        Me.btAggiornaCF.ForeColor = System.Drawing.Color.Navy
        Me.btAggiornaCF.Location = New System.Drawing.Point(531, 463)
        Me.btAggiornaCF.Name = "btAggiornaCF"
        Me.btAggiornaCF.Size = New System.Drawing.Size(267, 34)
        Me.btAggiornaCF.TabIndex = 30
        Me.btAggiornaCF.Text = "Aggiorna Compleanni e Feste"
        Me.btAggiornaCF.UseVisualStyleBackColor = True
        'DataGridView1
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewCheckBoxColumn1})
        Me.DataGridView1.DataSource = Me.QueryCFBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(974, 341)
        Me.DataGridView1.TabIndex = 2
        'DataGridViewTextBoxColumn1
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Progressivo"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Progressivo"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        'DataGridViewTextBoxColumn2
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Giorno"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Giorno"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        'DataGridViewTextBoxColumn3
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Mese"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Mese"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        'DataGridViewTextBoxColumn4
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Anno"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Anno"
        Me.DataGridViewTextBoxColumn4.MaxInputLength = 4
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        'DataGridViewTextBoxColumn5
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Nome"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Nome"
        Me.DataGridViewTextBoxColumn5.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 300
        'DataGridViewCheckBoxColumn1
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "Flag"
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Flag"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.ReadOnly = True
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(630, 409)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(238, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Flag Sì=Compleanno, No=Festa"
        'tabConfig
        Me.tabConfig.Controls.Add(Me.GroupBox3)
        Me.tabConfig.Location = New System.Drawing.Point(4, 25)
        Me.tabConfig.Name = "tabConfig"
        Me.tabConfig.Padding = New System.Windows.Forms.Padding(3)
        Me.tabConfig.Size = New System.Drawing.Size(977, 533)
        Me.tabConfig.TabIndex = 2
        Me.tabConfig.Text = "Configurazione"
        Me.tabConfig.UseVisualStyleBackColor = True
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.cbPortName)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(63, 51)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(525, 305)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Impostazioni porta seriale"
        'cbPortName
        Me.cbPortName.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPortName.ForeColor = System.Drawing.SystemColors.Desktop
        Me.cbPortName.FormattingEnabled = True
        Me.cbPortName.Location = New System.Drawing.Point(126, 35)
        Me.cbPortName.Name = "cbPortName"
        Me.cbPortName.Size = New System.Drawing.Size(182, 31)
        Me.cbPortName.TabIndex = 32
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Navy
        Me.Label24.Location = New System.Drawing.Point(20, 46)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(81, 17)
        Me.Label24.TabIndex = 31
        Me.Label24.Text = "Port Name"
        'Timer1
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 200
        'QueryCFTableAdapter
        Me.QueryCFTableAdapter.ClearBeforeFill = True
        'TableAdapterManager
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.Connection = Nothing
        Me.TableAdapterManager.UpdateOrder = ClockPIC.ClockDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        'GroupBox6
        Me.GroupBox6.Controls.Add(Me.txCurpos)
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox6.Location = New System.Drawing.Point(30, 383)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(182, 89)
        Me.GroupBox6.TabIndex = 46
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Posizione Cursore"
        'txCurpos
        Me.txCurpos.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCurpos.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txCurpos.Location = New System.Drawing.Point(9, 33)
        Me.txCurpos.MaxLength = 3
        Me.txCurpos.Name = "txCurpos"
        Me.txCurpos.Size = New System.Drawing.Size(63, 33)
        Me.txCurpos.TabIndex = 3
        Me.txCurpos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txCurpos.WordWrap = False
        'frmClock
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(986, 564)
        Me.Controls.Add(Me.Tab1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmClock"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clock PIC 18F4620 (by Mario Rossi & Luca Bianchi) v. 3.00"
        Me.Tab1.ResumeLayout(False)
        Me.TabControlli.ResumeLayout(False)
        Me.TabControlli.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tabCF.ResumeLayout(False)
        Me.tabCF.PerformLayout()
        CType(Me.QueryCFBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClockDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabConfig.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab1 As System.Windows.Forms.TabControl
    Friend WithEvents TabControlli As System.Windows.Forms.TabPage
    Friend WithEvents tabCF As System.Windows.Forms.TabPage
    Friend WithEvents CFBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tabConfig As System.Windows.Forms.TabPage
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressivoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GiornoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeseDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AnnoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FlagDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txAnno As System.Windows.Forms.TextBox
    Friend WithEvents txMese As System.Windows.Forms.TextBox
    Friend WithEvents txGiorno As System.Windows.Forms.TextBox
    Friend WithEvents txGsett As System.Windows.Forms.TextBox
    Friend WithEvents txSecondi As System.Windows.Forms.TextBox
    Friend WithEvents txMinuti As System.Windows.Forms.TextBox
    Friend WithEvents txOra As System.Windows.Forms.TextBox
    Friend WithEvents btAggiornaOrologio As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txSV1min As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txSV1ore As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbSV1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cbSV3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txSV3min As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txSV3ore As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cbSV2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txSV2min As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txSV2ore As System.Windows.Forms.TextBox
    Friend WithEvents btAggiornaSveglie As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents btAggiornaCF As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cbLingua As System.Windows.Forms.ComboBox
    Friend WithEvents FlagCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NomeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AnnoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MeseTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GiornoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProgressivoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TableAdapterManager As ClockPIC.ClockDataSetTableAdapters.TableAdapterManager
    Friend WithEvents btRiceviSveglie As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txCheck As System.Windows.Forms.TextBox
    Friend WithEvents btUscitaUSB As System.Windows.Forms.Button
    Public WithEvents ClockDataSet As ClockPIC.ClockDataSet
    Public WithEvents QueryCFBindingSource As System.Windows.Forms.BindingSource
    Public WithEvents QueryCFTableAdapter As ClockPIC.ClockDataSetTableAdapters.QueryCFTableAdapter
    Friend WithEvents btAggiornaRecord As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cbPortName As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txMax As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txMin As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ckLum As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txCurpos As System.Windows.Forms.TextBox

End Class
