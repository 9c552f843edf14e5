<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLookUpTable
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLookUpTable))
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblIDValue = New System.Windows.Forms.Label
        Me.editDescrizione = New System.Windows.Forms.TextBox
        Me.editCodice = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.dgr = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.RibbonButton_HomeAzione_Annulla = New C1.Win.C1Ribbon.RibbonButton
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.RibbonApplicationMenu1.ID = "RibbonApplicationMenu1"
        Me.RibbonApplicationMenu1.SmallImage = CType(resources.GetObject("RibbonApplicationMenu1.SmallImage"), System.Drawing.Image)
        '
        'RibbonConfigToolBar1
        '
        Me.RibbonConfigToolBar1.ID = "RibbonConfigToolBar1"
        '
        'RibbonQat1
        '
        Me.RibbonQat1.ID = "RibbonQat1"
        Me.RibbonQat1.ItemLinks.Add(Me.RibbonButton_HomeAzione_Registra)
        Me.RibbonQat1.ItemLinks.Add(Me.RibbonButton_HomeFinestra_Chiudi)
        '
        'RibbonButton_HomeAzione_Registra
        '
        Me.RibbonButton_HomeAzione_Registra.ID = "RibbonButton_HomeAzione_Registra"
        Me.RibbonButton_HomeAzione_Registra.LargeImage = CType(resources.GetObject("RibbonButton_HomeAzione_Registra.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_HomeAzione_Registra.Text = "Registra"
        Me.RibbonButton_HomeAzione_Registra.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.ImageAboveText
        Me.RibbonButton_HomeAzione_Registra.ToolTip = "Registra scheda"
        '
        'RibbonButton_HomeFinestra_Chiudi
        '
        Me.RibbonButton_HomeFinestra_Chiudi.ID = "RibbonButton_HomeFinestra_Chiudi"
        Me.RibbonButton_HomeFinestra_Chiudi.LargeImage = CType(resources.GetObject("RibbonButton_HomeFinestra_Chiudi.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_HomeFinestra_Chiudi.Text = "Chiudi"
        Me.RibbonButton_HomeFinestra_Chiudi.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.ImageAboveText
        Me.RibbonButton_HomeFinestra_Chiudi.ToolTip = "Chiudi scheda"
        '
        'RibbonTab1
        '
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup_HomeAzione)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup_HomeSpostamento)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup_HomeStampa)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup_HomeFinestra)
        Me.RibbonTab1.ID = "RibbonTab1"
        Me.RibbonTab1.Text = "Home"
        '
        'RibbonGroup_HomeAzione
        '
        Me.RibbonGroup_HomeAzione.ID = "RibbonGroup_HomeAzione"
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonButton_HomeAzione_Nuovo)
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonSeparator1)
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonButton_HomeAzione_Modifica)
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonButton_HomeAzione_Annulla)
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonButton_HomeAzione_Cancella)
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonSeparator2)
        Me.RibbonGroup_HomeAzione.Items.Add(Me.RibbonButton_HomeAzione_Registra)
        Me.RibbonGroup_HomeAzione.Text = "Azione"
        '
        'RibbonButton_HomeAzione_Nuovo
        '
        Me.RibbonButton_HomeAzione_Nuovo.ID = "RibbonButton_HomeAzione_Nuovo"
        Me.RibbonButton_HomeAzione_Nuovo.LargeImage = CType(resources.GetObject("RibbonButton_HomeAzione_Nuovo.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_HomeAzione_Nuovo.Text = "Nuovo"
        Me.RibbonButton_HomeAzione_Nuovo.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.ImageAboveText
        Me.RibbonButton_HomeAzione_Nuovo.ToolTip = "Nuova scheda"
        '
        'RibbonSeparator1
        '
        Me.RibbonSeparator1.ID = "RibbonSeparator1"
        '
        'RibbonButton_HomeAzione_Modifica
        '
        Me.RibbonButton_HomeAzione_Modifica.ID = "RibbonButton_HomeAzione_Modifica"
        Me.RibbonButton_HomeAzione_Modifica.SmallImage = CType(resources.GetObject("RibbonButton_HomeAzione_Modifica.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeAzione_Modifica.Text = "Modifica"
        Me.RibbonButton_HomeAzione_Modifica.ToolTip = "Modifica scheda"
        '
        'RibbonButton_HomeAzione_Cancella
        '
        Me.RibbonButton_HomeAzione_Cancella.ID = "RibbonButton_HomeAzione_Cancella"
        Me.RibbonButton_HomeAzione_Cancella.SmallImage = CType(resources.GetObject("RibbonButton_HomeAzione_Cancella.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeAzione_Cancella.Text = "Cancella"
        Me.RibbonButton_HomeAzione_Cancella.ToolTip = "Cancella scheda"
        '
        'RibbonSeparator2
        '
        Me.RibbonSeparator2.ID = "RibbonSeparator2"
        '
        'RibbonGroup_HomeSpostamento
        '
        Me.RibbonGroup_HomeSpostamento.ID = "RibbonGroup_HomeSpostamento"
        Me.RibbonGroup_HomeSpostamento.Items.Add(Me.RibbonButton_HomeSpostamento_Inizio)
        Me.RibbonGroup_HomeSpostamento.Items.Add(Me.RibbonButton_HomeSpostamento_Indietro)
        Me.RibbonGroup_HomeSpostamento.Items.Add(Me.RibbonSeparator3)
        Me.RibbonGroup_HomeSpostamento.Items.Add(Me.RibbonEditBox_HomeSpostamento_Posizione)
        Me.RibbonGroup_HomeSpostamento.Items.Add(Me.RibbonSeparator4)
        Me.RibbonGroup_HomeSpostamento.Items.Add(Me.RibbonButton_HomeSpostamento_Fine)
        Me.RibbonGroup_HomeSpostamento.Items.Add(Me.RibbonButton_HomeSpostamento_Avanti)
        Me.RibbonGroup_HomeSpostamento.Text = "Spostamento"
        '
        'RibbonButton_HomeSpostamento_Inizio
        '
        Me.RibbonButton_HomeSpostamento_Inizio.ID = "RibbonButton_HomeSpostamento_Inizio"
        Me.RibbonButton_HomeSpostamento_Inizio.SmallImage = CType(resources.GetObject("RibbonButton_HomeSpostamento_Inizio.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeSpostamento_Inizio.Text = "Inzio"
        Me.RibbonButton_HomeSpostamento_Inizio.ToolTip = "Vai alla prima scheda"
        '
        'RibbonButton_HomeSpostamento_Indietro
        '
        Me.RibbonButton_HomeSpostamento_Indietro.ID = "RibbonButton_HomeSpostamento_Indietro"
        Me.RibbonButton_HomeSpostamento_Indietro.SmallImage = CType(resources.GetObject("RibbonButton_HomeSpostamento_Indietro.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeSpostamento_Indietro.Text = "Indietro"
        Me.RibbonButton_HomeSpostamento_Indietro.ToolTip = "Vai alla scheda precedente"
        '
        'RibbonSeparator3
        '
        Me.RibbonSeparator3.ID = "RibbonSeparator3"
        '
        'RibbonEditBox_HomeSpostamento_Posizione
        '
        Me.RibbonEditBox_HomeSpostamento_Posizione.ID = "RibbonEditBox_HomeSpostamento_Posizione"
        Me.RibbonEditBox_HomeSpostamento_Posizione.Text = "1 di 0"
        Me.RibbonEditBox_HomeSpostamento_Posizione.TextAreaWidth = 60
        '
        'RibbonSeparator4
        '
        Me.RibbonSeparator4.ID = "RibbonSeparator4"
        '
        'RibbonButton_HomeSpostamento_Fine
        '
        Me.RibbonButton_HomeSpostamento_Fine.ID = "RibbonButton_HomeSpostamento_Fine"
        Me.RibbonButton_HomeSpostamento_Fine.SmallImage = CType(resources.GetObject("RibbonButton_HomeSpostamento_Fine.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeSpostamento_Fine.Text = "Fine"
        Me.RibbonButton_HomeSpostamento_Fine.ToolTip = "Vai all'ultima scheda"
        '
        'RibbonButton_HomeSpostamento_Avanti
        '
        Me.RibbonButton_HomeSpostamento_Avanti.ID = "RibbonButton_HomeSpostamento_Avanti"
        Me.RibbonButton_HomeSpostamento_Avanti.SmallImage = CType(resources.GetObject("RibbonButton_HomeSpostamento_Avanti.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeSpostamento_Avanti.Text = "Avanti"
        Me.RibbonButton_HomeSpostamento_Avanti.ToolTip = "Vai alla successiva scheda"
        '
        'RibbonGroup_HomeStampa
        '
        Me.RibbonGroup_HomeStampa.ID = "RibbonGroup_HomeStampa"
        Me.RibbonGroup_HomeStampa.Items.Add(Me.RibbonButton_HomeStampa_Anteprima)
        Me.RibbonGroup_HomeStampa.Items.Add(Me.RibbonButton_HomeStampa_Stampa)
        Me.RibbonGroup_HomeStampa.Text = "Stampa"
        '
        'RibbonButton_HomeStampa_Anteprima
        '
        Me.RibbonButton_HomeStampa_Anteprima.ID = "RibbonButton_HomeStampa_Anteprima"
        Me.RibbonButton_HomeStampa_Anteprima.LargeImage = CType(resources.GetObject("RibbonButton_HomeStampa_Anteprima.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_HomeStampa_Anteprima.SmallImage = CType(resources.GetObject("RibbonButton_HomeStampa_Anteprima.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeStampa_Anteprima.Text = "Anteprima"
        Me.RibbonButton_HomeStampa_Anteprima.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.ImageAboveText
        '
        'RibbonButton_HomeStampa_Stampa
        '
        Me.RibbonButton_HomeStampa_Stampa.ID = "RibbonButton_HomeStampa_Stampa"
        Me.RibbonButton_HomeStampa_Stampa.LargeImage = CType(resources.GetObject("RibbonButton_HomeStampa_Stampa.LargeImage"), System.Drawing.Image)
        Me.RibbonButton_HomeStampa_Stampa.SmallImage = CType(resources.GetObject("RibbonButton_HomeStampa_Stampa.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeStampa_Stampa.Text = "Stampa"
        Me.RibbonButton_HomeStampa_Stampa.TextImageRelation = C1.Win.C1Ribbon.TextImageRelation.ImageAboveText
        '
        'RibbonGroup_HomeFinestra
        '
        Me.RibbonGroup_HomeFinestra.ID = "RibbonGroup_HomeFinestra"
        Me.RibbonGroup_HomeFinestra.Items.Add(Me.RibbonButton_HomeFinestra_Chiudi)
        Me.RibbonGroup_HomeFinestra.Text = "Finestra"
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.Name = "C1StatusBar1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblIDValue)
        Me.Panel1.Controls.Add(Me.editDescrizione)
        Me.Panel1.Controls.Add(Me.editCodice)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 140)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(642, 69)
        Me.Panel1.TabIndex = 0
        '
        'lblIDValue
        '
        Me.lblIDValue.BackColor = System.Drawing.Color.Cornsilk
        Me.lblIDValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIDValue.Location = New System.Drawing.Point(29, 11)
        Me.lblIDValue.Name = "lblIDValue"
        Me.lblIDValue.Size = New System.Drawing.Size(58, 20)
        Me.lblIDValue.TabIndex = 1
        Me.lblIDValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'editDescrizione
        '
        Me.editDescrizione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.editDescrizione.Location = New System.Drawing.Point(161, 37)
        Me.editDescrizione.Name = "editDescrizione"
        Me.editDescrizione.Size = New System.Drawing.Size(443, 20)
        Me.editDescrizione.TabIndex = 5
        '
        'editCodice
        '
        Me.editCodice.Location = New System.Drawing.Point(161, 11)
        Me.editCodice.Name = "editCodice"
        Me.editCodice.Size = New System.Drawing.Size(77, 20)
        Me.editCodice.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(93, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Codice"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "ID"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(93, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Descrizione"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.dgr)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 209)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(642, 264)
        Me.Panel2.TabIndex = 4
        '
        'dgr
        '
        Me.dgr.AllowFilter = False
        Me.dgr.AllowUpdate = False
        Me.dgr.AlternatingRows = True
        Me.dgr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgr.ExtendRightColumn = True
        Me.dgr.FilterBar = True
        Me.dgr.GroupByCaption = "Drag a column header here to group by that column"
        Me.dgr.Images.Add(CType(resources.GetObject("dgr.Images"), System.Drawing.Image))
        Me.dgr.LinesPerRow = 3
        Me.dgr.Location = New System.Drawing.Point(0, 0)
        Me.dgr.Name = "dgr"
        Me.dgr.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.dgr.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.dgr.PreviewInfo.ZoomFactor = 75
        Me.dgr.PrintInfo.PageSettings = CType(resources.GetObject("dgr.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.dgr.Size = New System.Drawing.Size(642, 264)
        Me.dgr.TabIndex = 3
        Me.dgr.Text = "C1TrueDBGrid1"
        Me.dgr.PropBag = resources.GetString("dgr.PropBag")
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'RibbonButton_HomeAzione_Annulla
        '
        Me.RibbonButton_HomeAzione_Annulla.ID = "RibbonButton_HomeAzione_Annulla"
        Me.RibbonButton_HomeAzione_Annulla.SmallImage = CType(resources.GetObject("RibbonButton_HomeAzione_Annulla.SmallImage"), System.Drawing.Image)
        Me.RibbonButton_HomeAzione_Annulla.Text = "Annulla"
        Me.RibbonButton_HomeAzione_Annulla.ToolTip = "Annulla modifica"
        '
        'FrmLookUpTable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(642, 495)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.C1Ribbon1)
        Me.Name = "FrmLookUpTable"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LookUpTable"
        Me.VisualStyleHolder = C1.Win.C1Ribbon.VisualStyle.Office2007Silver
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblIDValue As System.Windows.Forms.Label
    Friend WithEvents editDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents editCodice As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents RibbonButton_HomeAzione_Annulla As C1.Win.C1Ribbon.RibbonButton
End Class
