<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPassword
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
        Me.lblPassword = New System.Windows.Forms.Label
        Me.editPassword = New System.Windows.Forms.TextBox
        Me.editMotivazione = New System.Windows.Forms.TextBox
        Me.lblMotivazione = New System.Windows.Forms.Label
        Me.btnOk = New C1.Win.C1Input.C1Button
        Me.SuspendLayout()
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(12, 88)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(152, 13)
        Me.lblPassword.TabIndex = 2
        Me.lblPassword.Text = "Inserire la password dispositiva"
        '
        'editPassword
        '
        Me.editPassword.Location = New System.Drawing.Point(15, 104)
        Me.editPassword.Name = "editPassword"
        Me.editPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.editPassword.Size = New System.Drawing.Size(149, 20)
        Me.editPassword.TabIndex = 3
        '
        'editMotivazione
        '
        Me.editMotivazione.Location = New System.Drawing.Point(15, 25)
        Me.editMotivazione.Multiline = True
        Me.editMotivazione.Name = "editMotivazione"
        Me.editMotivazione.Size = New System.Drawing.Size(413, 50)
        Me.editMotivazione.TabIndex = 1
        '
        'lblMotivazione
        '
        Me.lblMotivazione.AutoSize = True
        Me.lblMotivazione.Location = New System.Drawing.Point(12, 9)
        Me.lblMotivazione.Name = "lblMotivazione"
        Me.lblMotivazione.Size = New System.Drawing.Size(106, 13)
        Me.lblMotivazione.TabIndex = 0
        Me.lblMotivazione.Text = "Eventuali motivazioni"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(170, 102)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        Me.btnOk.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        '
        'FrmPassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(440, 133)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.lblMotivazione)
        Me.Controls.Add(Me.editMotivazione)
        Me.Controls.Add(Me.editPassword)
        Me.Controls.Add(Me.lblPassword)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmPassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Richiesta password"
        Me.VisualStyleHolder = C1.Win.C1Ribbon.VisualStyle.Office2007Black
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents editPassword As System.Windows.Forms.TextBox
    Friend WithEvents editMotivazione As System.Windows.Forms.TextBox
    Friend WithEvents lblMotivazione As System.Windows.Forms.Label
    Friend WithEvents btnOk As C1.Win.C1Input.C1Button
End Class
