<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSceltaLivello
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSceltaLivello))
        Label1 = New Label()
        PictureBox1 = New PictureBox()
        Btn9 = New Button()
        Btn20 = New Button()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Label1
        ' 
        Label1.Font = New Font("Arial", 17.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label1.Location = New Point(299, 30)
        Label1.Name = "Label1"
        Label1.Size = New Size(280, 94)
        Label1.TabIndex = 2
        Label1.Text = "CON QUALI NUMERI VUOI GIOCARE?"
        ' 
        ' PictureBox1
        ' 
        PictureBox1.Anchor = AnchorStyles.Left Or AnchorStyles.Bottom
        PictureBox1.BackgroundImage = My.Resources.Resources.bimbopensa
        PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        PictureBox1.Location = New Point(2, 30)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(300, 400)
        PictureBox1.TabIndex = 3
        PictureBox1.TabStop = False
        ' 
        ' Btn9
        ' 
        Btn9.BackColor = Color.FromArgb(CByte(55), CByte(76), CByte(107))
        Btn9.Cursor = Cursors.Hand
        Btn9.Font = New Font("Arial", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Btn9.ForeColor = Color.White
        Btn9.Location = New Point(318, 140)
        Btn9.Name = "Btn9"
        Btn9.Size = New Size(238, 68)
        Btn9.TabIndex = 5
        Btn9.Text = "NUMERI FINO A 9"
        Btn9.UseVisualStyleBackColor = False
        ' 
        ' Btn20
        ' 
        Btn20.BackColor = Color.FromArgb(CByte(55), CByte(76), CByte(107))
        Btn20.Cursor = Cursors.Hand
        Btn20.Font = New Font("Arial", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Btn20.ForeColor = Color.White
        Btn20.Location = New Point(318, 261)
        Btn20.Name = "Btn20"
        Btn20.Size = New Size(238, 68)
        Btn20.TabIndex = 6
        Btn20.Text = "NUMERI FINO A 20"
        Btn20.UseVisualStyleBackColor = False
        ' 
        ' FrmSceltaLivello
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(88), CByte(122), CByte(170))
        ClientSize = New Size(600, 430)
        Controls.Add(Btn20)
        Controls.Add(Btn9)
        Controls.Add(PictureBox1)
        Controls.Add(Label1)
        FormBorderStyle = FormBorderStyle.None
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "FrmSceltaLivello"
        StartPosition = FormStartPosition.CenterScreen
        Text = "SCEGLI IL LIVELLO DI GIOCO"
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Btn9 As Button
    Friend WithEvents Btn20 As Button
End Class
