<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmProva4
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
    'Non modificarla mai nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProva4))
        PanelButton = New TableLayoutPanel()
        BtnAulaPozioni = New Button()
        TableLayoutPanel2 = New TableLayoutPanel()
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
        BtnVia = New Button()
        Contenitore = New PanelNoFlick()
        PicLineaNumeri = New PictureBox()
        girandola10 = New PictureBox()
        girandola8 = New PictureBox()
        girandola9 = New PictureBox()
        girandola7 = New PictureBox()
        girandola6 = New PictureBox()
        girandola5 = New PictureBox()
        girandola4 = New PictureBox()
        girandola3 = New PictureBox()
        girandola2 = New PictureBox()
        PanelAddizione = New PanelNoFlick()
        BoxRisultato = New TextBox()
        LblAddizione2 = New Label()
        LblAddizione1 = New Label()
        girandola1 = New PictureBox()
        LblProvaSuperata = New Label()
        AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        PanelButton.SuspendLayout()
        TableLayoutPanel2.SuspendLayout()
        MenuStrip1.SuspendLayout()
        Contenitore.SuspendLayout()
        CType(PicLineaNumeri, ComponentModel.ISupportInitialize).BeginInit()
        CType(girandola10, ComponentModel.ISupportInitialize).BeginInit()
        CType(girandola8, ComponentModel.ISupportInitialize).BeginInit()
        CType(girandola9, ComponentModel.ISupportInitialize).BeginInit()
        CType(girandola7, ComponentModel.ISupportInitialize).BeginInit()
        CType(girandola6, ComponentModel.ISupportInitialize).BeginInit()
        CType(girandola5, ComponentModel.ISupportInitialize).BeginInit()
        CType(girandola4, ComponentModel.ISupportInitialize).BeginInit()
        CType(girandola3, ComponentModel.ISupportInitialize).BeginInit()
        CType(girandola2, ComponentModel.ISupportInitialize).BeginInit()
        PanelAddizione.SuspendLayout()
        CType(girandola1, ComponentModel.ISupportInitialize).BeginInit()
        CType(AxWindowsMediaPlayer1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' PanelButton
        ' 
        PanelButton.BackColor = Color.Transparent
        PanelButton.ColumnCount = 3
        PanelButton.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 10F))
        PanelButton.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 80F))
        PanelButton.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 10F))
        PanelButton.Controls.Add(BtnAulaPozioni, 0, 1)
        PanelButton.Controls.Add(TableLayoutPanel2, 1, 4)
        PanelButton.Controls.Add(Bordo2, 2, 3)
        PanelButton.Controls.Add(MenuStrip1, 0, 0)
        PanelButton.Controls.Add(Bordo1, 0, 3)
        PanelButton.Controls.Add(LblInfo, 1, 1)
        PanelButton.Controls.Add(BtnVia, 2, 1)
        PanelButton.Controls.Add(Contenitore, 1, 2)
        PanelButton.Dock = DockStyle.Fill
        PanelButton.Location = New Point(0, 0)
        PanelButton.Name = "PanelButton"
        PanelButton.RowCount = 6
        PanelButton.RowStyles.Add(New RowStyle())
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Absolute, 55F))
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 3.0927837F))
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 80.41238F))
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 12.371135F))
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 4.1237116F))
        PanelButton.Size = New Size(1008, 729)
        PanelButton.TabIndex = 0
        ' 
        ' BtnAulaPozioni
        ' 
        BtnAulaPozioni.BackColor = Color.FromArgb(CByte(167), CByte(205), CByte(133))
        BtnAulaPozioni.BackgroundImage = My.Resources.Resources.sfondo_puls_aula
        BtnAulaPozioni.BackgroundImageLayout = ImageLayout.Zoom
        BtnAulaPozioni.Cursor = Cursors.Hand
        BtnAulaPozioni.Dock = DockStyle.Fill
        BtnAulaPozioni.Font = New Font("Arial", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnAulaPozioni.ForeColor = Color.White
        BtnAulaPozioni.Location = New Point(3, 27)
        BtnAulaPozioni.Name = "BtnAulaPozioni"
        PanelButton.SetRowSpan(BtnAulaPozioni, 2)
        BtnAulaPozioni.Size = New Size(94, 69)
        BtnAulaPozioni.TabIndex = 38
        BtnAulaPozioni.UseVisualStyleBackColor = False
        ' 
        ' TableLayoutPanel2
        ' 
        TableLayoutPanel2.BackColor = Color.FromArgb(CByte(151), CByte(117), CByte(82))
        TableLayoutPanel2.ColumnCount = 3
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        TableLayoutPanel2.Controls.Add(LblCommento, 0, 0)
        TableLayoutPanel2.Dock = DockStyle.Fill
        TableLayoutPanel2.Location = New Point(103, 624)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 1
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel2.Size = New Size(800, 74)
        TableLayoutPanel2.TabIndex = 35
        ' 
        ' LblCommento
        ' 
        LblCommento.BackColor = Color.FromArgb(CByte(167), CByte(205), CByte(133))
        TableLayoutPanel2.SetColumnSpan(LblCommento, 3)
        LblCommento.Dock = DockStyle.Fill
        LblCommento.Font = New Font("Arial", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblCommento.Location = New Point(3, 0)
        LblCommento.Name = "LblCommento"
        LblCommento.Size = New Size(794, 74)
        LblCommento.TabIndex = 0
        LblCommento.Text = "Label1"
        LblCommento.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Bordo2
        ' 
        Bordo2.BackgroundImage = My.Resources.Resources.bordo_prova4
        Bordo2.BackgroundImageLayout = ImageLayout.Zoom
        Bordo2.Dock = DockStyle.Fill
        Bordo2.Location = New Point(909, 102)
        Bordo2.Name = "Bordo2"
        Bordo2.Size = New Size(96, 516)
        Bordo2.TabIndex = 4
        ' 
        ' MenuStrip1
        ' 
        MenuStrip1.BackColor = Color.FromArgb(CByte(0), CByte(64), CByte(0))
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
        Bordo1.BackgroundImage = My.Resources.Resources.bordo_prova4
        Bordo1.BackgroundImageLayout = ImageLayout.Zoom
        Bordo1.Dock = DockStyle.Fill
        Bordo1.Location = New Point(3, 102)
        Bordo1.Name = "Bordo1"
        Bordo1.Size = New Size(94, 516)
        Bordo1.TabIndex = 3
        ' 
        ' LblInfo
        ' 
        LblInfo.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LblInfo.BackColor = Color.FromArgb(CByte(167), CByte(205), CByte(133))
        LblInfo.Font = New Font("Arial", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblInfo.ImageAlign = ContentAlignment.TopCenter
        LblInfo.Location = New Point(103, 24)
        LblInfo.Name = "LblInfo"
        LblInfo.Size = New Size(800, 55)
        LblInfo.TabIndex = 7
        LblInfo.Text = "ESEGUI LE ADDIZIONI, CONTANDO SULLE DITA, SCRIVI IL RISULTATO E PREMI INVIO. TIENI PREMUTO IL TASTO AIUTO PER VEDERE UN ESEMPIO."
        LblInfo.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BtnVia
        ' 
        BtnVia.BackColor = Color.FromArgb(CByte(167), CByte(205), CByte(133))
        BtnVia.BackgroundImage = My.Resources.Resources.sfondo_puls_via
        BtnVia.BackgroundImageLayout = ImageLayout.Zoom
        BtnVia.Cursor = Cursors.Hand
        BtnVia.Dock = DockStyle.Fill
        BtnVia.Font = New Font("Arial", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnVia.Location = New Point(909, 27)
        BtnVia.Name = "BtnVia"
        PanelButton.SetRowSpan(BtnVia, 2)
        BtnVia.Size = New Size(96, 69)
        BtnVia.TabIndex = 5
        BtnVia.UseVisualStyleBackColor = False
        ' 
        ' Contenitore
        ' 
        Contenitore.AllowDrop = True
        Contenitore.Anchor = AnchorStyles.None
        Contenitore.BackgroundImageLayout = ImageLayout.Stretch
        Contenitore.Controls.Add(PicLineaNumeri)
        Contenitore.Controls.Add(girandola10)
        Contenitore.Controls.Add(girandola8)
        Contenitore.Controls.Add(girandola9)
        Contenitore.Controls.Add(girandola7)
        Contenitore.Controls.Add(girandola6)
        Contenitore.Controls.Add(girandola5)
        Contenitore.Controls.Add(girandola4)
        Contenitore.Controls.Add(girandola3)
        Contenitore.Controls.Add(girandola2)
        Contenitore.Controls.Add(PanelAddizione)
        Contenitore.Controls.Add(girandola1)
        Contenitore.Controls.Add(LblProvaSuperata)
        Contenitore.Location = New Point(108, 82)
        Contenitore.Name = "Contenitore"
        PanelButton.SetRowSpan(Contenitore, 2)
        Contenitore.Size = New Size(790, 536)
        Contenitore.TabIndex = 2
        ' 
        ' PicLineaNumeri
        ' 
        PicLineaNumeri.BackgroundImageLayout = ImageLayout.Stretch
        PicLineaNumeri.Dock = DockStyle.Bottom
        PicLineaNumeri.Location = New Point(0, 469)
        PicLineaNumeri.Name = "PicLineaNumeri"
        PicLineaNumeri.Size = New Size(790, 67)
        PicLineaNumeri.TabIndex = 28
        PicLineaNumeri.TabStop = False
        ' 
        ' girandola10
        ' 
        girandola10.BackgroundImageLayout = ImageLayout.Stretch
        girandola10.Location = New Point(667, 228)
        girandola10.Name = "girandola10"
        girandola10.Size = New Size(120, 120)
        girandola10.SizeMode = PictureBoxSizeMode.StretchImage
        girandola10.TabIndex = 27
        girandola10.TabStop = False
        ' 
        ' girandola8
        ' 
        girandola8.BackgroundImageLayout = ImageLayout.Stretch
        girandola8.Location = New Point(262, 0)
        girandola8.Name = "girandola8"
        girandola8.Size = New Size(120, 120)
        girandola8.SizeMode = PictureBoxSizeMode.StretchImage
        girandola8.TabIndex = 26
        girandola8.TabStop = False
        ' 
        ' girandola9
        ' 
        girandola9.BackgroundImageLayout = ImageLayout.Stretch
        girandola9.Location = New Point(-2, 228)
        girandola9.Name = "girandola9"
        girandola9.Size = New Size(120, 120)
        girandola9.SizeMode = PictureBoxSizeMode.StretchImage
        girandola9.TabIndex = 27
        girandola9.TabStop = False
        ' 
        ' girandola7
        ' 
        girandola7.BackgroundImageLayout = ImageLayout.Stretch
        girandola7.Location = New Point(404, 0)
        girandola7.Name = "girandola7"
        girandola7.Size = New Size(120, 120)
        girandola7.SizeMode = PictureBoxSizeMode.StretchImage
        girandola7.TabIndex = 25
        girandola7.TabStop = False
        ' 
        ' girandola6
        ' 
        girandola6.BackgroundImageLayout = ImageLayout.Stretch
        girandola6.Location = New Point(541, 0)
        girandola6.Name = "girandola6"
        girandola6.Size = New Size(120, 120)
        girandola6.SizeMode = PictureBoxSizeMode.StretchImage
        girandola6.TabIndex = 24
        girandola6.TabStop = False
        ' 
        ' girandola5
        ' 
        girandola5.BackgroundImageLayout = ImageLayout.Stretch
        girandola5.Location = New Point(124, 0)
        girandola5.Name = "girandola5"
        girandola5.Size = New Size(120, 120)
        girandola5.SizeMode = PictureBoxSizeMode.StretchImage
        girandola5.TabIndex = 23
        girandola5.TabStop = False
        ' 
        ' girandola4
        ' 
        girandola4.BackgroundImageLayout = ImageLayout.Stretch
        girandola4.Location = New Point(605, 126)
        girandola4.Name = "girandola4"
        girandola4.Size = New Size(120, 120)
        girandola4.SizeMode = PictureBoxSizeMode.StretchImage
        girandola4.TabIndex = 22
        girandola4.TabStop = False
        ' 
        ' girandola3
        ' 
        girandola3.BackgroundImageLayout = ImageLayout.Stretch
        girandola3.Location = New Point(55, 126)
        girandola3.Name = "girandola3"
        girandola3.Size = New Size(120, 120)
        girandola3.SizeMode = PictureBoxSizeMode.StretchImage
        girandola3.TabIndex = 21
        girandola3.TabStop = False
        ' 
        ' girandola2
        ' 
        girandola2.BackgroundImageLayout = ImageLayout.Stretch
        girandola2.Location = New Point(667, 20)
        girandola2.Name = "girandola2"
        girandola2.Size = New Size(120, 120)
        girandola2.SizeMode = PictureBoxSizeMode.StretchImage
        girandola2.TabIndex = 20
        girandola2.TabStop = False
        ' 
        ' PanelAddizione
        ' 
        PanelAddizione.AutoSize = True
        PanelAddizione.Controls.Add(BoxRisultato)
        PanelAddizione.Controls.Add(LblAddizione2)
        PanelAddizione.Controls.Add(LblAddizione1)
        PanelAddizione.Location = New Point(161, 115)
        PanelAddizione.Name = "PanelAddizione"
        PanelAddizione.Size = New Size(457, 151)
        PanelAddizione.TabIndex = 19
        ' 
        ' BoxRisultato
        ' 
        BoxRisultato.Anchor = AnchorStyles.None
        BoxRisultato.BackColor = Color.FromArgb(CByte(167), CByte(205), CByte(133))
        BoxRisultato.Font = New Font("Arial", 54.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BoxRisultato.ForeColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        BoxRisultato.Location = New Point(179, 21)
        BoxRisultato.MaxLength = 2
        BoxRisultato.Name = "BoxRisultato"
        BoxRisultato.Size = New Size(125, 91)
        BoxRisultato.TabIndex = 5
        BoxRisultato.Text = "10"
        BoxRisultato.TextAlign = HorizontalAlignment.Center
        BoxRisultato.Visible = False
        ' 
        ' LblAddizione2
        ' 
        LblAddizione2.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Right
        LblAddizione2.BackColor = Color.Transparent
        LblAddizione2.Font = New Font("Arial", 36F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblAddizione2.Location = New Point(294, 0)
        LblAddizione2.Name = "LblAddizione2"
        LblAddizione2.Size = New Size(160, 130)
        LblAddizione2.TabIndex = 6
        LblAddizione2.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' LblAddizione1
        ' 
        LblAddizione1.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Bottom
        LblAddizione1.BackColor = Color.Transparent
        LblAddizione1.Font = New Font("Arial", 36F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblAddizione1.Location = New Point(20, 0)
        LblAddizione1.Name = "LblAddizione1"
        LblAddizione1.Size = New Size(160, 130)
        LblAddizione1.TabIndex = 4
        LblAddizione1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' girandola1
        ' 
        girandola1.BackgroundImageLayout = ImageLayout.Stretch
        girandola1.Location = New Point(-2, 20)
        girandola1.Name = "girandola1"
        girandola1.Size = New Size(120, 120)
        girandola1.SizeMode = PictureBoxSizeMode.StretchImage
        girandola1.TabIndex = 18
        girandola1.TabStop = False
        ' 
        ' LblProvaSuperata
        ' 
        LblProvaSuperata.AllowDrop = True
        LblProvaSuperata.BackColor = Color.Transparent
        LblProvaSuperata.Dock = DockStyle.Fill
        LblProvaSuperata.Font = New Font("Arial", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblProvaSuperata.Location = New Point(0, 0)
        LblProvaSuperata.Name = "LblProvaSuperata"
        LblProvaSuperata.Size = New Size(790, 536)
        LblProvaSuperata.TabIndex = 1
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
        ' FrmProva4
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(57), CByte(120), CByte(82))
        BackgroundImage = My.Resources.Resources.sfondo_prova4
        BackgroundImageLayout = ImageLayout.Zoom
        ClientSize = New Size(1008, 729)
        Controls.Add(PanelButton)
        Controls.Add(AxWindowsMediaPlayer1)
        DoubleBuffered = True
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        KeyPreview = True
        MinimumSize = New Size(1024, 768)
        Name = "FrmProva4"
        SizeGripStyle = SizeGripStyle.Hide
        StartPosition = FormStartPosition.CenterScreen
        Text = "Incantesimo FRIZZAMONDO"
        PanelButton.ResumeLayout(False)
        PanelButton.PerformLayout()
        TableLayoutPanel2.ResumeLayout(False)
        MenuStrip1.ResumeLayout(False)
        MenuStrip1.PerformLayout()
        Contenitore.ResumeLayout(False)
        Contenitore.PerformLayout()
        CType(PicLineaNumeri, ComponentModel.ISupportInitialize).EndInit()
        CType(girandola10, ComponentModel.ISupportInitialize).EndInit()
        CType(girandola8, ComponentModel.ISupportInitialize).EndInit()
        CType(girandola9, ComponentModel.ISupportInitialize).EndInit()
        CType(girandola7, ComponentModel.ISupportInitialize).EndInit()
        CType(girandola6, ComponentModel.ISupportInitialize).EndInit()
        CType(girandola5, ComponentModel.ISupportInitialize).EndInit()
        CType(girandola4, ComponentModel.ISupportInitialize).EndInit()
        CType(girandola3, ComponentModel.ISupportInitialize).EndInit()
        CType(girandola2, ComponentModel.ISupportInitialize).EndInit()
        PanelAddizione.ResumeLayout(False)
        PanelAddizione.PerformLayout()
        CType(girandola1, ComponentModel.ISupportInitialize).EndInit()
        CType(AxWindowsMediaPlayer1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents PanelButton As TableLayoutPanel
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents AIUTOLETTURAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DISATTIVASUONIToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents INFODIDATTICHEToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ESCIToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Contenitore As PanelNoFlick
    Friend WithEvents Bordo1 As PanelNoFlick
    Friend WithEvents Bordo2 As PanelNoFlick
    Friend WithEvents BtnVia As Button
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
    Friend WithEvents LblProvaSuperata As Label
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Public Property BtnAggiungi As Button
    Public Property PicLibro5
    Public Property PicLibro4
    Public Property PicLibro3
    Friend WithEvents BtnNumero4 As Button
    Friend WithEvents BtnAulaPozioni As Button
    Friend WithEvents LblCommento As Label
    Friend WithEvents girandola1 As PictureBox
    Friend WithEvents PanelAddizione As PanelNoFlick
    Friend WithEvents LblAddizione1 As Label
    Friend WithEvents BoxRisultato As TextBox
    Friend WithEvents girandola5 As PictureBox
    Friend WithEvents girandola4 As PictureBox
    Friend WithEvents girandola3 As PictureBox
    Friend WithEvents girandola2 As PictureBox
    Friend WithEvents girandola6 As PictureBox
    Friend WithEvents girandola7 As PictureBox
    Friend WithEvents girandola8 As PictureBox
    Friend WithEvents girandola10 As PictureBox
    Friend WithEvents girandola9 As PictureBox
    Friend WithEvents LblAddizione2 As Label
    Friend WithEvents PicLineaNumeri As PictureBox
End Class
