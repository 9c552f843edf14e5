Partial Class FrmPaziente
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPaziente))
        Me.C1Ribbon1 = New C1.Win.C1Ribbon.C1Ribbon
        Me.RibbonApplicationMenu1 = New C1.Win.C1Ribbon.RibbonApplicationMenu
        Me.RibbonConfigToolBar1 = New C1.Win.C1Ribbon.RibbonConfigToolBar
        Me.RibbonQat1 = New C1.Win.C1Ribbon.RibbonQat
        Me.RibbonButton_HomeAzione_Registra = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonButton_HomeFinestra_Chiudi = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonTab1 = New C1.Win.C1Ribbon.RibbonTab
        Me.RibbonGroup_HomeAzione = New C1.Win.C1Ribbon.RibbonGroup
        Me.RibbonButton_HomeAzione_Nuovo = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonSeparator1 = New C1.Win.C1Ribbon.RibbonSeparator
        Me.RibbonButton_HomeAzione_Modifica = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonButton_HomeAzione_Annulla = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonButton_HomeAzione_Cancella = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonSeparator2 = New C1.Win.C1Ribbon.RibbonSeparator
        Me.RibbonGroup_HomeSpostamento = New C1.Win.C1Ribbon.RibbonGroup
        Me.RibbonButton_HomeSpostamento_Inizio = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonButton_HomeSpostamento_Indietro = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonSeparator3 = New C1.Win.C1Ribbon.RibbonSeparator
        Me.RibbonEditBox_HomeSpostamento_Posizione = New C1.Win.C1Ribbon.RibbonEditBox
        Me.RibbonSeparator4 = New C1.Win.C1Ribbon.RibbonSeparator
        Me.RibbonButton_HomeSpostamento_Fine = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonButton_HomeSpostamento_Avanti = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonGroup_HomeStampa = New C1.Win.C1Ribbon.RibbonGroup
        Me.RibbonButton_HomeStampa_Anteprima = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonButton_HomeStampa_Stampa = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonGroup_HomeFinestra = New C1.Win.C1Ribbon.RibbonGroup
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.cbSesso = New System.Windows.Forms.ComboBox
        Me.lblSesso = New System.Windows.Forms.Label
        Me.editNome = New System.Windows.Forms.TextBox
        Me.editCognome = New System.Windows.Forms.TextBox
        Me.lblNominativo = New System.Windows.Forms.Label
        Me.C1DockingTab1 = New C1.Win.C1Command.C1DockingTab
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.editComuneNascita = New System.Windows.Forms.TextBox
        Me.lblComuneNascita = New System.Windows.Forms.Label
        Me.deditDataNascita = New C1.Win.C1Input.C1DateEdit
        Me.lblDataNascita = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.editCellulare1 = New System.Windows.Forms.MaskedTextBox
        Me.editFax = New System.Windows.Forms.TextBox
        Me.lblFax = New System.Windows.Forms.Label
        Me.editProvincia = New System.Windows.Forms.MaskedTextBox
        Me.editCAP = New System.Windows.Forms.MaskedTextBox
        Me.editEmail = New System.Windows.Forms.TextBox
        Me.editTelefono3 = New System.Windows.Forms.TextBox
        Me.editTelefono2 = New System.Windows.Forms.TextBox
        Me.editTelefono1 = New System.Windows.Forms.TextBox
        Me.editCitta = New System.Windows.Forms.TextBox
        Me.editIndirizzo = New System.Windows.Forms.TextBox
        Me.lblEMail = New System.Windows.Forms.Label
        Me.lblCellulare1 = New System.Windows.Forms.Label
        Me.lblRecapiti = New System.Windows.Forms.Label
        Me.lblProvincia = New System.Windows.Forms.Label
        Me.lblCitta = New System.Windows.Forms.Label
        Me.lblCAP = New System.Windows.Forms.Label
        Me.lblIndirizzo = New System.Windows.Forms.Label
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage
        Me.dgrRichieste = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.ctmsRichieste = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiRichieste_StampaFoglioDelega = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiRichieste_AnnullaData = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRichieste_AnnullaData_UltimataIl = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRichieste_AnnullaData_ConsegnataIl = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRichieste_AnnullaData_RestituitaIl = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRichieste_AnnullaData_BollaDel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiRichieste_Cancella = New System.Windows.Forms.ToolStripMenuItem
        Me.dsPaziente_Richiesta = New ArchCartDermo.NET.dsPaziente_Richiesta
        Me.dgrRicoveri = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.ctmsRicoveri = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiRicoveri_Cancella = New System.Windows.Forms.ToolStripMenuItem
        Me.dsPaziente_Ricovero = New ArchCartDermo.NET.dsPaziente_Ricovero
        Me.dgrCartelle = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.ctmsCartelle = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiCartelle_Cancella = New System.Windows.Forms.ToolStripMenuItem
        Me.dsPaziente_Cartella = New ArchCartDermo.NET.dsPaziente_Cartella
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab1.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.deditDataNascita, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.C1DockingTabPage2.SuspendLayout()
        CType(Me.dgrRichieste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmsRichieste.SuspendLayout()
        CType(Me.dsPaziente_Richiesta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrRicoveri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmsRicoveri.SuspendLayout()
        CType(Me.dsPaziente_Ricovero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrCartelle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmsCartelle.SuspendLayout()
        CType(Me.dsPaziente_Cartella, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1Ribbon1
        '
        Me.C1Ribbon1.ApplicationMenuHolder = Me.RibbonApplicationMenu1
        Me.C1Ribbon1.ConfigToolBarHolder = Me.RibbonConfigToolBar1
        Me.C1Ribbon1.Name = "C1Ribbon1"
        Me.C1Ribbon1.QatHolder = Me.RibbonQat1
        Me.C1Ribbon1.Tabs.Add(Me.RibbonTab1)
        '
        'RibbonApplicationMenu1
        '
        Me.RibbonApplicationMenu1.Name = "RibbonApplicationMenu1"
        Me.RibbonApplicationMenu1.SmallImage = CType(resources.GetObject("RibbonApplicationMenu1.SmallImage"), System.Drawing.Image)
        '
        'RibbonConfigToolBar1
        '
        Me.RibbonConfigToolBar1.Name = "RibbonConfigToolBar1"
        '
        'RibbonQat1
        '
        Me.RibbonQat1.ItemLinks.Add(Me.RibbonButton_HomeAzione_Registra)
        Me.RibbonQat1.ItemLinks.Add(Me.RibbonButton_HomeFinestra_Chiudi)
        Me.RibbonQat1.Name = "RibbonQat1"
        '
        'RibbonButton_HomeAzione_Registra
        '
        Me.RibbonButton_HomeAzione_Registra.LargeImage = CType(resources.GetObject("RibbonButton_HomeAzione_Registra.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_HomeAzione_Registra.Name = "RibbonButton_HomeAzione_Registra"
        Me.RibbonButton_HomeAzione_Registra.Text = "Registra"
        Me.RibbonButton_HomeAzione_Registra.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overflow
        Me.RibbonButton_HomeAzione_Registra.ToolTip = "Registra scheda"
        '
        'RibbonButton_HomeFinestra_Chiudi
        '
        Me.RibbonButton_HomeFinestra_Chiudi.LargeImage = CType(resources.GetObject("RibbonButton_HomeFinestra_Chiudi.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_HomeFinestra_Chiudi.Name = "RibbonButton_HomeFinestra_Chiudi"
        Me.RibbonButton_HomeFinestra_Chiudi.Text = "Chiudi"
        Me.RibbonButton_HomeFinestra_Chiudi.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overflow
        Me.RibbonButton_HomeFinestra_Chiudi.ToolTip = "Chiudi scheda"
        '
        'RibbonTab1
        '
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup_HomeAzione)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup_HomeSpostamento)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup_HomeStampa)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup_HomeFinestra)
        Me.RibbonTab1.Name = "RibbonTab1"
        Me.RibbonTab1.Text = "Home"
        '
        'RibbonGroup_HomeAzione
        '
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonButton_HomeAzione_Nuovo)
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonSeparator1)
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonButton_HomeAzione_Modifica)
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonButton_HomeAzione_Annulla)
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonButton_HomeAzione_Cancella)
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonSeparator2)
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonButton_HomeAzione_Registra)
        Me.RibbonGroup_HomeAzione.Name = "RibbonGroup_HomeAzione"
        Me.RibbonGroup_HomeAzione.Text = "Azione"
        '
        'RibbonButton_HomeAzione_Nuovo
        '
        Me.RibbonButton_HomeAzione_Nuovo.LargeImage = CType(resources.GetObject("RibbonButton_HomeAzione_Nuovo.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_HomeAzione_Nuovo.Name = "RibbonButton_HomeAzione_Nuovo"
        Me.RibbonButton_HomeAzione_Nuovo.Text = "Nuovo"
        Me.RibbonButton_HomeAzione_Nuovo.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overflow
        Me.RibbonButton_HomeAzione_Nuovo.ToolTip = "Nuova scheda"
        '
        'RibbonSeparator1
        '
        Me.RibbonSeparator1.Name = "RibbonSeparator1"
        '
        'RibbonButton_HomeAzione_Modifica
        '
        Me.RibbonButton_HomeAzione_Modifica.Name = "RibbonButton_HomeAzione_Modifica"
        Me.RibbonButton_HomeAzione_Modifica.SmallImage = CType(resources.GetObject("RibbonButton_HomeAzione_Modifica.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeAzione_Modifica.Text = "Modifica"
        Me.RibbonButton_HomeAzione_Modifica.ToolTip = "Modifica scheda"
        '
        'RibbonButton_HomeAzione_Annulla
        '
        Me.RibbonButton_HomeAzione_Annulla.Name = "RibbonButton_HomeAzione_Annulla"
        Me.RibbonButton_HomeAzione_Annulla.SmallImage = CType(resources.GetObject("RibbonButton_HomeAzione_Annulla.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeAzione_Annulla.Text = "Annulla"
        Me.RibbonButton_HomeAzione_Annulla.ToolTip = "Annulla modifica"
        '
        'RibbonButton_HomeAzione_Cancella
        '
        Me.RibbonButton_HomeAzione_Cancella.Name = "RibbonButton_HomeAzione_Cancella"
        Me.RibbonButton_HomeAzione_Cancella.SmallImage = CType(resources.GetObject("RibbonButton_HomeAzione_Cancella.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeAzione_Cancella.Text = "Cancella"
        Me.RibbonButton_HomeAzione_Cancella.ToolTip = "Cancella scheda"
        '
        'RibbonSeparator2
        '
        Me.RibbonSeparator2.Name = "RibbonSeparator2"
        '
        'RibbonGroup_HomeSpostamento
        '
        Me.RibbonGroup_HomeSpostamento.Items.Add(Me.RibbonButton_HomeSpostamento_Inizio)
        Me.RibbonGroup_HomeSpostamento.Items.Add(Me.RibbonButton_HomeSpostamento_Indietro)
        Me.RibbonGroup_HomeSpostamento.Items.Add(Me.RibbonSeparator3)
        Me.RibbonGroup_HomeSpostamento.Items.Add(Me.RibbonEditBox_HomeSpostamento_Posizione)
        Me.RibbonGroup_HomeSpostamento.Items.Add(Me.RibbonSeparator4)
        Me.RibbonGroup_HomeSpostamento.Items.Add(Me.RibbonButton_HomeSpostamento_Fine)
        Me.RibbonGroup_HomeSpostamento.Items.Add(Me.RibbonButton_HomeSpostamento_Avanti)
        Me.RibbonGroup_HomeSpostamento.Name = "RibbonGroup_HomeSpostamento"
        Me.RibbonGroup_HomeSpostamento.Text = "Spostamento"
        '
        'RibbonButton_HomeSpostamento_Inizio
        '
        Me.RibbonButton_HomeSpostamento_Inizio.Name = "RibbonButton_HomeSpostamento_Inizio"
        Me.RibbonButton_HomeSpostamento_Inizio.SmallImage = CType(resources.GetObject("RibbonButton_HomeSpostamento_Inizio.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeSpostamento_Inizio.Text = "Inzio"
        Me.RibbonButton_HomeSpostamento_Inizio.ToolTip = "Vai alla prima scheda"
        '
        'RibbonButton_HomeSpostamento_Indietro
        '
        Me.RibbonButton_HomeSpostamento_Indietro.Name = "RibbonButton_HomeSpostamento_Indietro"
        Me.RibbonButton_HomeSpostamento_Indietro.SmallImage = CType(resources.GetObject("RibbonButton_HomeSpostamento_Indietro.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeSpostamento_Indietro.Text = "Indietro"
        Me.RibbonButton_HomeSpostamento_Indietro.ToolTip = "Vai alla scheda precedente"
        '
        'RibbonSeparator3
        '
        Me.RibbonSeparator3.Name = "RibbonSeparator3"
        '
        'RibbonEditBox_HomeSpostamento_Posizione
        '
        Me.RibbonEditBox_HomeSpostamento_Posizione.Name = "RibbonEditBox_HomeSpostamento_Posizione"
        Me.RibbonEditBox_HomeSpostamento_Posizione.Text = "1 di 0"
        Me.RibbonEditBox_HomeSpostamento_Posizione.TextAreaWidth = 60
        '
        'RibbonSeparator4
        '
        Me.RibbonSeparator4.Name = "RibbonSeparator4"
        '
        'RibbonButton_HomeSpostamento_Fine
        '
        Me.RibbonButton_HomeSpostamento_Fine.Name = "RibbonButton_HomeSpostamento_Fine"
        Me.RibbonButton_HomeSpostamento_Fine.SmallImage = CType(resources.GetObject("RibbonButton_HomeSpostamento_Fine.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeSpostamento_Fine.Text = "Fine"
        Me.RibbonButton_HomeSpostamento_Fine.ToolTip = "Vai all'ultima scheda"
        '
        'RibbonButton_HomeSpostamento_Avanti
        '
        Me.RibbonButton_HomeSpostamento_Avanti.Name = "RibbonButton_HomeSpostamento_Avanti"
        Me.RibbonButton_HomeSpostamento_Avanti.SmallImage = CType(resources.GetObject("RibbonButton_HomeSpostamento_Avanti.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeSpostamento_Avanti.Text = "Avanti"
        Me.RibbonButton_HomeSpostamento_Avanti.ToolTip = "Vai alla successiva scheda"
        '
        'RibbonGroup_HomeStampa
        '
        Me.RibbonGroup_HomeStampa.Items.Add(Me.RibbonButton_HomeStampa_Anteprima)
        Me.RibbonGroup_HomeStampa.Items.Add(Me.RibbonButton_HomeStampa_Stampa)
        Me.RibbonGroup_HomeStampa.Name = "RibbonGroup_HomeStampa"
        Me.RibbonGroup_HomeStampa.Text = "Stampa"
        '
        'RibbonButton_HomeStampa_Anteprima
        '
        Me.RibbonButton_HomeStampa_Anteprima.LargeImage = CType(resources.GetObject("RibbonButton_HomeStampa_Anteprima.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_HomeStampa_Anteprima.Name = "RibbonButton_HomeStampa_Anteprima"
        Me.RibbonButton_HomeStampa_Anteprima.SmallImage = CType(resources.GetObject("RibbonButton_HomeStampa_Anteprima.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeStampa_Anteprima.Text = "Anteprima"
        Me.RibbonButton_HomeStampa_Anteprima.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overflow
        '
        'RibbonButton_HomeStampa_Stampa
        '
        Me.RibbonButton_HomeStampa_Stampa.LargeImage = CType(resources.GetObject("RibbonButton_HomeStampa_Stampa.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_HomeStampa_Stampa.Name = "RibbonButton_HomeStampa_Stampa"
        Me.RibbonButton_HomeStampa_Stampa.SmallImage = CType(resources.GetObject("RibbonButton_HomeStampa_Stampa.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeStampa_Stampa.Text = "Stampa"
        Me.RibbonButton_HomeStampa_Stampa.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overflow
        '
        'RibbonGroup_HomeFinestra
        '
        Me.RibbonGroup_HomeFinestra.Items.Add(Me.RibbonButton_HomeFinestra_Chiudi)
        Me.RibbonGroup_HomeFinestra.Name = "RibbonGroup_HomeFinestra"
        Me.RibbonGroup_HomeFinestra.Text = "Finestra"
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.Name = "C1StatusBar1"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 140)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbSesso)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblSesso)
        Me.SplitContainer1.Panel1.Controls.Add(Me.editNome)
        Me.SplitContainer1.Panel1.Controls.Add(Me.editCognome)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblNominativo)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.C1DockingTab1)
        Me.SplitContainer1.Size = New System.Drawing.Size(742, 433)
        Me.SplitContainer1.SplitterDistance = 35
        Me.SplitContainer1.TabIndex = 0
        '
        'cbSesso
        '
        Me.cbSesso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSesso.FormattingEnabled = True
        Me.cbSesso.Items.AddRange(New Object() {"F", "M"})
        Me.cbSesso.Location = New System.Drawing.Point(531, 6)
        Me.cbSesso.Name = "cbSesso"
        Me.cbSesso.Size = New System.Drawing.Size(44, 21)
        Me.cbSesso.TabIndex = 4
        '
        'lblSesso
        '
        Me.lblSesso.AutoSize = True
        Me.lblSesso.Location = New System.Drawing.Point(489, 9)
        Me.lblSesso.Name = "lblSesso"
        Me.lblSesso.Size = New System.Drawing.Size(36, 13)
        Me.lblSesso.TabIndex = 3
        Me.lblSesso.Text = "Sesso"
        '
        'editNome
        '
        Me.editNome.Location = New System.Drawing.Point(307, 6)
        Me.editNome.Name = "editNome"
        Me.editNome.Size = New System.Drawing.Size(178, 20)
        Me.editNome.TabIndex = 2
        '
        'editCognome
        '
        Me.editCognome.Location = New System.Drawing.Point(103, 6)
        Me.editCognome.Name = "editCognome"
        Me.editCognome.Size = New System.Drawing.Size(198, 20)
        Me.editCognome.TabIndex = 1
        '
        'lblNominativo
        '
        Me.lblNominativo.AutoSize = True
        Me.lblNominativo.Location = New System.Drawing.Point(3, 9)
        Me.lblNominativo.Name = "lblNominativo"
        Me.lblNominativo.Size = New System.Drawing.Size(91, 13)
        Me.lblNominativo.TabIndex = 0
        Me.lblNominativo.Text = "Cognome / Nome"
        '
        'C1DockingTab1
        '
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage1)
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage2)
        Me.C1DockingTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1DockingTab1.Location = New System.Drawing.Point(0, 0)
        Me.C1DockingTab1.Name = "C1DockingTab1"
        Me.C1DockingTab1.Size = New System.Drawing.Size(742, 394)
        Me.C1DockingTab1.TabIndex = 0
        Me.C1DockingTab1.TabsSpacing = 5
        Me.C1DockingTab1.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2007
        Me.C1DockingTab1.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2007Black
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.GroupBox1)
        Me.C1DockingTabPage1.Controls.Add(Me.GroupBox5)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(740, 369)
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "Generale"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.editComuneNascita)
        Me.GroupBox1.Controls.Add(Me.lblComuneNascita)
        Me.GroupBox1.Controls.Add(Me.deditDataNascita)
        Me.GroupBox1.Controls.Add(Me.lblDataNascita)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(569, 75)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'editComuneNascita
        '
        Me.editComuneNascita.Location = New System.Drawing.Point(89, 40)
        Me.editComuneNascita.Name = "editComuneNascita"
        Me.editComuneNascita.Size = New System.Drawing.Size(448, 20)
        Me.editComuneNascita.TabIndex = 3
        '
        'lblComuneNascita
        '
        Me.lblComuneNascita.AutoSize = True
        Me.lblComuneNascita.Location = New System.Drawing.Point(6, 43)
        Me.lblComuneNascita.Name = "lblComuneNascita"
        Me.lblComuneNascita.Size = New System.Drawing.Size(46, 13)
        Me.lblComuneNascita.TabIndex = 2
        Me.lblComuneNascita.Text = "Comune"
        '
        'deditDataNascita
        '
        Me.deditDataNascita.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.deditDataNascita.Calendar.DayNameLength = 2
        Me.deditDataNascita.Calendar.DayNamesFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.deditDataNascita.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.deditDataNascita.Calendar.TitleFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.deditDataNascita.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.deditDataNascita.FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDate
        Me.deditDataNascita.Location = New System.Drawing.Point(89, 16)
        Me.deditDataNascita.Name = "deditDataNascita"
        Me.deditDataNascita.Size = New System.Drawing.Size(77, 18)
        Me.deditDataNascita.TabIndex = 1
        Me.deditDataNascita.Tag = Nothing
        Me.deditDataNascita.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'lblDataNascita
        '
        Me.lblDataNascita.AutoSize = True
        Me.lblDataNascita.Location = New System.Drawing.Point(6, 16)
        Me.lblDataNascita.Name = "lblDataNascita"
        Me.lblDataNascita.Size = New System.Drawing.Size(48, 13)
        Me.lblDataNascita.TabIndex = 0
        Me.lblDataNascita.Text = "Nato/a il"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.editCellulare1)
        Me.GroupBox5.Controls.Add(Me.editFax)
        Me.GroupBox5.Controls.Add(Me.lblFax)
        Me.GroupBox5.Controls.Add(Me.editProvincia)
        Me.GroupBox5.Controls.Add(Me.editCAP)
        Me.GroupBox5.Controls.Add(Me.editEmail)
        Me.GroupBox5.Controls.Add(Me.editTelefono3)
        Me.GroupBox5.Controls.Add(Me.editTelefono2)
        Me.GroupBox5.Controls.Add(Me.editTelefono1)
        Me.GroupBox5.Controls.Add(Me.editCitta)
        Me.GroupBox5.Controls.Add(Me.editIndirizzo)
        Me.GroupBox5.Controls.Add(Me.lblEMail)
        Me.GroupBox5.Controls.Add(Me.lblCellulare1)
        Me.GroupBox5.Controls.Add(Me.lblRecapiti)
        Me.GroupBox5.Controls.Add(Me.lblProvincia)
        Me.GroupBox5.Controls.Add(Me.lblCitta)
        Me.GroupBox5.Controls.Add(Me.lblCAP)
        Me.GroupBox5.Controls.Add(Me.lblIndirizzo)
        Me.GroupBox5.Location = New System.Drawing.Point(5, 95)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(569, 124)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'editCellulare1
        '
        Me.editCellulare1.Location = New System.Drawing.Point(437, 92)
        Me.editCellulare1.Mask = "+3\999999999999999999"
        Me.editCellulare1.Name = "editCellulare1"
        Me.editCellulare1.Size = New System.Drawing.Size(100, 20)
        Me.editCellulare1.TabIndex = 17
        '
        'editFax
        '
        Me.editFax.Location = New System.Drawing.Point(437, 66)
        Me.editFax.Name = "editFax"
        Me.editFax.Size = New System.Drawing.Size(100, 20)
        Me.editFax.TabIndex = 13
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(407, 70)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(24, 13)
        Me.lblFax.TabIndex = 12
        Me.lblFax.Text = "Fax"
        '
        'editProvincia
        '
        Me.editProvincia.Location = New System.Drawing.Point(437, 40)
        Me.editProvincia.Mask = ">LL"
        Me.editProvincia.Name = "editProvincia"
        Me.editProvincia.Size = New System.Drawing.Size(42, 20)
        Me.editProvincia.TabIndex = 7
        '
        'editCAP
        '
        Me.editCAP.Location = New System.Drawing.Point(89, 39)
        Me.editCAP.Mask = "00000"
        Me.editCAP.Name = "editCAP"
        Me.editCAP.Size = New System.Drawing.Size(54, 20)
        Me.editCAP.TabIndex = 3
        '
        'editEmail
        '
        Me.editEmail.Location = New System.Drawing.Point(89, 92)
        Me.editEmail.Name = "editEmail"
        Me.editEmail.Size = New System.Drawing.Size(312, 20)
        Me.editEmail.TabIndex = 15
        '
        'editTelefono3
        '
        Me.editTelefono3.Location = New System.Drawing.Point(301, 66)
        Me.editTelefono3.Name = "editTelefono3"
        Me.editTelefono3.Size = New System.Drawing.Size(100, 20)
        Me.editTelefono3.TabIndex = 11
        '
        'editTelefono2
        '
        Me.editTelefono2.Location = New System.Drawing.Point(195, 65)
        Me.editTelefono2.Name = "editTelefono2"
        Me.editTelefono2.Size = New System.Drawing.Size(100, 20)
        Me.editTelefono2.TabIndex = 10
        '
        'editTelefono1
        '
        Me.editTelefono1.Location = New System.Drawing.Point(89, 66)
        Me.editTelefono1.Name = "editTelefono1"
        Me.editTelefono1.Size = New System.Drawing.Size(100, 20)
        Me.editTelefono1.TabIndex = 9
        '
        'editCitta
        '
        Me.editCitta.Location = New System.Drawing.Point(195, 40)
        Me.editCitta.Name = "editCitta"
        Me.editCitta.Size = New System.Drawing.Size(206, 20)
        Me.editCitta.TabIndex = 5
        '
        'editIndirizzo
        '
        Me.editIndirizzo.Location = New System.Drawing.Point(89, 13)
        Me.editIndirizzo.Name = "editIndirizzo"
        Me.editIndirizzo.Size = New System.Drawing.Size(448, 20)
        Me.editIndirizzo.TabIndex = 1
        '
        'lblEMail
        '
        Me.lblEMail.AutoSize = True
        Me.lblEMail.Location = New System.Drawing.Point(6, 95)
        Me.lblEMail.Name = "lblEMail"
        Me.lblEMail.Size = New System.Drawing.Size(35, 13)
        Me.lblEMail.TabIndex = 14
        Me.lblEMail.Text = "E-mail"
        '
        'lblCellulare1
        '
        Me.lblCellulare1.AutoSize = True
        Me.lblCellulare1.Location = New System.Drawing.Point(407, 96)
        Me.lblCellulare1.Name = "lblCellulare1"
        Me.lblCellulare1.Size = New System.Drawing.Size(27, 13)
        Me.lblCellulare1.TabIndex = 16
        Me.lblCellulare1.Text = "Cell."
        '
        'lblRecapiti
        '
        Me.lblRecapiti.AutoSize = True
        Me.lblRecapiti.Location = New System.Drawing.Point(6, 68)
        Me.lblRecapiti.Name = "lblRecapiti"
        Me.lblRecapiti.Size = New System.Drawing.Size(46, 13)
        Me.lblRecapiti.TabIndex = 8
        Me.lblRecapiti.Text = "Recapiti"
        '
        'lblProvincia
        '
        Me.lblProvincia.AutoSize = True
        Me.lblProvincia.Location = New System.Drawing.Point(407, 43)
        Me.lblProvincia.Name = "lblProvincia"
        Me.lblProvincia.Size = New System.Drawing.Size(32, 13)
        Me.lblProvincia.TabIndex = 6
        Me.lblProvincia.Text = "Prov."
        '
        'lblCitta
        '
        Me.lblCitta.AutoSize = True
        Me.lblCitta.Location = New System.Drawing.Point(161, 42)
        Me.lblCitta.Name = "lblCitta"
        Me.lblCitta.Size = New System.Drawing.Size(28, 13)
        Me.lblCitta.TabIndex = 4
        Me.lblCitta.Text = "Città"
        '
        'lblCAP
        '
        Me.lblCAP.AutoSize = True
        Me.lblCAP.Location = New System.Drawing.Point(6, 42)
        Me.lblCAP.Name = "lblCAP"
        Me.lblCAP.Size = New System.Drawing.Size(37, 13)
        Me.lblCAP.TabIndex = 2
        Me.lblCAP.Text = "C.A.P."
        '
        'lblIndirizzo
        '
        Me.lblIndirizzo.AutoSize = True
        Me.lblIndirizzo.Location = New System.Drawing.Point(6, 16)
        Me.lblIndirizzo.Name = "lblIndirizzo"
        Me.lblIndirizzo.Size = New System.Drawing.Size(45, 13)
        Me.lblIndirizzo.TabIndex = 0
        Me.lblIndirizzo.Text = "Indirizzo"
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.dgrRichieste)
        Me.C1DockingTabPage2.Controls.Add(Me.dgrRicoveri)
        Me.C1DockingTabPage2.Controls.Add(Me.dgrCartelle)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(740, 369)
        Me.C1DockingTabPage2.TabIndex = 0
        Me.C1DockingTabPage2.Text = "Cartelle, Ricoveri e Richieste"
        '
        'dgrRichieste
        '
        Me.dgrRichieste.AllowAddNew = True
        Me.dgrRichieste.AlternatingRows = True
        Me.dgrRichieste.Caption = "Richieste cartelle"
        Me.dgrRichieste.ContextMenuStrip = Me.ctmsRichieste
        Me.dgrRichieste.DataMember = "Paziente_Richiesta"
        Me.dgrRichieste.DataSource = Me.dsPaziente_Richiesta
        Me.dgrRichieste.GroupByCaption = "Drag a column header here to group by that column"
        Me.dgrRichieste.Images.Add(CType(resources.GetObject("dgrRichieste.Images"), System.Drawing.Image))
        Me.dgrRichieste.Location = New System.Drawing.Point(11, 143)
        Me.dgrRichieste.Name = "dgrRichieste"
        Me.dgrRichieste.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.dgrRichieste.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.dgrRichieste.PreviewInfo.ZoomFactor = 75
        Me.dgrRichieste.PrintInfo.PageSettings = CType(resources.GetObject("dgrRichieste.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.dgrRichieste.Size = New System.Drawing.Size(718, 221)
        Me.dgrRichieste.TabIndex = 2
        Me.dgrRichieste.Text = "C1TrueDBGrid3"
        Me.dgrRichieste.VisualStyle = C1.Win.C1TrueDBGrid.VisualStyle.Office2007Black
        Me.dgrRichieste.PropBag = resources.GetString("dgrRichieste.PropBag")
        '
        'ctmsRichieste
        '
        Me.ctmsRichieste.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRichieste_StampaFoglioDelega, Me.ToolStripSeparator2, Me.tsmiRichieste_AnnullaData, Me.ToolStripSeparator1, Me.tsmiRichieste_Cancella})
        Me.ctmsRichieste.Name = "ctmsPrincipale"
        Me.ctmsRichieste.Size = New System.Drawing.Size(201, 82)
        '
        'tsmiRichieste_StampaFoglioDelega
        '
        Me.tsmiRichieste_StampaFoglioDelega.Image = CType(resources.GetObject("tsmiRichieste_StampaFoglioDelega.Image"), System.Drawing.Image)
        Me.tsmiRichieste_StampaFoglioDelega.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmiRichieste_StampaFoglioDelega.Name = "tsmiRichieste_StampaFoglioDelega"
        Me.tsmiRichieste_StampaFoglioDelega.Size = New System.Drawing.Size(200, 22)
        Me.tsmiRichieste_StampaFoglioDelega.Text = "Stampa Foglio Delega..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(197, 6)
        '
        'tsmiRichieste_AnnullaData
        '
        Me.tsmiRichieste_AnnullaData.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRichieste_AnnullaData_UltimataIl, Me.tsmiRichieste_AnnullaData_ConsegnataIl, Me.tsmiRichieste_AnnullaData_RestituitaIl, Me.tsmiRichieste_AnnullaData_BollaDel})
        Me.tsmiRichieste_AnnullaData.Name = "tsmiRichieste_AnnullaData"
        Me.tsmiRichieste_AnnullaData.Size = New System.Drawing.Size(200, 22)
        Me.tsmiRichieste_AnnullaData.Text = "Annulla data"
        '
        'tsmiRichieste_AnnullaData_UltimataIl
        '
        Me.tsmiRichieste_AnnullaData_UltimataIl.Name = "tsmiRichieste_AnnullaData_UltimataIl"
        Me.tsmiRichieste_AnnullaData_UltimataIl.Size = New System.Drawing.Size(162, 22)
        Me.tsmiRichieste_AnnullaData_UltimataIl.Text = "Ultimata il..."
        '
        'tsmiRichieste_AnnullaData_ConsegnataIl
        '
        Me.tsmiRichieste_AnnullaData_ConsegnataIl.Name = "tsmiRichieste_AnnullaData_ConsegnataIl"
        Me.tsmiRichieste_AnnullaData_ConsegnataIl.Size = New System.Drawing.Size(162, 22)
        Me.tsmiRichieste_AnnullaData_ConsegnataIl.Text = "Consegnata il..."
        '
        'tsmiRichieste_AnnullaData_RestituitaIl
        '
        Me.tsmiRichieste_AnnullaData_RestituitaIl.Name = "tsmiRichieste_AnnullaData_RestituitaIl"
        Me.tsmiRichieste_AnnullaData_RestituitaIl.Size = New System.Drawing.Size(162, 22)
        Me.tsmiRichieste_AnnullaData_RestituitaIl.Text = "Restituita il..."
        '
        'tsmiRichieste_AnnullaData_BollaDel
        '
        Me.tsmiRichieste_AnnullaData_BollaDel.Name = "tsmiRichieste_AnnullaData_BollaDel"
        Me.tsmiRichieste_AnnullaData_BollaDel.Size = New System.Drawing.Size(162, 22)
        Me.tsmiRichieste_AnnullaData_BollaDel.Text = "Bolla del..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(197, 6)
        '
        'tsmiRichieste_Cancella
        '
        Me.tsmiRichieste_Cancella.Image = CType(resources.GetObject("tsmiRichieste_Cancella.Image"), System.Drawing.Image)
        Me.tsmiRichieste_Cancella.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmiRichieste_Cancella.Name = "tsmiRichieste_Cancella"
        Me.tsmiRichieste_Cancella.Size = New System.Drawing.Size(200, 22)
        Me.tsmiRichieste_Cancella.Text = "Cancella..."
        '
        'dsPaziente_Richiesta
        '
        Me.dsPaziente_Richiesta.DataSetName = "dsPaziente_Richiesta"
        Me.dsPaziente_Richiesta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dgrRicoveri
        '
        Me.dgrRicoveri.AllowAddNew = True
        Me.dgrRicoveri.AlternatingRows = True
        Me.dgrRicoveri.Caption = "Ricoveri"
        Me.dgrRicoveri.ContextMenuStrip = Me.ctmsRicoveri
        Me.dgrRicoveri.DataMember = "Paziente_Ricovero"
        Me.dgrRicoveri.DataSource = Me.dsPaziente_Ricovero
        Me.dgrRicoveri.GroupByCaption = "Drag a column header here to group by that column"
        Me.dgrRicoveri.Images.Add(CType(resources.GetObject("dgrRicoveri.Images"), System.Drawing.Image))
        Me.dgrRicoveri.Location = New System.Drawing.Point(243, 14)
        Me.dgrRicoveri.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.None
        Me.dgrRicoveri.Name = "dgrRicoveri"
        Me.dgrRicoveri.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.dgrRicoveri.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.dgrRicoveri.PreviewInfo.ZoomFactor = 75
        Me.dgrRicoveri.PrintInfo.PageSettings = CType(resources.GetObject("dgrRicoveri.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.dgrRicoveri.Size = New System.Drawing.Size(486, 123)
        Me.dgrRicoveri.TabIndex = 1
        Me.dgrRicoveri.Text = "C1TrueDBGrid2"
        Me.dgrRicoveri.VisualStyle = C1.Win.C1TrueDBGrid.VisualStyle.Office2007Black
        Me.dgrRicoveri.PropBag = resources.GetString("dgrRicoveri.PropBag")
        '
        'ctmsRicoveri
        '
        Me.ctmsRicoveri.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRicoveri_Cancella})
        Me.ctmsRicoveri.Name = "ctmsPrincipale"
        Me.ctmsRicoveri.Size = New System.Drawing.Size(138, 26)
        '
        'tsmiRicoveri_Cancella
        '
        Me.tsmiRicoveri_Cancella.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmiRicoveri_Cancella.Name = "tsmiRicoveri_Cancella"
        Me.tsmiRicoveri_Cancella.Size = New System.Drawing.Size(137, 22)
        Me.tsmiRicoveri_Cancella.Text = "Cancella..."
        '
        'dsPaziente_Ricovero
        '
        Me.dsPaziente_Ricovero.DataSetName = "dsPaziente_Ricovero"
        Me.dsPaziente_Ricovero.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dgrCartelle
        '
        Me.dgrCartelle.AllowAddNew = True
        Me.dgrCartelle.AlternatingRows = True
        Me.dgrCartelle.Caption = "Cartelle"
        Me.dgrCartelle.ContextMenuStrip = Me.ctmsCartelle
        Me.dgrCartelle.DataMember = "Paziente_Cartella"
        Me.dgrCartelle.DataSource = Me.dsPaziente_Cartella
        Me.dgrCartelle.GroupByCaption = "Drag a column header here to group by that column"
        Me.dgrCartelle.Images.Add(CType(resources.GetObject("dgrCartelle.Images"), System.Drawing.Image))
        Me.dgrCartelle.Location = New System.Drawing.Point(11, 14)
        Me.dgrCartelle.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.None
        Me.dgrCartelle.Name = "dgrCartelle"
        Me.dgrCartelle.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.dgrCartelle.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.dgrCartelle.PreviewInfo.ZoomFactor = 75
        Me.dgrCartelle.PrintInfo.PageSettings = CType(resources.GetObject("dgrCartelle.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.dgrCartelle.Size = New System.Drawing.Size(226, 123)
        Me.dgrCartelle.TabIndex = 0
        Me.dgrCartelle.Text = "C1TrueDBGrid1"
        Me.dgrCartelle.VisualStyle = C1.Win.C1TrueDBGrid.VisualStyle.Office2007Black
        Me.dgrCartelle.PropBag = resources.GetString("dgrCartelle.PropBag")
        '
        'ctmsCartelle
        '
        Me.ctmsCartelle.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCartelle_Cancella})
        Me.ctmsCartelle.Name = "ctmsPrincipale"
        Me.ctmsCartelle.Size = New System.Drawing.Size(138, 26)
        '
        'tsmiCartelle_Cancella
        '
        Me.tsmiCartelle_Cancella.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmiCartelle_Cancella.Name = "tsmiCartelle_Cancella"
        Me.tsmiCartelle_Cancella.Size = New System.Drawing.Size(137, 22)
        Me.tsmiCartelle_Cancella.Text = "Cancella..."
        '
        'dsPaziente_Cartella
        '
        Me.dsPaziente_Cartella.DataSetName = "dsPaziente_Cartella"
        Me.dsPaziente_Cartella.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'FrmPaziente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(742, 595)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.C1Ribbon1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPaziente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paziente"
        Me.VisualStyleHolder = C1.Win.C1Ribbon.VisualStyle.Office2007Black
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab1.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.deditDataNascita, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.C1DockingTabPage2.ResumeLayout(False)
        CType(Me.dgrRichieste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmsRichieste.ResumeLayout(False)
        CType(Me.dsPaziente_Richiesta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrRicoveri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmsRicoveri.ResumeLayout(False)
        CType(Me.dsPaziente_Ricovero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrCartelle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmsCartelle.ResumeLayout(False)
        CType(Me.dsPaziente_Cartella, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
