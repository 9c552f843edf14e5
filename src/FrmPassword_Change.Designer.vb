<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPassword_Change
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
    'Per la modifica non utilizzare l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblPassword_New1 = New System.Windows.Forms.Label
        Me.editPassword_New1 = New System.Windows.Forms.TextBox
        Me.lblPassword_New2 = New System.Windows.Forms.Label
        Me.editPassword_New2 = New System.Windows.Forms.TextBox
        Me.btnSalva = New C1.Win.C1Input.C1Button
        Me.btnAnnulla = New C1.Win.C1Input.C1Button
        Me.SuspendLayout()
        '
        'lblPassword_New1
        '
        Me.lblPassword_New1.AutoSize = True
        Me.lblPassword_New1.Location = New System.Drawing.Point(12, 16)
        Me.lblPassword_New1.Name = "lblPassword_New1"
        Me.lblPassword_New1.Size = New System.Drawing.Size(87, 13)
        Me.lblPassword_New1.TabIndex = 0
        Me.lblPassword_New1.Text = "Nuova password"
        '
        'editPassword_New1
        '
        Me.editPassword_New1.Location = New System.Drawing.Point(119, 13)
        Me.editPassword_New1.MaxLength = 50
        Me.editPassword_New1.Name = "editPassword_New1"
        Me.editPassword_New1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.editPassword_New1.Size = New System.Drawing.Size(161, 20)
        Me.editPassword_New1.TabIndex = 1
        '
        'lblPassword_New2
        '
        Me.lblPassword_New2.AutoSize = True
        Me.lblPassword_New2.Location = New System.Drawing.Point(12, 45)
        Me.lblPassword_New2.Name = "lblPassword_New2"
        Me.lblPassword_New2.Size = New System.Drawing.Size(100, 13)
        Me.lblPassword_New2.TabIndex = 2
        Me.lblPassword_New2.Text = "Conferma password"
        '
        'editPassword_New2
        '
        Me.editPassword_New2.Location = New System.Drawing.Point(119, 42)
        Me.editPassword_New2.MaxLength = 50
        Me.editPassword_New2.Name = "editPassword_New2"
        Me.editPassword_New2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.editPassword_New2.Size = New System.Drawing.Size(161, 20)
        Me.editPassword_New2.TabIndex = 3
        '
        'btnSalva
        '
        Me.btnSalva.Location = New System.Drawing.Point(15, 79)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(75, 23)
        Me.btnSalva.TabIndex = 4
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.UseVisualStyleBackColor = True
        Me.btnSalva.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Location = New System.Drawing.Point(205, 79)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(75, 23)
        Me.btnAnnulla.TabIndex = 5
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.UseVisualStyleBackColor = True
        Me.btnAnnulla.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        '
        'FrmPassword_Change
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(292, 114)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnSalva)
        Me.Controls.Add(Me.editPassword_New2)
        Me.Controls.Add(Me.lblPassword_New2)
        Me.Controls.Add(Me.editPassword_New1)
        Me.Controls.Add(Me.lblPassword_New1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmPassword_Change"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cambia password"
        Me.VisualStyleHolder = C1.Win.C1Ribbon.VisualStyle.Office2007Black
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPassword_New1 As System.Windows.Forms.Label
    Friend WithEvents editPassword_New1 As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword_New2 As System.Windows.Forms.Label
    Friend WithEvents editPassword_New2 As System.Windows.Forms.TextBox
    Friend WithEvents btnSalva As C1.Win.C1Input.C1Button
    Friend WithEvents btnAnnulla As C1.Win.C1Input.C1Button
End Class
