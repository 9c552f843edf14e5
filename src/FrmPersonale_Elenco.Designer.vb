<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPersonale_Elenco
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPersonale_Elenco))
        Me.bsPersonale = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsPersonale = New ArchCartDermo.NET.dsPersonale()
        Me.C1Ribbon1 = New C1.Win.C1Ribbon.C1Ribbon()
        Me.RibbonApplicationMenu1 = New C1.Win.C1Ribbon.RibbonApplicationMenu()
        Me.RibbonConfigToolBar1 = New C1.Win.C1Ribbon.RibbonConfigToolBar()
        Me.RibbonQat1 = New C1.Win.C1Ribbon.RibbonQat()
        Me.RibbonTab1 = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup_HomeAzione = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonButton_HomeAzione_Nuovo = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup_HomeStampa = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonButton_HomeStampa_Anteprima = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton_HomeStampa_Stampa = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup_HomeFinestra = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonButton_HomeFinestra_Chiudi = New C1.Win.C1Ribbon.RibbonButton()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.dgr = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        CType(Me.bsPersonale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsPersonale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bsPersonale
        '
        Me.bsPersonale.DataMember = "Personale"
        Me.bsPersonale.DataSource = Me.dsPersonale
        '
        'dsPersonale
        '
        Me.dsPersonale.DataSetName = "dsPersonale"
        Me.dsPersonale.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonButton_HomeAzione_Nuovo)
        Me.RibbonGroup_HomeAzione.Name = "RibbonGroup_HomeAzione"
        Me.RibbonGroup_HomeAzione.Text = "Azione"
        '
        'RibbonButton_HomeAzione_Nuovo
        '
        Me.RibbonButton_HomeAzione_Nuovo.LargeImage = CType(resources.GetObject("RibbonButton_HomeAzione_Nuovo.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_HomeAzione_Nuovo.Name = "RibbonButton_HomeAzione_Nuovo"
        Me.RibbonButton_HomeAzione_Nuovo.SmallImage = CType(resources.GetObject("RibbonButton_HomeAzione_Nuovo.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeAzione_Nuovo.Text = "Nuovo"
        Me.RibbonButton_HomeAzione_Nuovo.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.ImageAboveText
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
        'dgr
        '
        Me.dgr.AllowFilter = False
        Me.dgr.AllowUpdate = False
        Me.dgr.AlternatingRows = True
        Me.dgr.BackColor = System.Drawing.Color.Gainsboro
        Me.dgr.Caption = "Totale Personale"
        Me.dgr.DataSource = Me.bsPersonale
        Me.dgr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgr.FilterBar = True
        Me.dgr.GroupByCaption = "Drag a column header here to group by that column"
        Me.dgr.Images.Add(CType(resources.GetObject("dgr.Images"), System.Drawing.Image))
        Me.dgr.Location = New System.Drawing.Point(0, 140)
        Me.dgr.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.None
        Me.dgr.Name = "dgr"
        Me.dgr.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.dgr.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.dgr.PreviewInfo.ZoomFactor = 75.0R
        Me.dgr.PrintInfo.PageSettings = CType(resources.GetObject("dgr.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.dgr.Size = New System.Drawing.Size(642, 283)
        Me.dgr.TabIndex = 5
        Me.dgr.Text = "C1TrueDBGrid1"
        Me.dgr.VisualStyle = C1.Win.C1TrueDBGrid.VisualStyle.Office2007Silver
        Me.dgr.PropBag = resources.GetString("dgr.PropBag")
        '
        'FrmPersonale_Elenco
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(642, 445)
        Me.Controls.Add(Me.dgr)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.C1Ribbon1)
        Me.Name = "FrmPersonale_Elenco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco personale"
        Me.VisualStyleHolder = C1.Win.C1Ribbon.VisualStyle.Office2007Black
        CType(Me.bsPersonale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsPersonale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bsPersonale As System.Windows.Forms.BindingSource
    Friend WithEvents dsPersonale As ArchCartDermo.NET.dsPersonale
    Friend WithEvents C1Ribbon1 As C1.Win.C1Ribbon.C1Ribbon
    Friend WithEvents RibbonApplicationMenu1 As C1.Win.C1Ribbon.RibbonApplicationMenu
    Friend WithEvents RibbonConfigToolBar1 As C1.Win.C1Ribbon.RibbonConfigToolBar
    Friend WithEvents RibbonQat1 As C1.Win.C1Ribbon.RibbonQat
    Friend WithEvents RibbonTab1 As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents RibbonGroup_HomeAzione As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonButton_HomeAzione_Nuovo As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup_HomeStampa As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonButton_HomeStampa_Anteprima As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton_HomeStampa_Stampa As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup_HomeFinestra As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonButton_HomeFinestra_Chiudi As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid
End Class
