<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStato
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblStato = New System.Windows.Forms.Label
        Me.lblAvanzamento = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblStato
        '
        Me.lblStato.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStato.ForeColor = System.Drawing.Color.Maroon
        Me.lblStato.Location = New System.Drawing.Point(12, 9)
        Me.lblStato.Name = "lblStato"
        Me.lblStato.Size = New System.Drawing.Size(268, 23)
        Me.lblStato.TabIndex = 0
        Me.lblStato.Text = "Label1"
        Me.lblStato.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAvanzamento
        '
        Me.lblAvanzamento.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvanzamento.ForeColor = System.Drawing.Color.Yellow
        Me.lblAvanzamento.Location = New System.Drawing.Point(12, 42)
        Me.lblAvanzamento.Name = "lblAvanzamento"
        Me.lblAvanzamento.Size = New System.Drawing.Size(268, 23)
        Me.lblAvanzamento.TabIndex = 1
        Me.lblAvanzamento.Text = "Label2"
        Me.lblAvanzamento.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmStato
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(292, 78)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAvanzamento)
        Me.Controls.Add(Me.lblStato)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmStato"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stato"
        Me.VisualStyleHolder = C1.Win.C1Ribbon.VisualStyle.Office2007Black
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblStato As System.Windows.Forms.Label
    Friend WithEvents lblAvanzamento As System.Windows.Forms.Label
End Class
