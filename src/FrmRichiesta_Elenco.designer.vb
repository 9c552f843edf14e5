<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRichiesta_Elenco
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRichiesta_Elenco))
        Me.C1Ribbon1 = New C1.Win.C1Ribbon.C1Ribbon()
        Me.RibbonApplicationMenu1 = New C1.Win.C1Ribbon.RibbonApplicationMenu()
        Me.RibbonConfigToolBar1 = New C1.Win.C1Ribbon.RibbonConfigToolBar()
        Me.RibbonQat1 = New C1.Win.C1Ribbon.RibbonQat()
        Me.RibbonTab1 = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup_HomeAzione = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonButton_HomeAzione_Ricerca = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonLabel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.RibbonEditBox_HomeAzione_DataDal = New C1.Win.C1Ribbon.RibbonEditBox()
        Me.RibbonEditBox_HomeAzione_DataAl = New C1.Win.C1Ribbon.RibbonEditBox()
        Me.RibbonSeparator1 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.RibbonCheckBox_HomeAzione_DaUltimare = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.RibbonGroup_HomeStampa = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonButton_HomeStampa_Anteprima = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton_HomeStampa_Stampa = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup_HomeFinestra = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonButton_HomeFinestra_Chiudi = New C1.Win.C1Ribbon.RibbonButton()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.bsPaziente_Richiesta_Elenco = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsPaziente_Richiesta_Elenco = New ArchCartDermo.NET.dsPaziente_Richiesta_Elenco()
        Me.dgr = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.ctmsRichieste = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiRichieste_UltimateOggi = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRichieste_AnnullaData = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRichieste_AnnullaData_UltimataIl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiRichieste_Cancella = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRichieste_StampaFoglioDelega = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsPaziente_Richiesta_Elenco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsPaziente_Richiesta_Elenco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmsRichieste.SuspendLayout()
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
        Me.RibbonQat1.Name = "RibbonQat1"
        '
        'RibbonTab1
        '
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup_HomeAzione)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup_HomeStampa)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup_HomeFinestra)
        Me.RibbonTab1.Name = "RibbonTab1"
        Me.RibbonTab1.Text = "Home"
        '
        'RibbonGroup_HomeAzione
        '
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonButton_HomeAzione_Ricerca)
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonLabel1)
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonEditBox_HomeAzione_DataDal)
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonEditBox_HomeAzione_DataAl)
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonSeparator1)
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonCheckBox_HomeAzione_DaUltimare)
        Me.RibbonGroup_HomeAzione.Name = "RibbonGroup_HomeAzione"
        Me.RibbonGroup_HomeAzione.Text = "Azione"
        '
        'RibbonButton_HomeAzione_Ricerca
        '
        Me.RibbonButton_HomeAzione_Ricerca.LargeImage = CType(resources.GetObject("RibbonButton_HomeAzione_Ricerca.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_HomeAzione_Ricerca.Name = "RibbonButton_HomeAzione_Ricerca"
        Me.RibbonButton_HomeAzione_Ricerca.SmallImage = CType(resources.GetObject("RibbonButton_HomeAzione_Ricerca.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeAzione_Ricerca.Text = "Ricerca"
        Me.RibbonButton_HomeAzione_Ricerca.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.ImageAboveText
        '
        'RibbonLabel1
        '
        Me.RibbonLabel1.Name = "RibbonLabel1"
        Me.RibbonLabel1.Text = "Richieste tra"
        '
        'RibbonEditBox_HomeAzione_DataDal
        '
        Me.RibbonEditBox_HomeAzione_DataDal.Name = "RibbonEditBox_HomeAzione_DataDal"
        '
        'RibbonEditBox_HomeAzione_DataAl
        '
        Me.RibbonEditBox_HomeAzione_DataAl.Name = "RibbonEditBox_HomeAzione_DataAl"
        '
        'RibbonSeparator1
        '
        Me.RibbonSeparator1.Name = "RibbonSeparator1"
        '
        'RibbonCheckBox_HomeAzione_DaUltimare
        '
        Me.RibbonCheckBox_HomeAzione_DaUltimare.Checked = True
        Me.RibbonCheckBox_HomeAzione_DaUltimare.Name = "RibbonCheckBox_HomeAzione_DaUltimare"
        Me.RibbonCheckBox_HomeAzione_DaUltimare.Text = "Da ultimare"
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
        Me.RibbonButton_HomeStampa_Anteprima.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.ImageAboveText
        '
        'RibbonButton_HomeStampa_Stampa
        '
        Me.RibbonButton_HomeStampa_Stampa.LargeImage = CType(resources.GetObject("RibbonButton_HomeStampa_Stampa.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_HomeStampa_Stampa.Name = "RibbonButton_HomeStampa_Stampa"
        Me.RibbonButton_HomeStampa_Stampa.SmallImage = CType(resources.GetObject("RibbonButton_HomeStampa_Stampa.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeStampa_Stampa.Text = "Stampa"
        Me.RibbonButton_HomeStampa_Stampa.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.ImageAboveText
        '
        'RibbonGroup_HomeFinestra
        '
        Me.RibbonGroup_HomeFinestra.Items.Add(Me.RibbonButton_HomeFinestra_Chiudi)
        Me.RibbonGroup_HomeFinestra.Name = "RibbonGroup_HomeFinestra"
        Me.RibbonGroup_HomeFinestra.Text = "Finestra"
        '
        'RibbonButton_HomeFinestra_Chiudi
        '
        Me.RibbonButton_HomeFinestra_Chiudi.LargeImage = CType(resources.GetObject("RibbonButton_HomeFinestra_Chiudi.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_HomeFinestra_Chiudi.Name = "RibbonButton_HomeFinestra_Chiudi"
        Me.RibbonButton_HomeFinestra_Chiudi.SmallImage = CType(resources.GetObject("RibbonButton_HomeFinestra_Chiudi.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeFinestra_Chiudi.Text = "Chiudi"
        Me.RibbonButton_HomeFinestra_Chiudi.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.ImageAboveText
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.Name = "C1StatusBar1"
        '
        'bsPaziente_Richiesta_Elenco
        '
        Me.bsPaziente_Richiesta_Elenco.DataMember = "Paziente_Richiesta"
        Me.bsPaziente_Richiesta_Elenco.DataSource = Me.dsPaziente_Richiesta_Elenco
        '
        'dsPaziente_Richiesta_Elenco
        '
        Me.dsPaziente_Richiesta_Elenco.DataSetName = "dsPaziente_Richiesta_Elenco"
        Me.dsPaziente_Richiesta_Elenco.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dgr
        '
        Me.dgr.AllowFilter = False
        Me.dgr.AllowUpdate = False
        Me.dgr.AlternatingRows = True
        Me.dgr.Caption = "Totale richieste"
        Me.dgr.ContextMenuStrip = Me.ctmsRichieste
        Me.dgr.DataSource = Me.bsPaziente_Richiesta_Elenco
        Me.dgr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgr.FilterBar = True
        Me.dgr.GroupByCaption = "Drag a column header here to group by that column"
        Me.dgr.Images.Add(CType(resources.GetObject("dgr.Images"), System.Drawing.Image))
        Me.dgr.Location = New System.Drawing.Point(0, 140)
        Me.dgr.Name = "dgr"
        Me.dgr.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.dgr.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.dgr.PreviewInfo.ZoomFactor = 75
        Me.dgr.PrintInfo.PageSettings = CType(resources.GetObject("dgr.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.dgr.Size = New System.Drawing.Size(605, 295)
        Me.dgr.TabIndex = 2
        Me.dgr.Text = "C1TrueDBGrid3"
        Me.dgr.VisualStyle = C1.Win.C1TrueDBGrid.VisualStyle.Office2007Black
        Me.dgr.PropBag = resources.GetString("dgr.PropBag")
        '
        'ctmsRichieste
        '
        Me.ctmsRichieste.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRichieste_StampaFoglioDelega, Me.ToolStripSeparator2, Me.tsmiRichieste_UltimateOggi, Me.tsmiRichieste_AnnullaData, Me.ToolStripSeparator1, Me.tsmiRichieste_Cancella})
        Me.ctmsRichieste.Name = "ctmsPrincipale"
        Me.ctmsRichieste.Size = New System.Drawing.Size(201, 126)
        '
        'tsmiRichieste_UltimateOggi
        '
        Me.tsmiRichieste_UltimateOggi.Name = "tsmiRichieste_UltimateOggi"
        Me.tsmiRichieste_UltimateOggi.Size = New System.Drawing.Size(200, 22)
        Me.tsmiRichieste_UltimateOggi.Text = "Ultimate oggi..."
        '
        'tsmiRichieste_AnnullaData
        '
        Me.tsmiRichieste_AnnullaData.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRichieste_AnnullaData_UltimataIl})
        Me.tsmiRichieste_AnnullaData.Name = "tsmiRichieste_AnnullaData"
        Me.tsmiRichieste_AnnullaData.Size = New System.Drawing.Size(200, 22)
        Me.tsmiRichieste_AnnullaData.Text = "Annulla data"
        '
        'tsmiRichieste_AnnullaData_UltimataIl
        '
        Me.tsmiRichieste_AnnullaData_UltimataIl.Name = "tsmiRichieste_AnnullaData_UltimataIl"
        Me.tsmiRichieste_AnnullaData_UltimataIl.Size = New System.Drawing.Size(152, 22)
        Me.tsmiRichieste_AnnullaData_UltimataIl.Text = "Ultimata il..."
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
        'FrmRichiesta_Elenco
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(605, 457)
        Me.Controls.Add(Me.dgr)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.C1Ribbon1)
        Me.Name = "FrmRichiesta_Elenco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco richieste"
        Me.VisualStyleHolder = C1.Win.C1Ribbon.VisualStyle.Office2007Black
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsPaziente_Richiesta_Elenco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsPaziente_Richiesta_Elenco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmsRichieste.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1Ribbon1 As C1.Win.C1Ribbon.C1Ribbon
    Friend WithEvents RibbonApplicationMenu1 As C1.Win.C1Ribbon.RibbonApplicationMenu
    Friend WithEvents RibbonConfigToolBar1 As C1.Win.C1Ribbon.RibbonConfigToolBar
    Friend WithEvents RibbonQat1 As C1.Win.C1Ribbon.RibbonQat
    Friend WithEvents RibbonTab1 As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents RibbonGroup_HomeAzione As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonButton_HomeAzione_Ricerca As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonLabel1 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents RibbonEditBox_HomeAzione_DataDal As C1.Win.C1Ribbon.RibbonEditBox
    Friend WithEvents RibbonEditBox_HomeAzione_DataAl As C1.Win.C1Ribbon.RibbonEditBox
    Friend WithEvents RibbonGroup_HomeStampa As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonButton_HomeStampa_Anteprima As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton_HomeStampa_Stampa As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup_HomeFinestra As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonButton_HomeFinestra_Chiudi As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents bsPaziente_Richiesta_Elenco As System.Windows.Forms.BindingSource
    Friend WithEvents dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents RibbonSeparator1 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents RibbonCheckBox_HomeAzione_DaUltimare As C1.Win.C1Ribbon.RibbonCheckBox
    Friend WithEvents ctmsRichieste As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiRichieste_AnnullaData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRichieste_AnnullaData_UltimataIl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiRichieste_Cancella As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRichieste_UltimateOggi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dsPaziente_Richiesta_Elenco As ArchCartDermo.NET.dsPaziente_Richiesta_Elenco
    Friend WithEvents tsmiRichieste_StampaFoglioDelega As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
End Class
