<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPersonale
    Inherits C1.Win.C1Ribbon.C1RibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPersonale))
        Me.C1Ribbon1 = New C1.Win.C1Ribbon.C1Ribbon()
        Me.RibbonApplicationMenu1 = New C1.Win.C1Ribbon.RibbonApplicationMenu()
        Me.RibbonConfigToolBar1 = New C1.Win.C1Ribbon.RibbonConfigToolBar()
        Me.RibbonQat1 = New C1.Win.C1Ribbon.RibbonQat()
        Me.RibbonButton_HomeAzione_Registra = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton_HomeFinestra_Chiudi = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonTab1 = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup_HomeAzione = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonButton_HomeAzione_Nuovo = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator1 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.RibbonButton_HomeAzione_Modifica = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton_HomeAzione_Annulla = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton_HomeAzione_Cancella = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator2 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.RibbonGroup_HomeSpostamento = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonButton_HomeSpostamento_Inizio = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton_HomeSpostamento_Indietro = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator3 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.RibbonEditBox_HomeSpostamento_Posizione = New C1.Win.C1Ribbon.RibbonEditBox()
        Me.RibbonSeparator4 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.RibbonButton_HomeSpostamento_Fine = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton_HomeSpostamento_Avanti = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup_HomeStampa = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonButton_HomeStampa_Anteprima = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton_HomeStampa_Stampa = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup_HomeFinestra = New C1.Win.C1Ribbon.RibbonGroup()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lblAccount = New System.Windows.Forms.Label()
        Me.nudAccount = New System.Windows.Forms.NumericUpDown()
        Me.editNominativo = New System.Windows.Forms.TextBox()
        Me.lblNominativo = New System.Windows.Forms.Label()
        Me.editTitolo = New System.Windows.Forms.TextBox()
        Me.lblTitolo = New System.Windows.Forms.Label()
        Me.C1DockingTab1 = New C1.Win.C1Command.C1DockingTab()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.editCellulare1 = New System.Windows.Forms.MaskedTextBox()
        Me.editFax = New System.Windows.Forms.TextBox()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.editProvincia = New System.Windows.Forms.MaskedTextBox()
        Me.editCAP = New System.Windows.Forms.MaskedTextBox()
        Me.editEmail = New System.Windows.Forms.TextBox()
        Me.editTelefono3 = New System.Windows.Forms.TextBox()
        Me.editTelefono2 = New System.Windows.Forms.TextBox()
        Me.editTelefono1 = New System.Windows.Forms.TextBox()
        Me.editCitta = New System.Windows.Forms.TextBox()
        Me.editIndirizzo = New System.Windows.Forms.TextBox()
        Me.lblEMail = New System.Windows.Forms.Label()
        Me.lblCellulare1 = New System.Windows.Forms.Label()
        Me.lblRecapiti = New System.Windows.Forms.Label()
        Me.lblProvincia = New System.Windows.Forms.Label()
        Me.lblCitta = New System.Windows.Forms.Label()
        Me.lblCAP = New System.Windows.Forms.Label()
        Me.lblIndirizzo = New System.Windows.Forms.Label()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.grbAutorizzazioneContratti = New System.Windows.Forms.GroupBox()
        Me.chkAutorizzazioneProtocollo_Stampa = New System.Windows.Forms.CheckBox()
        Me.chkAutorizzazioneProtocollo_Modifica = New System.Windows.Forms.CheckBox()
        Me.chkAutorizzazioneProtocollo_Cancella = New System.Windows.Forms.CheckBox()
        Me.chkAutorizzazioneProtocollo_Nuovo = New System.Windows.Forms.CheckBox()
        Me.grbArea = New System.Windows.Forms.GroupBox()
        Me.rbArea_Amministrativa = New System.Windows.Forms.RadioButton()
        Me.rbArea_Altro = New System.Windows.Forms.RadioButton()
        Me.grbRuoloOrganoDirettivo = New System.Windows.Forms.GroupBox()
        Me.rbRuoloOD_Nessuno = New System.Windows.Forms.RadioButton()
        Me.rbRuoloOD_Direttore = New System.Windows.Forms.RadioButton()
        Me.rbRuoloOD_Altro = New System.Windows.Forms.RadioButton()
        Me.rbRuoloOD_Segretario = New System.Windows.Forms.RadioButton()
        Me.rbRuoloOD_AmmVo_Protocollo = New System.Windows.Forms.RadioButton()
        Me.rbRuoloOD_AmmVo = New System.Windows.Forms.RadioButton()
        Me.C1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.lblPasswordDispositiva_UC = New System.Windows.Forms.Label()
        Me.lblPassword_UC = New System.Windows.Forms.Label()
        Me.editPasswordDispositiva = New System.Windows.Forms.TextBox()
        Me.editPassword = New System.Windows.Forms.TextBox()
        Me.editUsername = New System.Windows.Forms.TextBox()
        Me.lblPasswordDispositiva = New System.Windows.Forms.Label()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.lblUsername = New System.Windows.Forms.Label()
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.nudAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab1.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.C1DockingTabPage2.SuspendLayout()
        Me.grbAutorizzazioneContratti.SuspendLayout()
        Me.grbArea.SuspendLayout()
        Me.grbRuoloOrganoDirettivo.SuspendLayout()
        Me.C1DockingTabPage3.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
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
        Me.RibbonButton_HomeAzione_Registra.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overlay
        Me.RibbonButton_HomeAzione_Registra.ToolTip = "Registra scheda"
        '
        'RibbonButton_HomeFinestra_Chiudi
        '
        Me.RibbonButton_HomeFinestra_Chiudi.LargeImage = CType(resources.GetObject("RibbonButton_HomeFinestra_Chiudi.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_HomeFinestra_Chiudi.Name = "RibbonButton_HomeFinestra_Chiudi"
        Me.RibbonButton_HomeFinestra_Chiudi.Text = "Chiudi"
        Me.RibbonButton_HomeFinestra_Chiudi.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overlay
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
        Me.RibbonButton_HomeAzione_Nuovo.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overlay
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
        Me.RibbonButton_HomeStampa_Anteprima.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overlay
        '
        'RibbonButton_HomeStampa_Stampa
        '
        Me.RibbonButton_HomeStampa_Stampa.LargeImage = CType(resources.GetObject("RibbonButton_HomeStampa_Stampa.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_HomeStampa_Stampa.Name = "RibbonButton_HomeStampa_Stampa"
        Me.RibbonButton_HomeStampa_Stampa.SmallImage = CType(resources.GetObject("RibbonButton_HomeStampa_Stampa.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeStampa_Stampa.Text = "Stampa"
        Me.RibbonButton_HomeStampa_Stampa.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overlay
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblAccount)
        Me.SplitContainer1.Panel1.Controls.Add(Me.nudAccount)
        Me.SplitContainer1.Panel1.Controls.Add(Me.editNominativo)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblNominativo)
        Me.SplitContainer1.Panel1.Controls.Add(Me.editTitolo)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblTitolo)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.C1DockingTab1)
        Me.SplitContainer1.Size = New System.Drawing.Size(647, 288)
        Me.SplitContainer1.SplitterDistance = 35
        Me.SplitContainer1.TabIndex = 0
        '
        'lblAccount
        '
        Me.lblAccount.AutoSize = True
        Me.lblAccount.Location = New System.Drawing.Point(508, 8)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(47, 13)
        Me.lblAccount.TabIndex = 4
        Me.lblAccount.Text = "Account"
        '
        'nudAccount
        '
        Me.nudAccount.Location = New System.Drawing.Point(573, 6)
        Me.nudAccount.Name = "nudAccount"
        Me.nudAccount.Size = New System.Drawing.Size(57, 20)
        Me.nudAccount.TabIndex = 5
        Me.nudAccount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editNominativo
        '
        Me.editNominativo.Location = New System.Drawing.Point(192, 6)
        Me.editNominativo.Name = "editNominativo"
        Me.editNominativo.Size = New System.Drawing.Size(307, 20)
        Me.editNominativo.TabIndex = 3
        '
        'lblNominativo
        '
        Me.lblNominativo.AutoSize = True
        Me.lblNominativo.Location = New System.Drawing.Point(126, 9)
        Me.lblNominativo.Name = "lblNominativo"
        Me.lblNominativo.Size = New System.Drawing.Size(60, 13)
        Me.lblNominativo.TabIndex = 2
        Me.lblNominativo.Text = "Nominativo"
        '
        'editTitolo
        '
        Me.editTitolo.Location = New System.Drawing.Point(50, 6)
        Me.editTitolo.Name = "editTitolo"
        Me.editTitolo.Size = New System.Drawing.Size(73, 20)
        Me.editTitolo.TabIndex = 1
        '
        'lblTitolo
        '
        Me.lblTitolo.AutoSize = True
        Me.lblTitolo.Location = New System.Drawing.Point(11, 8)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(33, 13)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "Titolo"
        '
        'C1DockingTab1
        '
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage1)
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage2)
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage3)
        Me.C1DockingTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1DockingTab1.Location = New System.Drawing.Point(0, 0)
        Me.C1DockingTab1.Name = "C1DockingTab1"
        Me.C1DockingTab1.Size = New System.Drawing.Size(647, 249)
        Me.C1DockingTab1.TabIndex = 0
        Me.C1DockingTab1.TabsSpacing = 5
        Me.C1DockingTab1.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2007
        Me.C1DockingTab1.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2007Silver
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.GroupBox5)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(645, 224)
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "Generale"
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
        Me.GroupBox5.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(569, 124)
        Me.GroupBox5.TabIndex = 0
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
        Me.C1DockingTabPage2.Controls.Add(Me.grbAutorizzazioneContratti)
        Me.C1DockingTabPage2.Controls.Add(Me.grbArea)
        Me.C1DockingTabPage2.Controls.Add(Me.grbRuoloOrganoDirettivo)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(645, 224)
        Me.C1DockingTabPage2.TabIndex = 0
        Me.C1DockingTabPage2.Text = "Afferenza, Mansione e Ruolo"
        '
        'grbAutorizzazioneContratti
        '
        Me.grbAutorizzazioneContratti.BackColor = System.Drawing.Color.Transparent
        Me.grbAutorizzazioneContratti.Controls.Add(Me.chkAutorizzazioneProtocollo_Stampa)
        Me.grbAutorizzazioneContratti.Controls.Add(Me.chkAutorizzazioneProtocollo_Modifica)
        Me.grbAutorizzazioneContratti.Controls.Add(Me.chkAutorizzazioneProtocollo_Cancella)
        Me.grbAutorizzazioneContratti.Controls.Add(Me.chkAutorizzazioneProtocollo_Nuovo)
        Me.grbAutorizzazioneContratti.Location = New System.Drawing.Point(475, 18)
        Me.grbAutorizzazioneContratti.Name = "grbAutorizzazioneContratti"
        Me.grbAutorizzazioneContratti.Size = New System.Drawing.Size(159, 66)
        Me.grbAutorizzazioneContratti.TabIndex = 6
        Me.grbAutorizzazioneContratti.TabStop = False
        Me.grbAutorizzazioneContratti.Text = "Autorizzazione protocollo"
        '
        'chkAutorizzazioneProtocollo_Stampa
        '
        Me.chkAutorizzazioneProtocollo_Stampa.AutoSize = True
        Me.chkAutorizzazioneProtocollo_Stampa.Location = New System.Drawing.Point(81, 42)
        Me.chkAutorizzazioneProtocollo_Stampa.Name = "chkAutorizzazioneProtocollo_Stampa"
        Me.chkAutorizzazioneProtocollo_Stampa.Size = New System.Drawing.Size(62, 17)
        Me.chkAutorizzazioneProtocollo_Stampa.TabIndex = 3
        Me.chkAutorizzazioneProtocollo_Stampa.Text = "Stampa"
        Me.chkAutorizzazioneProtocollo_Stampa.UseVisualStyleBackColor = True
        '
        'chkAutorizzazioneProtocollo_Modifica
        '
        Me.chkAutorizzazioneProtocollo_Modifica.AutoSize = True
        Me.chkAutorizzazioneProtocollo_Modifica.Location = New System.Drawing.Point(9, 42)
        Me.chkAutorizzazioneProtocollo_Modifica.Name = "chkAutorizzazioneProtocollo_Modifica"
        Me.chkAutorizzazioneProtocollo_Modifica.Size = New System.Drawing.Size(66, 17)
        Me.chkAutorizzazioneProtocollo_Modifica.TabIndex = 1
        Me.chkAutorizzazioneProtocollo_Modifica.Text = "Modifica"
        Me.chkAutorizzazioneProtocollo_Modifica.UseVisualStyleBackColor = True
        '
        'chkAutorizzazioneProtocollo_Cancella
        '
        Me.chkAutorizzazioneProtocollo_Cancella.AutoSize = True
        Me.chkAutorizzazioneProtocollo_Cancella.Location = New System.Drawing.Point(81, 19)
        Me.chkAutorizzazioneProtocollo_Cancella.Name = "chkAutorizzazioneProtocollo_Cancella"
        Me.chkAutorizzazioneProtocollo_Cancella.Size = New System.Drawing.Size(67, 17)
        Me.chkAutorizzazioneProtocollo_Cancella.TabIndex = 2
        Me.chkAutorizzazioneProtocollo_Cancella.Text = "Cancella"
        Me.chkAutorizzazioneProtocollo_Cancella.UseVisualStyleBackColor = True
        '
        'chkAutorizzazioneProtocollo_Nuovo
        '
        Me.chkAutorizzazioneProtocollo_Nuovo.AutoSize = True
        Me.chkAutorizzazioneProtocollo_Nuovo.Location = New System.Drawing.Point(9, 19)
        Me.chkAutorizzazioneProtocollo_Nuovo.Name = "chkAutorizzazioneProtocollo_Nuovo"
        Me.chkAutorizzazioneProtocollo_Nuovo.Size = New System.Drawing.Size(58, 17)
        Me.chkAutorizzazioneProtocollo_Nuovo.TabIndex = 0
        Me.chkAutorizzazioneProtocollo_Nuovo.Text = "Nuovo"
        Me.chkAutorizzazioneProtocollo_Nuovo.UseVisualStyleBackColor = True
        '
        'grbArea
        '
        Me.grbArea.BackColor = System.Drawing.Color.Transparent
        Me.grbArea.Controls.Add(Me.rbArea_Amministrativa)
        Me.grbArea.Controls.Add(Me.rbArea_Altro)
        Me.grbArea.Location = New System.Drawing.Point(11, 18)
        Me.grbArea.Name = "grbArea"
        Me.grbArea.Size = New System.Drawing.Size(83, 66)
        Me.grbArea.TabIndex = 2
        Me.grbArea.TabStop = False
        Me.grbArea.Text = "Area"
        '
        'rbArea_Amministrativa
        '
        Me.rbArea_Amministrativa.AutoSize = True
        Me.rbArea_Amministrativa.Checked = True
        Me.rbArea_Amministrativa.Location = New System.Drawing.Point(9, 19)
        Me.rbArea_Amministrativa.Name = "rbArea_Amministrativa"
        Me.rbArea_Amministrativa.Size = New System.Drawing.Size(63, 17)
        Me.rbArea_Amministrativa.TabIndex = 0
        Me.rbArea_Amministrativa.TabStop = True
        Me.rbArea_Amministrativa.Tag = ""
        Me.rbArea_Amministrativa.Text = "Amm.va"
        Me.rbArea_Amministrativa.UseVisualStyleBackColor = True
        '
        'rbArea_Altro
        '
        Me.rbArea_Altro.AutoSize = True
        Me.rbArea_Altro.Location = New System.Drawing.Point(9, 42)
        Me.rbArea_Altro.Name = "rbArea_Altro"
        Me.rbArea_Altro.Size = New System.Drawing.Size(46, 17)
        Me.rbArea_Altro.TabIndex = 1
        Me.rbArea_Altro.TabStop = True
        Me.rbArea_Altro.Tag = ""
        Me.rbArea_Altro.Text = "Altro"
        Me.rbArea_Altro.UseVisualStyleBackColor = True
        '
        'grbRuoloOrganoDirettivo
        '
        Me.grbRuoloOrganoDirettivo.BackColor = System.Drawing.Color.Transparent
        Me.grbRuoloOrganoDirettivo.Controls.Add(Me.rbRuoloOD_Nessuno)
        Me.grbRuoloOrganoDirettivo.Controls.Add(Me.rbRuoloOD_Direttore)
        Me.grbRuoloOrganoDirettivo.Controls.Add(Me.rbRuoloOD_Altro)
        Me.grbRuoloOrganoDirettivo.Controls.Add(Me.rbRuoloOD_Segretario)
        Me.grbRuoloOrganoDirettivo.Controls.Add(Me.rbRuoloOD_AmmVo_Protocollo)
        Me.grbRuoloOrganoDirettivo.Controls.Add(Me.rbRuoloOD_AmmVo)
        Me.grbRuoloOrganoDirettivo.Location = New System.Drawing.Point(100, 18)
        Me.grbRuoloOrganoDirettivo.Name = "grbRuoloOrganoDirettivo"
        Me.grbRuoloOrganoDirettivo.Size = New System.Drawing.Size(369, 66)
        Me.grbRuoloOrganoDirettivo.TabIndex = 5
        Me.grbRuoloOrganoDirettivo.TabStop = False
        Me.grbRuoloOrganoDirettivo.Text = "Ruolo nell'organo direttivo"
        '
        'rbRuoloOD_Nessuno
        '
        Me.rbRuoloOD_Nessuno.AutoSize = True
        Me.rbRuoloOD_Nessuno.Checked = True
        Me.rbRuoloOD_Nessuno.Location = New System.Drawing.Point(6, 19)
        Me.rbRuoloOD_Nessuno.Name = "rbRuoloOD_Nessuno"
        Me.rbRuoloOD_Nessuno.Size = New System.Drawing.Size(67, 17)
        Me.rbRuoloOD_Nessuno.TabIndex = 0
        Me.rbRuoloOD_Nessuno.TabStop = True
        Me.rbRuoloOD_Nessuno.Text = "Nessuno"
        Me.rbRuoloOD_Nessuno.UseVisualStyleBackColor = True
        '
        'rbRuoloOD_Direttore
        '
        Me.rbRuoloOD_Direttore.AutoSize = True
        Me.rbRuoloOD_Direttore.Location = New System.Drawing.Point(100, 42)
        Me.rbRuoloOD_Direttore.Name = "rbRuoloOD_Direttore"
        Me.rbRuoloOD_Direttore.Size = New System.Drawing.Size(65, 17)
        Me.rbRuoloOD_Direttore.TabIndex = 5
        Me.rbRuoloOD_Direttore.Text = "Direttore"
        Me.rbRuoloOD_Direttore.UseVisualStyleBackColor = True
        '
        'rbRuoloOD_Altro
        '
        Me.rbRuoloOD_Altro.AutoSize = True
        Me.rbRuoloOD_Altro.Location = New System.Drawing.Point(169, 41)
        Me.rbRuoloOD_Altro.Name = "rbRuoloOD_Altro"
        Me.rbRuoloOD_Altro.Size = New System.Drawing.Size(46, 17)
        Me.rbRuoloOD_Altro.TabIndex = 4
        Me.rbRuoloOD_Altro.Text = "Altro"
        Me.rbRuoloOD_Altro.UseVisualStyleBackColor = True
        '
        'rbRuoloOD_Segretario
        '
        Me.rbRuoloOD_Segretario.AutoSize = True
        Me.rbRuoloOD_Segretario.Location = New System.Drawing.Point(289, 18)
        Me.rbRuoloOD_Segretario.Name = "rbRuoloOD_Segretario"
        Me.rbRuoloOD_Segretario.Size = New System.Drawing.Size(73, 17)
        Me.rbRuoloOD_Segretario.TabIndex = 3
        Me.rbRuoloOD_Segretario.Text = "Segretario"
        Me.rbRuoloOD_Segretario.UseVisualStyleBackColor = True
        '
        'rbRuoloOD_AmmVo_Protocollo
        '
        Me.rbRuoloOD_AmmVo_Protocollo.AutoSize = True
        Me.rbRuoloOD_AmmVo_Protocollo.Location = New System.Drawing.Point(169, 19)
        Me.rbRuoloOD_AmmVo_Protocollo.Name = "rbRuoloOD_AmmVo_Protocollo"
        Me.rbRuoloOD_AmmVo_Protocollo.Size = New System.Drawing.Size(102, 17)
        Me.rbRuoloOD_AmmVo_Protocollo.TabIndex = 2
        Me.rbRuoloOD_AmmVo_Protocollo.Text = "Amm.Vo Cartella"
        Me.rbRuoloOD_AmmVo_Protocollo.UseVisualStyleBackColor = True
        '
        'rbRuoloOD_AmmVo
        '
        Me.rbRuoloOD_AmmVo.AutoSize = True
        Me.rbRuoloOD_AmmVo.Location = New System.Drawing.Point(100, 19)
        Me.rbRuoloOD_AmmVo.Name = "rbRuoloOD_AmmVo"
        Me.rbRuoloOD_AmmVo.Size = New System.Drawing.Size(63, 17)
        Me.rbRuoloOD_AmmVo.TabIndex = 1
        Me.rbRuoloOD_AmmVo.Text = "Amm.vo"
        Me.rbRuoloOD_AmmVo.UseVisualStyleBackColor = True
        '
        'C1DockingTabPage3
        '
        Me.C1DockingTabPage3.Controls.Add(Me.GroupBox10)
        Me.C1DockingTabPage3.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage3.Name = "C1DockingTabPage3"
        Me.C1DockingTabPage3.Size = New System.Drawing.Size(645, 224)
        Me.C1DockingTabPage3.TabIndex = 0
        Me.C1DockingTabPage3.Text = "Chiavi di accesso"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Controls.Add(Me.lblPasswordDispositiva_UC)
        Me.GroupBox10.Controls.Add(Me.lblPassword_UC)
        Me.GroupBox10.Controls.Add(Me.editPasswordDispositiva)
        Me.GroupBox10.Controls.Add(Me.editPassword)
        Me.GroupBox10.Controls.Add(Me.editUsername)
        Me.GroupBox10.Controls.Add(Me.lblPasswordDispositiva)
        Me.GroupBox10.Controls.Add(Me.lblPassword)
        Me.GroupBox10.Controls.Add(Me.lblUsername)
        Me.GroupBox10.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(553, 101)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Chiavi di accesso"
        '
        'lblPasswordDispositiva_UC
        '
        Me.lblPasswordDispositiva_UC.AutoSize = True
        Me.lblPasswordDispositiva_UC.Location = New System.Drawing.Point(310, 74)
        Me.lblPasswordDispositiva_UC.Name = "lblPasswordDispositiva_UC"
        Me.lblPasswordDispositiva_UC.Size = New System.Drawing.Size(107, 13)
        Me.lblPasswordDispositiva_UC.TabIndex = 7
        Me.lblPasswordDispositiva_UC.Text = "ultimo aggiornamento"
        '
        'lblPassword_UC
        '
        Me.lblPassword_UC.AutoSize = True
        Me.lblPassword_UC.Location = New System.Drawing.Point(310, 47)
        Me.lblPassword_UC.Name = "lblPassword_UC"
        Me.lblPassword_UC.Size = New System.Drawing.Size(107, 13)
        Me.lblPassword_UC.TabIndex = 6
        Me.lblPassword_UC.Text = "ultimo aggiornamento"
        '
        'editPasswordDispositiva
        '
        Me.editPasswordDispositiva.Location = New System.Drawing.Point(117, 71)
        Me.editPasswordDispositiva.Name = "editPasswordDispositiva"
        Me.editPasswordDispositiva.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.editPasswordDispositiva.Size = New System.Drawing.Size(187, 20)
        Me.editPasswordDispositiva.TabIndex = 5
        '
        'editPassword
        '
        Me.editPassword.Location = New System.Drawing.Point(117, 44)
        Me.editPassword.Name = "editPassword"
        Me.editPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.editPassword.Size = New System.Drawing.Size(187, 20)
        Me.editPassword.TabIndex = 3
        '
        'editUsername
        '
        Me.editUsername.Location = New System.Drawing.Point(117, 18)
        Me.editUsername.Name = "editUsername"
        Me.editUsername.Size = New System.Drawing.Size(187, 20)
        Me.editUsername.TabIndex = 1
        '
        'lblPasswordDispositiva
        '
        Me.lblPasswordDispositiva.AutoSize = True
        Me.lblPasswordDispositiva.Location = New System.Drawing.Point(6, 74)
        Me.lblPasswordDispositiva.Name = "lblPasswordDispositiva"
        Me.lblPasswordDispositiva.Size = New System.Drawing.Size(105, 13)
        Me.lblPasswordDispositiva.TabIndex = 4
        Me.lblPasswordDispositiva.Text = "Password dispositiva"
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(6, 47)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(53, 13)
        Me.lblPassword.TabIndex = 2
        Me.lblPassword.Text = "Password"
        '
        'lblUsername
        '
        Me.lblUsername.AutoSize = True
        Me.lblUsername.Location = New System.Drawing.Point(6, 21)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(55, 13)
        Me.lblUsername.TabIndex = 0
        Me.lblUsername.Text = "Username"
        '
        'FrmPersonale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(647, 450)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.C1Ribbon1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPersonale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Personale"
        Me.VisualStyleHolder = C1.Win.C1Ribbon.VisualStyle.Office2007Silver
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.nudAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab1.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.grbAutorizzazioneContratti.ResumeLayout(False)
        Me.grbAutorizzazioneContratti.PerformLayout()
        Me.grbArea.ResumeLayout(False)
        Me.grbArea.PerformLayout()
        Me.grbRuoloOrganoDirettivo.ResumeLayout(False)
        Me.grbRuoloOrganoDirettivo.PerformLayout()
        Me.C1DockingTabPage3.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1Ribbon1 As C1.Win.C1Ribbon.C1Ribbon
    Friend WithEvents RibbonApplicationMenu1 As C1.Win.C1Ribbon.RibbonApplicationMenu
    Friend WithEvents RibbonConfigToolBar1 As C1.Win.C1Ribbon.RibbonConfigToolBar
    Friend WithEvents RibbonQat1 As C1.Win.C1Ribbon.RibbonQat
    Friend WithEvents RibbonButton_HomeAzione_Registra As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton_HomeFinestra_Chiudi As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonTab1 As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents RibbonGroup_HomeAzione As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonButton_HomeAzione_Nuovo As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonSeparator1 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents RibbonButton_HomeAzione_Modifica As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton_HomeAzione_Cancella As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonSeparator2 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents RibbonGroup_HomeSpostamento As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonButton_HomeSpostamento_Inizio As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton_HomeSpostamento_Indietro As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonSeparator3 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents RibbonEditBox_HomeSpostamento_Posizione As C1.Win.C1Ribbon.RibbonEditBox
    Friend WithEvents RibbonSeparator4 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents RibbonButton_HomeSpostamento_Fine As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton_HomeSpostamento_Avanti As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup_HomeStampa As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonButton_HomeStampa_Anteprima As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton_HomeStampa_Stampa As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup_HomeFinestra As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents C1DockingTab1 As C1.Win.C1Command.C1DockingTab
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents lblAccount As System.Windows.Forms.Label
    Friend WithEvents nudAccount As System.Windows.Forms.NumericUpDown
    Friend WithEvents editNominativo As System.Windows.Forms.TextBox
    Friend WithEvents lblNominativo As System.Windows.Forms.Label
    Friend WithEvents editTitolo As System.Windows.Forms.TextBox
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents C1DockingTabPage3 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents editCellulare1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents editFax As System.Windows.Forms.TextBox
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents editProvincia As System.Windows.Forms.MaskedTextBox
    Friend WithEvents editCAP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents editEmail As System.Windows.Forms.TextBox
    Friend WithEvents editTelefono3 As System.Windows.Forms.TextBox
    Friend WithEvents editTelefono2 As System.Windows.Forms.TextBox
    Friend WithEvents editTelefono1 As System.Windows.Forms.TextBox
    Friend WithEvents editCitta As System.Windows.Forms.TextBox
    Friend WithEvents editIndirizzo As System.Windows.Forms.TextBox
    Friend WithEvents lblEMail As System.Windows.Forms.Label
    Friend WithEvents lblCellulare1 As System.Windows.Forms.Label
    Friend WithEvents lblRecapiti As System.Windows.Forms.Label
    Friend WithEvents lblProvincia As System.Windows.Forms.Label
    Friend WithEvents lblCitta As System.Windows.Forms.Label
    Friend WithEvents lblCAP As System.Windows.Forms.Label
    Friend WithEvents lblIndirizzo As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents editPasswordDispositiva As System.Windows.Forms.TextBox
    Friend WithEvents editPassword As System.Windows.Forms.TextBox
    Friend WithEvents editUsername As System.Windows.Forms.TextBox
    Friend WithEvents lblPasswordDispositiva As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents lblUsername As System.Windows.Forms.Label
    Friend WithEvents lblPasswordDispositiva_UC As System.Windows.Forms.Label
    Friend WithEvents lblPassword_UC As System.Windows.Forms.Label
    Friend WithEvents grbAutorizzazioneContratti As System.Windows.Forms.GroupBox
    Friend WithEvents chkAutorizzazioneProtocollo_Stampa As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutorizzazioneProtocollo_Modifica As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutorizzazioneProtocollo_Cancella As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutorizzazioneProtocollo_Nuovo As System.Windows.Forms.CheckBox
    Friend WithEvents grbArea As System.Windows.Forms.GroupBox
    Friend WithEvents rbArea_Amministrativa As System.Windows.Forms.RadioButton
    Friend WithEvents rbArea_Altro As System.Windows.Forms.RadioButton
    Friend WithEvents grbRuoloOrganoDirettivo As System.Windows.Forms.GroupBox
    Friend WithEvents rbRuoloOD_Nessuno As System.Windows.Forms.RadioButton
    Friend WithEvents rbRuoloOD_Direttore As System.Windows.Forms.RadioButton
    Friend WithEvents rbRuoloOD_Altro As System.Windows.Forms.RadioButton
    Friend WithEvents rbRuoloOD_Segretario As System.Windows.Forms.RadioButton
    Friend WithEvents rbRuoloOD_AmmVo_Protocollo As System.Windows.Forms.RadioButton
    Friend WithEvents rbRuoloOD_AmmVo As System.Windows.Forms.RadioButton
    Friend WithEvents RibbonButton_HomeAzione_Annulla As C1.Win.C1Ribbon.RibbonButton
End Class
