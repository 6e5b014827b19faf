<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFinale
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFinale))
        TableLayoutPanel1 = New TableLayoutPanel()
        TextBox1 = New TextBox()
        LblCorsoSuperato = New Label()
        PicAttestato = New PictureBox()
        contenitore = New AntiFlickerFlowLayoutPanel()
        BtnAttestato = New Button()
        BtnScarica = New Button()
        BtnEsci = New Button()
        BtnLettera = New Button()
        BtnScaricaLettera = New Button()
        PrintDocument1 = New Printing.PrintDocument()
        AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        TableLayoutPanel1.SuspendLayout()
        CType(PicAttestato, ComponentModel.ISupportInitialize).BeginInit()
        contenitore.SuspendLayout()
        CType(AxWindowsMediaPlayer1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.AutoSize = True
        TableLayoutPanel1.BackColor = Color.Transparent
        TableLayoutPanel1.ColumnCount = 1
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel1.Controls.Add(TextBox1, 0, 3)
        TableLayoutPanel1.Controls.Add(LblCorsoSuperato, 0, 0)
        TableLayoutPanel1.Controls.Add(PicAttestato, 0, 2)
        TableLayoutPanel1.Controls.Add(contenitore, 0, 1)
        TableLayoutPanel1.Dock = DockStyle.Fill
        TableLayoutPanel1.Location = New Point(0, 0)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 4
        TableLayoutPanel1.RowStyles.Add(New RowStyle())
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 10.869565F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 89.13043F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel1.Size = New Size(1008, 729)
        TableLayoutPanel1.TabIndex = 0
        ' 
        ' TextBox1
        ' 
        TextBox1.Font = New Font("Arial", 26.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TextBox1.Location = New Point(3, 711)
        TextBox1.MaxLength = 30
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New Size(520, 48)
        TextBox1.TabIndex = 9
        TextBox1.TextAlign = HorizontalAlignment.Center
        ' 
        ' LblCorsoSuperato
        ' 
        LblCorsoSuperato.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LblCorsoSuperato.BackColor = Color.FromArgb(CByte(254), CByte(175), CByte(6))
        LblCorsoSuperato.Font = New Font("Arial", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblCorsoSuperato.Location = New Point(3, 0)
        LblCorsoSuperato.Name = "LblCorsoSuperato"
        LblCorsoSuperato.Size = New Size(1002, 55)
        LblCorsoSuperato.TabIndex = 5
        LblCorsoSuperato.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' PicAttestato
        ' 
        PicAttestato.Anchor = AnchorStyles.None
        PicAttestato.BackgroundImageLayout = ImageLayout.Stretch
        PicAttestato.Location = New Point(99, 159)
        PicAttestato.Name = "PicAttestato"
        PicAttestato.Size = New Size(810, 516)
        PicAttestato.SizeMode = PictureBoxSizeMode.StretchImage
        PicAttestato.TabIndex = 8
        PicAttestato.TabStop = False
        ' 
        ' contenitore
        ' 
        contenitore.Anchor = AnchorStyles.None
        contenitore.AutoSize = True
        contenitore.BackColor = Color.Transparent
        contenitore.Controls.Add(BtnAttestato)
        contenitore.Controls.Add(BtnScarica)
        contenitore.Controls.Add(BtnEsci)
        contenitore.Controls.Add(BtnLettera)
        contenitore.Controls.Add(BtnScaricaLettera)
        contenitore.Location = New Point(93, 58)
        contenitore.Name = "contenitore"
        contenitore.Size = New Size(821, 65)
        contenitore.TabIndex = 7
        ' 
        ' BtnAttestato
        ' 
        BtnAttestato.BackColor = Color.FromArgb(CByte(255), CByte(212), CByte(97))
        BtnAttestato.Cursor = Cursors.Hand
        BtnAttestato.Font = New Font("Arial", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnAttestato.Location = New Point(5, 20)
        BtnAttestato.Margin = New Padding(5, 20, 5, 5)
        BtnAttestato.Name = "BtnAttestato"
        BtnAttestato.Size = New Size(171, 90)
        BtnAttestato.TabIndex = 2
        BtnAttestato.Text = "GUARDA L'ATTESTATO"
        BtnAttestato.UseVisualStyleBackColor = False
        ' 
        ' BtnScarica
        ' 
        BtnScarica.BackColor = Color.FromArgb(CByte(255), CByte(212), CByte(97))
        BtnScarica.Cursor = Cursors.Hand
        BtnScarica.Font = New Font("Arial", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnScarica.Location = New Point(186, 20)
        BtnScarica.Margin = New Padding(5, 20, 5, 5)
        BtnScarica.Name = "BtnScarica"
        BtnScarica.Size = New Size(170, 90)
        BtnScarica.TabIndex = 8
        BtnScarica.Text = "SCARICA L'ATTESTATO"
        BtnScarica.UseVisualStyleBackColor = False
        ' 
        ' BtnEsci
        ' 
        BtnEsci.BackColor = Color.FromArgb(CByte(255), CByte(212), CByte(97))
        BtnEsci.Cursor = Cursors.Hand
        BtnEsci.Font = New Font("Arial", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnEsci.Location = New Point(366, 20)
        BtnEsci.Margin = New Padding(5, 20, 5, 5)
        BtnEsci.Name = "BtnEsci"
        BtnEsci.Size = New Size(90, 50)
        BtnEsci.TabIndex = 3
        BtnEsci.Text = "ESCI"
        BtnEsci.UseVisualStyleBackColor = False
        ' 
        ' BtnLettera
        ' 
        BtnLettera.BackColor = Color.FromArgb(CByte(255), CByte(212), CByte(97))
        BtnLettera.Cursor = Cursors.Hand
        BtnLettera.Font = New Font("Arial", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnLettera.Location = New Point(466, 20)
        BtnLettera.Margin = New Padding(5, 20, 5, 5)
        BtnLettera.Name = "BtnLettera"
        BtnLettera.Size = New Size(170, 90)
        BtnLettera.TabIndex = 3
        BtnLettera.Text = "SCOPRI LA LETTERA SEGRETA"
        BtnLettera.UseVisualStyleBackColor = False
        ' 
        ' BtnScaricaLettera
        ' 
        BtnScaricaLettera.BackColor = Color.FromArgb(CByte(255), CByte(212), CByte(97))
        BtnScaricaLettera.Cursor = Cursors.Hand
        BtnScaricaLettera.Font = New Font("Arial", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnScaricaLettera.Location = New Point(646, 20)
        BtnScaricaLettera.Margin = New Padding(5, 20, 5, 5)
        BtnScaricaLettera.Name = "BtnScaricaLettera"
        BtnScaricaLettera.Size = New Size(170, 90)
        BtnScaricaLettera.TabIndex = 4
        BtnScaricaLettera.Text = "SCARICA LA LETTERA SEGRETA"
        BtnScaricaLettera.UseVisualStyleBackColor = False
        ' 
        ' PrintDocument1
        ' 
        ' 
        ' AxWindowsMediaPlayer1
        ' 
        AxWindowsMediaPlayer1.Dock = DockStyle.Fill
        AxWindowsMediaPlayer1.Enabled = True
        AxWindowsMediaPlayer1.Location = New Point(0, 0)
        AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), AxHost.State)
        AxWindowsMediaPlayer1.Size = New Size(1008, 729)
        AxWindowsMediaPlayer1.TabIndex = 9
        ' 
        ' FrmFinale
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(255), CByte(212), CByte(97))
        BackgroundImage = My.Resources.Resources.sfondofinale_incantesimi
        BackgroundImageLayout = ImageLayout.Zoom
        ClientSize = New Size(1008, 729)
        Controls.Add(TableLayoutPanel1)
        Controls.Add(AxWindowsMediaPlayer1)
        DoubleBuffered = True
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MinimumSize = New Size(1024, 768)
        Name = "FrmFinale"
        StartPosition = FormStartPosition.CenterScreen
        Text = "HAI SUPERATO IL CORSO!"
        TableLayoutPanel1.ResumeLayout(False)
        TableLayoutPanel1.PerformLayout()
        CType(PicAttestato, ComponentModel.ISupportInitialize).EndInit()
        contenitore.ResumeLayout(False)
        CType(AxWindowsMediaPlayer1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents contenitore As AntiFlickerFlowLayoutPanel
    Friend WithEvents BtnAttestato As Button
    Friend WithEvents BtnLettera As Button
    Friend WithEvents BtnScaricaLettera As Button
    Friend WithEvents LblCorsoSuperato As Label
    Friend WithEvents BtnScarica As Button
    Friend WithEvents PicAttestato As PictureBox
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents BtnEsci As Button
    Friend WithEvents TextBox1 As TextBox
End Class
