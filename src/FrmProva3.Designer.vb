<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmProva3
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProva3))
        PanelButton = New TableLayoutPanel()
        TableLayoutPanel1 = New TableLayoutPanel()
        BtnVia = New Button()
        BtnAulaPozioni = New Button()
        LblCommento = New Label()
        Bordo2 = New PanelNoFlick()
        MenuStrip1 = New MenuStrip()
        AIUTOLETTURAToolStripMenuItem = New ToolStripMenuItem()
        DISATTIVASUONIToolStripMenuItem = New ToolStripMenuItem()
        INFODIDATTICHEToolStripMenuItem = New ToolStripMenuItem()
        TORNAINAULAToolStripMenuItem = New ToolStripMenuItem()
        ESCIToolStripMenuItem = New ToolStripMenuItem()
        Bordo1 = New PanelNoFlick()
        LblInfo = New Label()
        Contenitore = New PanelNoFlick()
        LblAddizione = New Label()
        BoxRisultato = New TextBox()
        PanelMaghetta = New PanelNoFlick()
        PicPergamena = New PictureBox()
        PicMaghetta = New PictureBox()
        LblProvaSuperata = New Label()
        AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        PicAiuto = New PictureBox()
        PanelButton.SuspendLayout()
        TableLayoutPanel1.SuspendLayout()
        MenuStrip1.SuspendLayout()
        Contenitore.SuspendLayout()
        PanelMaghetta.SuspendLayout()
        CType(PicPergamena, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicMaghetta, ComponentModel.ISupportInitialize).BeginInit()
        CType(AxWindowsMediaPlayer1, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicAiuto, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' PanelButton
        ' 
        PanelButton.BackColor = Color.Transparent
        PanelButton.ColumnCount = 3
        PanelButton.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 4.118616F))
        PanelButton.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 91.88633F))
        PanelButton.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 3.9950576F))
        PanelButton.Controls.Add(TableLayoutPanel1, 1, 5)
        PanelButton.Controls.Add(Bordo2, 2, 2)
        PanelButton.Controls.Add(MenuStrip1, 0, 0)
        PanelButton.Controls.Add(Bordo1, 0, 2)
        PanelButton.Controls.Add(LblInfo, 1, 1)
        PanelButton.Controls.Add(Contenitore, 1, 3)
        PanelButton.Controls.Add(PanelMaghetta, 1, 4)
        PanelButton.Dock = DockStyle.Fill
        PanelButton.Location = New Point(0, 0)
        PanelButton.Name = "PanelButton"
        PanelButton.RowCount = 6
        PanelButton.RowStyles.Add(New RowStyle())
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 19.736841F))
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 19.736841F))
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 39.473682F))
        PanelButton.RowStyles.Add(New RowStyle())
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 21.052631F))
        PanelButton.Size = New Size(1008, 729)
        PanelButton.TabIndex = 0
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.ColumnCount = 3
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 60F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20F))
        TableLayoutPanel1.Controls.Add(BtnVia, 2, 0)
        TableLayoutPanel1.Controls.Add(BtnAulaPozioni, 0, 0)
        TableLayoutPanel1.Controls.Add(LblCommento, 1, 0)
        TableLayoutPanel1.Dock = DockStyle.Fill
        TableLayoutPanel1.Location = New Point(44, 609)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 1
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel1.Size = New Size(920, 117)
        TableLayoutPanel1.TabIndex = 34
        ' 
        ' BtnVia
        ' 
        BtnVia.BackColor = Color.FromArgb(CByte(241), CByte(154), CByte(3))
        BtnVia.BackgroundImage = My.Resources.sfondo_puls_via
        BtnVia.BackgroundImageLayout = ImageLayout.Stretch
        BtnVia.Cursor = Cursors.Hand
        BtnVia.Font = New Font("Arial", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnVia.Location = New Point(739, 3)
        BtnVia.Name = "BtnVia"
        BtnVia.Size = New Size(120, 71)
        BtnVia.TabIndex = 33
        BtnVia.UseVisualStyleBackColor = False
        ' 
        ' BtnAulaPozioni
        ' 
        BtnAulaPozioni.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        BtnAulaPozioni.BackColor = Color.FromArgb(CByte(111), CByte(36), CByte(30))
        BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula
        BtnAulaPozioni.BackgroundImageLayout = ImageLayout.Stretch
        BtnAulaPozioni.Cursor = Cursors.Hand
        BtnAulaPozioni.Font = New Font("Arial", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnAulaPozioni.ForeColor = Color.White
        BtnAulaPozioni.Location = New Point(61, 3)
        BtnAulaPozioni.Name = "BtnAulaPozioni"
        BtnAulaPozioni.Size = New Size(120, 71)
        BtnAulaPozioni.TabIndex = 32
        BtnAulaPozioni.UseVisualStyleBackColor = False
        ' 
        ' LblCommento
        ' 
        LblCommento.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LblCommento.BackColor = Color.Silver
        LblCommento.Font = New Font("Arial", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblCommento.Location = New Point(187, 0)
        LblCommento.Name = "LblCommento"
        LblCommento.Size = New Size(546, 74)
        LblCommento.TabIndex = 34
        LblCommento.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Bordo2
        ' 
        Bordo2.BackgroundImage = My.Resources.bordo_prova3
        Bordo2.BackgroundImageLayout = ImageLayout.Stretch
        Bordo2.Dock = DockStyle.Fill
        Bordo2.Location = New Point(970, 141)
        Bordo2.Name = "Bordo2"
        PanelButton.SetRowSpan(Bordo2, 4)
        Bordo2.Size = New Size(35, 585)
        Bordo2.TabIndex = 4
        ' 
        ' MenuStrip1
        ' 
        MenuStrip1.BackColor = Color.FromArgb(CByte(64), CByte(64), CByte(64))
        PanelButton.SetColumnSpan(MenuStrip1, 3)
        MenuStrip1.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        MenuStrip1.ImageScalingSize = New Size(20, 20)
        MenuStrip1.Items.AddRange(New ToolStripItem() {AIUTOLETTURAToolStripMenuItem, DISATTIVASUONIToolStripMenuItem, INFODIDATTICHEToolStripMenuItem, TORNAINAULAToolStripMenuItem, ESCIToolStripMenuItem})
        MenuStrip1.Location = New Point(0, 0)
        MenuStrip1.Name = "MenuStrip1"
        MenuStrip1.Size = New Size(1008, 24)
        MenuStrip1.TabIndex = 1
        MenuStrip1.Text = "MenuStrip1"
        ' 
        ' AIUTOLETTURAToolStripMenuItem
        ' 
        AIUTOLETTURAToolStripMenuItem.ForeColor = Color.White
        AIUTOLETTURAToolStripMenuItem.Name = "AIUTOLETTURAToolStripMenuItem"
        AIUTOLETTURAToolStripMenuItem.Size = New Size(153, 20)
        AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
        ' 
        ' DISATTIVASUONIToolStripMenuItem
        ' 
        DISATTIVASUONIToolStripMenuItem.ForeColor = Color.White
        DISATTIVASUONIToolStripMenuItem.Name = "DISATTIVASUONIToolStripMenuItem"
        DISATTIVASUONIToolStripMenuItem.Size = New Size(120, 20)
        DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        ' 
        ' INFODIDATTICHEToolStripMenuItem
        ' 
        INFODIDATTICHEToolStripMenuItem.ForeColor = Color.White
        INFODIDATTICHEToolStripMenuItem.Name = "INFODIDATTICHEToolStripMenuItem"
        INFODIDATTICHEToolStripMenuItem.Size = New Size(179, 20)
        INFODIDATTICHEToolStripMenuItem.Text = "INFORMAZIONI DIDATTICHE"
        ' 
        ' TORNAINAULAToolStripMenuItem
        ' 
        TORNAINAULAToolStripMenuItem.ForeColor = Color.White
        TORNAINAULAToolStripMenuItem.Name = "TORNAINAULAToolStripMenuItem"
        TORNAINAULAToolStripMenuItem.Size = New Size(189, 20)
        TORNAINAULAToolStripMenuItem.Text = "TORNA IN AULA INCANTESIMI"
        ' 
        ' ESCIToolStripMenuItem
        ' 
        ESCIToolStripMenuItem.ForeColor = Color.White
        ESCIToolStripMenuItem.Name = "ESCIToolStripMenuItem"
        ESCIToolStripMenuItem.Size = New Size(110, 20)
        ESCIToolStripMenuItem.Text = "ESCI DAL GIOCO"
        ' 
        ' Bordo1
        ' 
        Bordo1.BackgroundImage = My.Resources.bordo_prova3
        Bordo1.BackgroundImageLayout = ImageLayout.Stretch
        Bordo1.Dock = DockStyle.Fill
        Bordo1.Location = New Point(3, 141)
        Bordo1.Name = "Bordo1"
        PanelButton.SetRowSpan(Bordo1, 4)
        Bordo1.Size = New Size(35, 585)
        Bordo1.TabIndex = 3
        ' 
        ' LblInfo
        ' 
        LblInfo.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LblInfo.BackColor = Color.Silver
        LblInfo.Font = New Font("Arial", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblInfo.Location = New Point(44, 24)
        LblInfo.Name = "LblInfo"
        LblInfo.Size = New Size(920, 55)
        LblInfo.TabIndex = 7
        LblInfo.Text = "Label1"
        LblInfo.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Contenitore
        ' 
        Contenitore.Anchor = AnchorStyles.None
        Contenitore.BackColor = Color.Transparent
        Contenitore.Controls.Add(LblAddizione)
        Contenitore.Controls.Add(BoxRisultato)
        Contenitore.Location = New Point(274, 284)
        Contenitore.Name = "Contenitore"
        Contenitore.Size = New Size(460, 164)
        Contenitore.TabIndex = 33
        ' 
        ' LblAddizione
        ' 
        LblAddizione.Anchor = AnchorStyles.None
        LblAddizione.BackColor = Color.Transparent
        LblAddizione.Font = New Font("Arial", 39.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblAddizione.Location = New Point(11, 25)
        LblAddizione.Name = "LblAddizione"
        LblAddizione.Size = New Size(293, 115)
        LblAddizione.TabIndex = 3
        LblAddizione.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BoxRisultato
        ' 
        BoxRisultato.Anchor = AnchorStyles.None
        BoxRisultato.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BoxRisultato.Font = New Font("Arial", 69.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BoxRisultato.ForeColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        BoxRisultato.Location = New Point(310, 26)
        BoxRisultato.MaxLength = 2
        BoxRisultato.Name = "BoxRisultato"
        BoxRisultato.Size = New Size(135, 114)
        BoxRisultato.TabIndex = 2
        BoxRisultato.TextAlign = HorizontalAlignment.Center
        BoxRisultato.Visible = False
        ' 
        ' PanelMaghetta
        ' 
        PanelMaghetta.BackgroundImage = My.Resources.sfondonuvole
        PanelMaghetta.Controls.Add(PicPergamena)
        PanelMaghetta.Controls.Add(PicMaghetta)
        PanelMaghetta.Dock = DockStyle.Fill
        PanelMaghetta.Location = New Point(44, 483)
        PanelMaghetta.Name = "PanelMaghetta"
        PanelMaghetta.Size = New Size(920, 120)
        PanelMaghetta.TabIndex = 35
        ' 
        ' PicPergamena
        ' 
        PicPergamena.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        PicPergamena.BackgroundImage = My.Resources.pergamena
        PicPergamena.BackgroundImageLayout = ImageLayout.Zoom
        PicPergamena.Location = New Point(816, 0)
        PicPergamena.Name = "PicPergamena"
        PicPergamena.Size = New Size(100, 118)
        PicPergamena.TabIndex = 1
        PicPergamena.TabStop = False
        ' 
        ' PicMaghetta
        ' 
        PicMaghetta.BackgroundImage = My.Resources.maghetta
        PicMaghetta.BackgroundImageLayout = ImageLayout.Zoom
        PicMaghetta.Location = New Point(0, 13)
        PicMaghetta.Name = "PicMaghetta"
        PicMaghetta.Size = New Size(98, 94)
        PicMaghetta.SizeMode = PictureBoxSizeMode.CenterImage
        PicMaghetta.TabIndex = 0
        PicMaghetta.TabStop = False
        ' 
        ' LblProvaSuperata
        ' 
        LblProvaSuperata.AllowDrop = True
        LblProvaSuperata.BackColor = Color.Transparent
        LblProvaSuperata.Font = New Font("Arial", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblProvaSuperata.Location = New Point(0, 0)
        LblProvaSuperata.Name = "LblProvaSuperata"
        LblProvaSuperata.Size = New Size(780, 500)
        LblProvaSuperata.TabIndex = 36
        LblProvaSuperata.TextAlign = ContentAlignment.MiddleCenter
        LblProvaSuperata.Visible = False
        ' 
        ' AxWindowsMediaPlayer1
        ' 
        AxWindowsMediaPlayer1.Dock = DockStyle.Fill
        AxWindowsMediaPlayer1.Enabled = True
        AxWindowsMediaPlayer1.Location = New Point(0, 0)
        AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), AxHost.State)
        AxWindowsMediaPlayer1.Size = New Size(1008, 729)
        AxWindowsMediaPlayer1.TabIndex = 0
        ' 
        ' PicAiuto
        ' 
        PicAiuto.Anchor = AnchorStyles.None
        PicAiuto.BackColor = Color.Transparent
        PicAiuto.BackgroundImageLayout = ImageLayout.Stretch
        PicAiuto.Location = New Point(0, 0)
        PicAiuto.Name = "PicAiuto"
        PicAiuto.Size = New Size(740, 520)
        PicAiuto.TabIndex = 37
        PicAiuto.TabStop = False
        ' 
        ' FrmProva3
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BackgroundImage = My.Resources.sfondo_prova3
        BackgroundImageLayout = ImageLayout.Zoom
        ClientSize = New Size(1008, 729)
        Controls.Add(PicAiuto)
        Controls.Add(LblProvaSuperata)
        Controls.Add(PanelButton)
        Controls.Add(AxWindowsMediaPlayer1)
        DoubleBuffered = True
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        KeyPreview = True
        MinimumSize = New Size(1024, 768)
        Name = "FrmProva3"
        SizeGripStyle = SizeGripStyle.Hide
        StartPosition = FormStartPosition.CenterScreen
        Text = "Incantesimi di DIFESA"
        PanelButton.ResumeLayout(False)
        PanelButton.PerformLayout()
        TableLayoutPanel1.ResumeLayout(False)
        MenuStrip1.ResumeLayout(False)
        MenuStrip1.PerformLayout()
        Contenitore.ResumeLayout(False)
        Contenitore.PerformLayout()
        PanelMaghetta.ResumeLayout(False)
        CType(PicPergamena, ComponentModel.ISupportInitialize).EndInit()
        CType(PicMaghetta, ComponentModel.ISupportInitialize).EndInit()
        CType(AxWindowsMediaPlayer1, ComponentModel.ISupportInitialize).EndInit()
        CType(PicAiuto, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents PanelButton As TableLayoutPanel
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents AIUTOLETTURAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DISATTIVASUONIToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents INFODIDATTICHEToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ESCIToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Bordo1 As PanelNoFlick
    Friend WithEvents Bordo2 As PanelNoFlick
    Friend WithEvents LblInfo As Label
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents TORNAINAULAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LblNum9 As Label
    Friend WithEvents LblNum8 As Label
    Friend WithEvents LblNum7 As Label
    Friend WithEvents LblNum6 As Label
    Friend WithEvents LblNum5 As Label
    Friend WithEvents LblNum4 As Label
    Friend WithEvents LblNum3 As Label
    Friend WithEvents LblNum2 As Label
    Friend WithEvents LblNum1 As Label
    Friend WithEvents LblNum0 As Label
    Friend WithEvents Contenitore As PanelNoFlick
    Friend WithEvents BoxRisultato As TextBox
    Friend WithEvents LblAddizione As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents BtnVia As Button
    Friend WithEvents BtnAulaPozioni As Button
    Friend WithEvents LblCommento As Label
    Friend WithEvents PanelMaghetta As PanelNoFlick
    Friend WithEvents PicMaghetta As PictureBox
    Friend WithEvents PicPergamena As PictureBox
    Friend WithEvents LblProvaSuperata As Label
    Friend WithEvents PicAiuto As PictureBox
End Class
