<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIPrincipale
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIPrincipale))
        Me.C1Ribbon1 = New C1.Win.C1Ribbon.C1Ribbon
        Me.RibbonApplicationMenu1 = New C1.Win.C1Ribbon.RibbonApplicationMenu
        Me.RibbonConfigToolBar1 = New C1.Win.C1Ribbon.RibbonConfigToolBar
        Me.RibbonQat1 = New C1.Win.C1Ribbon.RibbonQat
        Me.RibbonTab1 = New C1.Win.C1Ribbon.RibbonTab
        Me.RibbonGroup_Archivio = New C1.Win.C1Ribbon.RibbonGroup
        Me.RibbonButton_Archivio_Pazienti = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonButton_Archivio_Richieste = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonGroup_ArchivioAltro = New C1.Win.C1Ribbon.RibbonGroup
        Me.RibbonSplitButton_ArchivioAltro_Riferimenti = New C1.Win.C1Ribbon.RibbonSplitButton
        Me.RibbonButton_ArchivioAltro_Riferimenti_Personale = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonSeparator4 = New C1.Win.C1Ribbon.RibbonSeparator
        Me.RibbonMenu_ArchivioAltro_Riferimenti_LookupTable = New C1.Win.C1Ribbon.RibbonMenu
        Me.RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Primariati = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Regimi = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonButton_ArchivioAltro_Riferimenti_LookupTable_TipoRichieste = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonTab2 = New C1.Win.C1Ribbon.RibbonTab
        Me.RibbonGroup_StrumentiDatabase = New C1.Win.C1Ribbon.RibbonGroup
        Me.RibbonButton_StrumentiDatabase_ImportazioneDB = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonGroup_StrumentiPassword = New C1.Win.C1Ribbon.RibbonGroup
        Me.RibbonSplitButton_StrumentiPassword_Cambia = New C1.Win.C1Ribbon.RibbonSplitButton
        Me.RibbonButton_StrumentiPassword_Cambia_PasswordUtente = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonButton_StrumentiPassword_Cambia_PasswordDispositiva = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonTab3 = New C1.Win.C1Ribbon.RibbonTab
        Me.RibbonGroup_SistemaUtenteAttivo = New C1.Win.C1Ribbon.RibbonGroup
        Me.RibbonButton_SistemaUtenteAttivo_Cambia = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonGroup_SistemaApplicazione = New C1.Win.C1Ribbon.RibbonGroup
        Me.RibbonButton_SistemaApplicazione_Aiuto = New C1.Win.C1Ribbon.RibbonButton
        Me.RibbonButton_SistemaApplicazione_Chiudi = New C1.Win.C1Ribbon.RibbonButton
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar
        Me.StatuBar_RibbonLabelUtente = New C1.Win.C1Ribbon.RibbonLabel
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1Ribbon1
        '
        Me.C1Ribbon1.ApplicationMenuHolder = Me.RibbonApplicationMenu1
        Me.C1Ribbon1.ConfigToolBarHolder = Me.RibbonConfigToolBar1
        Me.C1Ribbon1.Name = "C1Ribbon1"
        Me.C1Ribbon1.QatHolder = Me.RibbonQat1
        Me.C1Ribbon1.Tabs.Add(Me.RibbonTab1)
        Me.C1Ribbon1.Tabs.Add(Me.RibbonTab2)
        Me.C1Ribbon1.Tabs.Add(Me.RibbonTab3)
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
        Me.RibbonQat1.Name = "RibbonQat1"
        '
        'RibbonTab1
        '
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup_Archivio)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup_ArchivioAltro)
        Me.RibbonTab1.Name = "RibbonTab1"
        Me.RibbonTab1.Text = "Archivio"
        '
        'RibbonGroup_Archivio
        '
        Me.RibbonGroup_Archivio.Items.Add(Me.RibbonButton_Archivio_Pazienti)
        Me.RibbonGroup_Archivio.Items.Add(Me.RibbonButton_Archivio_Richieste)
        Me.RibbonGroup_Archivio.Name = "RibbonGroup_Archivio"
        Me.RibbonGroup_Archivio.Text = "Archivio"
        '
        'RibbonButton_Archivio_Pazienti
        '
        Me.RibbonButton_Archivio_Pazienti.LargeImage = CType(resources.GetObject("RibbonButton_Archivio_Pazienti.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_Archivio_Pazienti.Name = "RibbonButton_Archivio_Pazienti"
        Me.RibbonButton_Archivio_Pazienti.SmallImage = CType(resources.GetObject("RibbonButton_Archivio_Pazienti.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_Archivio_Pazienti.Text = "Pazienti"
        Me.RibbonButton_Archivio_Pazienti.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overlay
        '
        'RibbonButton_Archivio_Richieste
        '
        Me.RibbonButton_Archivio_Richieste.LargeImage = CType(resources.GetObject("RibbonButton_Archivio_Richieste.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_Archivio_Richieste.Name = "RibbonButton_Archivio_Richieste"
        Me.RibbonButton_Archivio_Richieste.SmallImage = CType(resources.GetObject("RibbonButton_Archivio_Richieste.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_Archivio_Richieste.Text = "Richieste"
        Me.RibbonButton_Archivio_Richieste.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overlay
        '
        'RibbonGroup_ArchivioAltro
        '
        Me.RibbonGroup_ArchivioAltro.Items.Add(Me.RibbonSplitButton_ArchivioAltro_Riferimenti)
        Me.RibbonGroup_ArchivioAltro.Name = "RibbonGroup_ArchivioAltro"
        Me.RibbonGroup_ArchivioAltro.Text = "Altro"
        '
        'RibbonSplitButton_ArchivioAltro_Riferimenti
        '
        Me.RibbonSplitButton_ArchivioAltro_Riferimenti.Items.Add(Me.RibbonButton_ArchivioAltro_Riferimenti_Personale)
        Me.RibbonSplitButton_ArchivioAltro_Riferimenti.Items.Add(Me.RibbonSeparator4)
        Me.RibbonSplitButton_ArchivioAltro_Riferimenti.Items.Add(Me.RibbonMenu_ArchivioAltro_Riferimenti_LookupTable)
        Me.RibbonSplitButton_ArchivioAltro_Riferimenti.LargeImage = CType(resources.GetObject("RibbonSplitButton_ArchivioAltro_Riferimenti.LargeImage"), System.Drawing.Image)
        Me.RibbonSplitButton_ArchivioAltro_Riferimenti.Name = "RibbonSplitButton_ArchivioAltro_Riferimenti"
        Me.RibbonSplitButton_ArchivioAltro_Riferimenti.SmallImage = CType(resources.GetObject("RibbonSplitButton_ArchivioAltro_Riferimenti.SmallImage"), System.Drawing.Image)
        Me.RibbonSplitButton_ArchivioAltro_Riferimenti.Text = "Riferimenti"
        Me.RibbonSplitButton_ArchivioAltro_Riferimenti.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overlay
        '
        'RibbonButton_ArchivioAltro_Riferimenti_Personale
        '
        Me.RibbonButton_ArchivioAltro_Riferimenti_Personale.Name = "RibbonButton_ArchivioAltro_Riferimenti_Personale"
        Me.RibbonButton_ArchivioAltro_Riferimenti_Personale.SmallImage = CType(resources.GetObject("RibbonButton_ArchivioAltro_Riferimenti_Personale.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_ArchivioAltro_Riferimenti_Personale.Text = "Personale..."
        '
        'RibbonSeparator4
        '
        Me.RibbonSeparator4.Name = "RibbonSeparator4"
        '
        'RibbonMenu_ArchivioAltro_Riferimenti_LookupTable
        '
        Me.RibbonMenu_ArchivioAltro_Riferimenti_LookupTable.Items.Add(Me.RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Primariati)
        Me.RibbonMenu_ArchivioAltro_Riferimenti_LookupTable.Items.Add(Me.RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Regimi)
        Me.RibbonMenu_ArchivioAltro_Riferimenti_LookupTable.Items.Add(Me.RibbonButton_ArchivioAltro_Riferimenti_LookupTable_TipoRichieste)
        Me.RibbonMenu_ArchivioAltro_Riferimenti_LookupTable.Name = "RibbonMenu_ArchivioAltro_Riferimenti_LookupTable"
        Me.RibbonMenu_ArchivioAltro_Riferimenti_LookupTable.SmallImage = CType(resources.GetObject("RibbonMenu_ArchivioAltro_Riferimenti_LookupTable.SmallImage"), System.Drawing.Image)
        Me.RibbonMenu_ArchivioAltro_Riferimenti_LookupTable.Text = "Lookup table"
        '
        'RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Primariati
        '
        Me.RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Primariati.Name = "RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Primariati"
        Me.RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Primariati.Text = "Primariati..."
        '
        'RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Regimi
        '
        Me.RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Regimi.Name = "RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Regimi"
        Me.RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Regimi.Text = "Regimi di ricovero..."
        '
        'RibbonButton_ArchivioAltro_Riferimenti_LookupTable_TipoRichieste
        '
        Me.RibbonButton_ArchivioAltro_Riferimenti_LookupTable_TipoRichieste.Name = "RibbonButton_ArchivioAltro_Riferimenti_LookupTable_TipoRichieste"
        Me.RibbonButton_ArchivioAltro_Riferimenti_LookupTable_TipoRichieste.Text = "Tipologia richieste..."
        '
        'RibbonTab2
        '
        Me.RibbonTab2.Groups.Add(Me.RibbonGroup_StrumentiDatabase)
        Me.RibbonTab2.Groups.Add(Me.RibbonGroup_StrumentiPassword)
        Me.RibbonTab2.Name = "RibbonTab2"
        Me.RibbonTab2.Text = "Strumenti"
        '
        'RibbonGroup_StrumentiDatabase
        '
        Me.RibbonGroup_StrumentiDatabase.Items.Add(Me.RibbonButton_StrumentiDatabase_ImportazioneDB)
        Me.RibbonGroup_StrumentiDatabase.Name = "RibbonGroup_StrumentiDatabase"
        Me.RibbonGroup_StrumentiDatabase.Text = "Database"
        '
        'RibbonButton_StrumentiDatabase_ImportazioneDB
        '
        Me.RibbonButton_StrumentiDatabase_ImportazioneDB.LargeImage = CType(resources.GetObject("RibbonButton_StrumentiDatabase_ImportazioneDB.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_StrumentiDatabase_ImportazioneDB.Name = "RibbonButton_StrumentiDatabase_ImportazioneDB"
        Me.RibbonButton_StrumentiDatabase_ImportazioneDB.SmallImage = CType(resources.GetObject("RibbonButton_StrumentiDatabase_ImportazioneDB.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_StrumentiDatabase_ImportazioneDB.Text = "Importazione DB storico"
        Me.RibbonButton_StrumentiDatabase_ImportazioneDB.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overlay
        '
        'RibbonGroup_StrumentiPassword
        '
        Me.RibbonGroup_StrumentiPassword.Items.Add(Me.RibbonSplitButton_StrumentiPassword_Cambia)
        Me.RibbonGroup_StrumentiPassword.Name = "RibbonGroup_StrumentiPassword"
        Me.RibbonGroup_StrumentiPassword.Text = "Password"
        '
        'RibbonSplitButton_StrumentiPassword_Cambia
        '
        Me.RibbonSplitButton_StrumentiPassword_Cambia.Items.Add(Me.RibbonButton_StrumentiPassword_Cambia_PasswordUtente)
        Me.RibbonSplitButton_StrumentiPassword_Cambia.Items.Add(Me.RibbonButton_StrumentiPassword_Cambia_PasswordDispositiva)
        Me.RibbonSplitButton_StrumentiPassword_Cambia.LargeImage = CType(resources.GetObject("RibbonSplitButton_StrumentiPassword_Cambia.LargeImage"), System.Drawing.Image)
        Me.RibbonSplitButton_StrumentiPassword_Cambia.Name = "RibbonSplitButton_StrumentiPassword_Cambia"
        Me.RibbonSplitButton_StrumentiPassword_Cambia.SmallImage = CType(resources.GetObject("RibbonSplitButton_StrumentiPassword_Cambia.SmallImage"), System.Drawing.Image)
        Me.RibbonSplitButton_StrumentiPassword_Cambia.Text = "Cambia"
        Me.RibbonSplitButton_StrumentiPassword_Cambia.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overlay
        '
        'RibbonButton_StrumentiPassword_Cambia_PasswordUtente
        '
        Me.RibbonButton_StrumentiPassword_Cambia_PasswordUtente.Name = "RibbonButton_StrumentiPassword_Cambia_PasswordUtente"
        Me.RibbonButton_StrumentiPassword_Cambia_PasswordUtente.Text = "Password utente"
        '
        'RibbonButton_StrumentiPassword_Cambia_PasswordDispositiva
        '
        Me.RibbonButton_StrumentiPassword_Cambia_PasswordDispositiva.Name = "RibbonButton_StrumentiPassword_Cambia_PasswordDispositiva"
        Me.RibbonButton_StrumentiPassword_Cambia_PasswordDispositiva.Text = "Password dispositiva"
        '
        'RibbonTab3
        '
        Me.RibbonTab3.Groups.Add(Me.RibbonGroup_SistemaUtenteAttivo)
        Me.RibbonTab3.Groups.Add(Me.RibbonGroup_SistemaApplicazione)
        Me.RibbonTab3.Name = "RibbonTab3"
        Me.RibbonTab3.Text = "Sistema"
        '
        'RibbonGroup_SistemaUtenteAttivo
        '
        Me.RibbonGroup_SistemaUtenteAttivo.Items.Add(Me.RibbonButton_SistemaUtenteAttivo_Cambia)
        Me.RibbonGroup_SistemaUtenteAttivo.Name = "RibbonGroup_SistemaUtenteAttivo"
        Me.RibbonGroup_SistemaUtenteAttivo.Text = "Utente attivo"
        '
        'RibbonButton_SistemaUtenteAttivo_Cambia
        '
        Me.RibbonButton_SistemaUtenteAttivo_Cambia.LargeImage = CType(resources.GetObject("RibbonButton_SistemaUtenteAttivo_Cambia.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_SistemaUtenteAttivo_Cambia.Name = "RibbonButton_SistemaUtenteAttivo_Cambia"
        Me.RibbonButton_SistemaUtenteAttivo_Cambia.SmallImage = CType(resources.GetObject("RibbonButton_SistemaUtenteAttivo_Cambia.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_SistemaUtenteAttivo_Cambia.Text = "Cambia"
        Me.RibbonButton_SistemaUtenteAttivo_Cambia.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overlay
        '
        'RibbonGroup_SistemaApplicazione
        '
        Me.RibbonGroup_SistemaApplicazione.Items.Add(Me.RibbonButton_SistemaApplicazione_Aiuto)
        Me.RibbonGroup_SistemaApplicazione.Items.Add(Me.RibbonButton_SistemaApplicazione_Chiudi)
        Me.RibbonGroup_SistemaApplicazione.Name = "RibbonGroup_SistemaApplicazione"
        Me.RibbonGroup_SistemaApplicazione.Text = "Applicazione"
        '
        'RibbonButton_SistemaApplicazione_Aiuto
        '
        Me.RibbonButton_SistemaApplicazione_Aiuto.LargeImage = CType(resources.GetObject("RibbonButton_SistemaApplicazione_Aiuto.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_SistemaApplicazione_Aiuto.Name = "RibbonButton_SistemaApplicazione_Aiuto"
        Me.RibbonButton_SistemaApplicazione_Aiuto.SmallImage = CType(resources.GetObject("RibbonButton_SistemaApplicazione_Aiuto.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_SistemaApplicazione_Aiuto.Text = "Aiuto"
        Me.RibbonButton_SistemaApplicazione_Aiuto.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overlay
        '
        'RibbonButton_SistemaApplicazione_Chiudi
        '
        Me.RibbonButton_SistemaApplicazione_Chiudi.LargeImage = CType(resources.GetObject("RibbonButton_SistemaApplicazione_Chiudi.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_SistemaApplicazione_Chiudi.Name = "RibbonButton_SistemaApplicazione_Chiudi"
        Me.RibbonButton_SistemaApplicazione_Chiudi.SmallImage = CType(resources.GetObject("RibbonButton_SistemaApplicazione_Chiudi.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_SistemaApplicazione_Chiudi.Text = "Chiudi"
        Me.RibbonButton_SistemaApplicazione_Chiudi.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.Overlay
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.LeftPaneItems.Add(Me.StatuBar_RibbonLabelUtente)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        '
        'StatuBar_RibbonLabelUtente
        '
        Me.StatuBar_RibbonLabelUtente.Name = "StatuBar_RibbonLabelUtente"
        Me.StatuBar_RibbonLabelUtente.Text = "Utente attivo"
        '
        'MDIPrincipale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(642, 445)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.C1Ribbon1)
        Me.IsMdiContainer = True
        Me.Name = "MDIPrincipale"
        Me.Text = "ArchCartDermo.NET 1.0 - 14.03.2009 - Progettazione e sviluppo Studio Rossini s" & _
            ".r.l."
        Me.VisualStyleHolder = C1.Win.C1Ribbon.VisualStyle.Office2007Black
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1Ribbon1 As C1.Win.C1Ribbon.C1Ribbon
    Friend WithEvents RibbonApplicationMenu1 As C1.Win.C1Ribbon.RibbonApplicationMenu
    Friend WithEvents RibbonConfigToolBar1 As C1.Win.C1Ribbon.RibbonConfigToolBar
    Friend WithEvents RibbonQat1 As C1.Win.C1Ribbon.RibbonQat
    Friend WithEvents RibbonTab1 As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents RibbonGroup_Archivio As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonButton_Archivio_Pazienti As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup_ArchivioAltro As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonSplitButton_ArchivioAltro_Riferimenti As C1.Win.C1Ribbon.RibbonSplitButton
    Friend WithEvents RibbonButton_ArchivioAltro_Riferimenti_Personale As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonTab2 As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents RibbonGroup_StrumentiDatabase As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonGroup_StrumentiPassword As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonSplitButton_StrumentiPassword_Cambia As C1.Win.C1Ribbon.RibbonSplitButton
    Friend WithEvents RibbonButton_StrumentiPassword_Cambia_PasswordUtente As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton_StrumentiPassword_Cambia_PasswordDispositiva As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonTab3 As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents RibbonGroup_SistemaUtenteAttivo As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonButton_SistemaUtenteAttivo_Cambia As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup_SistemaApplicazione As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonButton_SistemaApplicazione_Aiuto As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton_SistemaApplicazione_Chiudi As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents StatuBar_RibbonLabelUtente As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents RibbonMenu_ArchivioAltro_Riferimenti_LookupTable As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Regimi As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonSeparator4 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents RibbonButton_StrumentiDatabase_ImportazioneDB As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Primariati As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton_ArchivioAltro_Riferimenti_LookupTable_TipoRichieste As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton_Archivio_Richieste As C1.Win.C1Ribbon.RibbonButton

End Class
