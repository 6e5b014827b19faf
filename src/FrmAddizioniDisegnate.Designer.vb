<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmAddizioniDisegnate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddizioniDisegnate))
        PanelButton = New TableLayoutPanel()
        LblPunti = New Label()
        BtnAulaPozioni = New Button()
        TableLayoutPanel2 = New TableLayoutPanel()
        BtnBacchetta = New Button()
        BtnCancella = New Button()
        BoxRisultato = New TextBox()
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
        TableLayoutPanel1 = New TableLayoutPanel()
        PicEsito = New PictureBox()
        PicSferaMagica19 = New PictureBox()
        PicSferaMagica18 = New PictureBox()
        PicSferaMagica17 = New PictureBox()
        PicSferaMagica16 = New PictureBox()
        PicSferaMagica15 = New PictureBox()
        PicSferaMagica14 = New PictureBox()
        PicSferaMagica13 = New PictureBox()
        PicSferaMagica12 = New PictureBox()
        PicSferaMagica11 = New PictureBox()
        PicSferaMagica10 = New PictureBox()
        PicSferaMagica9 = New PictureBox()
        PicSferaMagica8 = New PictureBox()
        PicSferaMagica7 = New PictureBox()
        PicSferaMagica6 = New PictureBox()
        PicSferaMagica5 = New PictureBox()
        PicSferaMagica4 = New PictureBox()
        PicSferaMagica3 = New PictureBox()
        PicSferaMagica2 = New PictureBox()
        PicSferaMagica1 = New PictureBox()
        PicSferaMagica = New PictureBox()
        Label1 = New Label()
        LblProvaSuperata = New Label()
        AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        PanelButton.SuspendLayout()
        TableLayoutPanel2.SuspendLayout()
        MenuStrip1.SuspendLayout()
        Contenitore.SuspendLayout()
        TableLayoutPanel1.SuspendLayout()
        CType(PicEsito, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica19, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica18, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica17, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica16, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica15, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica14, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica13, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica12, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica11, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica10, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica9, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica8, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica7, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica6, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica5, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica4, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica3, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica2, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica1, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicSferaMagica, ComponentModel.ISupportInitialize).BeginInit()
        CType(AxWindowsMediaPlayer1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' PanelButton
        ' 
        PanelButton.BackColor = Color.Transparent
        PanelButton.ColumnCount = 3
        PanelButton.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 11F))
        PanelButton.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 78F))
        PanelButton.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 11F))
        PanelButton.Controls.Add(LblPunti, 0, 4)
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
        PanelButton.RowStyles.Add(New RowStyle())
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 3.0927835F))
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 80.41237F))
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 12.371134F))
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 4.123711F))
        PanelButton.Size = New Size(1008, 729)
        PanelButton.TabIndex = 0
        ' 
        ' LblPunti
        ' 
        LblPunti.AutoSize = True
        LblPunti.BackColor = Color.FromArgb(CByte(168), CByte(221), CByte(252))
        LblPunti.Dock = DockStyle.Fill
        LblPunti.Font = New Font("Arial", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblPunti.Location = New Point(3, 621)
        LblPunti.Name = "LblPunti"
        LblPunti.Size = New Size(104, 80)
        LblPunti.TabIndex = 39
        LblPunti.Text = "Punti: 0"
        LblPunti.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BtnAulaPozioni
        ' 
        BtnAulaPozioni.BackColor = Color.FromArgb(CByte(168), CByte(221), CByte(252))
        BtnAulaPozioni.BackgroundImage = My.Resources.Resources.sfondo_puls_aula
        BtnAulaPozioni.BackgroundImageLayout = ImageLayout.Zoom
        BtnAulaPozioni.Cursor = Cursors.Hand
        BtnAulaPozioni.Dock = DockStyle.Fill
        BtnAulaPozioni.Font = New Font("Arial", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnAulaPozioni.ForeColor = Color.White
        BtnAulaPozioni.Location = New Point(3, 27)
        BtnAulaPozioni.Name = "BtnAulaPozioni"
        PanelButton.SetRowSpan(BtnAulaPozioni, 2)
        BtnAulaPozioni.Size = New Size(104, 69)
        BtnAulaPozioni.TabIndex = 38
        BtnAulaPozioni.UseVisualStyleBackColor = False
        ' 
        ' TableLayoutPanel2
        ' 
        TableLayoutPanel2.ColumnCount = 3
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        TableLayoutPanel2.Controls.Add(BtnBacchetta, 2, 0)
        TableLayoutPanel2.Controls.Add(BtnCancella, 0, 0)
        TableLayoutPanel2.Controls.Add(BoxRisultato, 1, 0)
        TableLayoutPanel2.Dock = DockStyle.Fill
        TableLayoutPanel2.Location = New Point(113, 624)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 1
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel2.Size = New Size(780, 74)
        TableLayoutPanel2.TabIndex = 35
        ' 
        ' BtnBacchetta
        ' 
        BtnBacchetta.Anchor = AnchorStyles.None
        BtnBacchetta.BackColor = Color.FromArgb(CByte(168), CByte(221), CByte(252))
        BtnBacchetta.BackgroundImage = My.Resources.Resources.btn_aggiungi
        BtnBacchetta.BackgroundImageLayout = ImageLayout.Stretch
        BtnBacchetta.Cursor = Cursors.Hand
        BtnBacchetta.Font = New Font("Arial", 35.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnBacchetta.Location = New Point(560, 2)
        BtnBacchetta.Margin = New Padding(1)
        BtnBacchetta.Name = "BtnBacchetta"
        BtnBacchetta.Size = New Size(180, 70)
        BtnBacchetta.TabIndex = 12
        BtnBacchetta.TabStop = False
        BtnBacchetta.UseVisualStyleBackColor = False
        BtnBacchetta.Visible = False
        ' 
        ' BtnCancella
        ' 
        BtnCancella.Anchor = AnchorStyles.None
        BtnCancella.BackColor = Color.FromArgb(CByte(168), CByte(221), CByte(252))
        BtnCancella.BackgroundImage = My.Resources.Resources.btn_cancellai
        BtnCancella.BackgroundImageLayout = ImageLayout.Stretch
        BtnCancella.Cursor = Cursors.Hand
        BtnCancella.Font = New Font("Arial", 35.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnCancella.Location = New Point(40, 2)
        BtnCancella.Margin = New Padding(1)
        BtnCancella.Name = "BtnCancella"
        BtnCancella.Size = New Size(180, 70)
        BtnCancella.TabIndex = 6
        BtnCancella.TabStop = False
        BtnCancella.UseVisualStyleBackColor = False
        BtnCancella.Visible = False
        ' 
        ' BoxRisultato
        ' 
        BoxRisultato.Anchor = AnchorStyles.None
        BoxRisultato.BackColor = Color.FromArgb(CByte(168), CByte(221), CByte(252))
        BoxRisultato.Font = New Font("Arial", 42F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BoxRisultato.Location = New Point(300, 1)
        BoxRisultato.Margin = New Padding(1)
        BoxRisultato.MaxLength = 2
        BoxRisultato.Name = "BoxRisultato"
        BoxRisultato.Size = New Size(180, 72)
        BoxRisultato.TabIndex = 11
        BoxRisultato.TextAlign = HorizontalAlignment.Center
        BoxRisultato.Visible = False
        ' 
        ' Bordo2
        ' 
        Bordo2.BackgroundImage = My.Resources.Resources.bordo_prova1
        Bordo2.BackgroundImageLayout = ImageLayout.Zoom
        Bordo2.Dock = DockStyle.Fill
        Bordo2.Location = New Point(899, 102)
        Bordo2.Name = "Bordo2"
        Bordo2.Size = New Size(106, 516)
        Bordo2.TabIndex = 4
        ' 
        ' MenuStrip1
        ' 
        MenuStrip1.BackColor = Color.FromArgb(CByte(7), CByte(7), CByte(57))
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
        Bordo1.BackgroundImage = My.Resources.Resources.bordo_prova1
        Bordo1.BackgroundImageLayout = ImageLayout.Zoom
        Bordo1.Dock = DockStyle.Fill
        Bordo1.Location = New Point(3, 102)
        Bordo1.Name = "Bordo1"
        Bordo1.Size = New Size(104, 516)
        Bordo1.TabIndex = 3
        ' 
        ' LblInfo
        ' 
        LblInfo.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LblInfo.BackColor = Color.FromArgb(CByte(168), CByte(221), CByte(252))
        LblInfo.Font = New Font("Segoe UI", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblInfo.Location = New Point(113, 24)
        LblInfo.Name = "LblInfo"
        LblInfo.Size = New Size(780, 55)
        LblInfo.TabIndex = 7
        LblInfo.Text = "Label1"
        LblInfo.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BtnVia
        ' 
        BtnVia.BackColor = Color.FromArgb(CByte(168), CByte(221), CByte(252))
        BtnVia.BackgroundImage = My.Resources.Resources.sfondo_puls_via
        BtnVia.BackgroundImageLayout = ImageLayout.Zoom
        BtnVia.Cursor = Cursors.Hand
        BtnVia.Dock = DockStyle.Fill
        BtnVia.Font = New Font("Arial", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnVia.Location = New Point(899, 27)
        BtnVia.Name = "BtnVia"
        PanelButton.SetRowSpan(BtnVia, 2)
        BtnVia.Size = New Size(106, 69)
        BtnVia.TabIndex = 5
        BtnVia.UseVisualStyleBackColor = False
        ' 
        ' Contenitore
        ' 
        Contenitore.AllowDrop = True
        Contenitore.Anchor = AnchorStyles.None
        Contenitore.Controls.Add(TableLayoutPanel1)
        Contenitore.Controls.Add(LblProvaSuperata)
        Contenitore.Location = New Point(113, 82)
        Contenitore.Name = "Contenitore"
        PanelButton.SetRowSpan(Contenitore, 2)
        Contenitore.Size = New Size(780, 536)
        Contenitore.TabIndex = 2
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.ColumnCount = 12
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 5F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 5F))
        TableLayoutPanel1.Controls.Add(PicEsito, 4, 4)
        TableLayoutPanel1.Controls.Add(PicSferaMagica19, 10, 3)
        TableLayoutPanel1.Controls.Add(PicSferaMagica18, 9, 3)
        TableLayoutPanel1.Controls.Add(PicSferaMagica17, 8, 3)
        TableLayoutPanel1.Controls.Add(PicSferaMagica16, 7, 3)
        TableLayoutPanel1.Controls.Add(PicSferaMagica15, 6, 3)
        TableLayoutPanel1.Controls.Add(PicSferaMagica14, 5, 3)
        TableLayoutPanel1.Controls.Add(PicSferaMagica13, 4, 3)
        TableLayoutPanel1.Controls.Add(PicSferaMagica12, 3, 3)
        TableLayoutPanel1.Controls.Add(PicSferaMagica11, 2, 3)
        TableLayoutPanel1.Controls.Add(PicSferaMagica10, 1, 3)
        TableLayoutPanel1.Controls.Add(PicSferaMagica9, 10, 1)
        TableLayoutPanel1.Controls.Add(PicSferaMagica8, 9, 1)
        TableLayoutPanel1.Controls.Add(PicSferaMagica7, 8, 1)
        TableLayoutPanel1.Controls.Add(PicSferaMagica6, 7, 1)
        TableLayoutPanel1.Controls.Add(PicSferaMagica5, 6, 1)
        TableLayoutPanel1.Controls.Add(PicSferaMagica4, 5, 1)
        TableLayoutPanel1.Controls.Add(PicSferaMagica3, 4, 1)
        TableLayoutPanel1.Controls.Add(PicSferaMagica2, 3, 1)
        TableLayoutPanel1.Controls.Add(PicSferaMagica1, 2, 1)
        TableLayoutPanel1.Controls.Add(PicSferaMagica, 1, 1)
        TableLayoutPanel1.Controls.Add(Label1, 4, 0)
        TableLayoutPanel1.Dock = DockStyle.Fill
        TableLayoutPanel1.Location = New Point(0, 0)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 5
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 25F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 20F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 6F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 20F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 29F))
        TableLayoutPanel1.Size = New Size(780, 536)
        TableLayoutPanel1.TabIndex = 5
        ' 
        ' PicEsito
        ' 
        PicEsito.BackgroundImageLayout = ImageLayout.Stretch
        TableLayoutPanel1.SetColumnSpan(PicEsito, 4)
        PicEsito.Dock = DockStyle.Fill
        PicEsito.Location = New Point(252, 383)
        PicEsito.Name = "PicEsito"
        PicEsito.Size = New Size(274, 150)
        PicEsito.SizeMode = PictureBoxSizeMode.StretchImage
        PicEsito.TabIndex = 4
        PicEsito.TabStop = False
        ' 
        ' PicSferaMagica19
        ' 
        PicSferaMagica19.Anchor = AnchorStyles.None
        PicSferaMagica19.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica19.Location = New Point(674, 279)
        PicSferaMagica19.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica19.Name = "PicSferaMagica19"
        PicSferaMagica19.Size = New Size(60, 95)
        PicSferaMagica19.TabIndex = 21
        PicSferaMagica19.TabStop = False
        ' 
        ' PicSferaMagica18
        ' 
        PicSferaMagica18.Anchor = AnchorStyles.None
        PicSferaMagica18.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica18.Location = New Point(604, 279)
        PicSferaMagica18.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica18.Name = "PicSferaMagica18"
        PicSferaMagica18.Size = New Size(60, 95)
        PicSferaMagica18.TabIndex = 20
        PicSferaMagica18.TabStop = False
        ' 
        ' PicSferaMagica17
        ' 
        PicSferaMagica17.Anchor = AnchorStyles.None
        PicSferaMagica17.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica17.Location = New Point(534, 279)
        PicSferaMagica17.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica17.Name = "PicSferaMagica17"
        PicSferaMagica17.Size = New Size(60, 95)
        PicSferaMagica17.TabIndex = 19
        PicSferaMagica17.TabStop = False
        ' 
        ' PicSferaMagica16
        ' 
        PicSferaMagica16.Anchor = AnchorStyles.None
        PicSferaMagica16.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica16.Location = New Point(464, 279)
        PicSferaMagica16.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica16.Name = "PicSferaMagica16"
        PicSferaMagica16.Size = New Size(60, 95)
        PicSferaMagica16.TabIndex = 18
        PicSferaMagica16.TabStop = False
        ' 
        ' PicSferaMagica15
        ' 
        PicSferaMagica15.Anchor = AnchorStyles.None
        PicSferaMagica15.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica15.Location = New Point(394, 279)
        PicSferaMagica15.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica15.Name = "PicSferaMagica15"
        PicSferaMagica15.Size = New Size(60, 95)
        PicSferaMagica15.TabIndex = 17
        PicSferaMagica15.TabStop = False
        ' 
        ' PicSferaMagica14
        ' 
        PicSferaMagica14.Anchor = AnchorStyles.None
        PicSferaMagica14.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica14.Location = New Point(324, 279)
        PicSferaMagica14.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica14.Name = "PicSferaMagica14"
        PicSferaMagica14.Size = New Size(60, 95)
        PicSferaMagica14.TabIndex = 16
        PicSferaMagica14.TabStop = False
        ' 
        ' PicSferaMagica13
        ' 
        PicSferaMagica13.Anchor = AnchorStyles.None
        PicSferaMagica13.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica13.Location = New Point(254, 279)
        PicSferaMagica13.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica13.Name = "PicSferaMagica13"
        PicSferaMagica13.Size = New Size(60, 95)
        PicSferaMagica13.TabIndex = 15
        PicSferaMagica13.TabStop = False
        ' 
        ' PicSferaMagica12
        ' 
        PicSferaMagica12.Anchor = AnchorStyles.None
        PicSferaMagica12.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica12.Location = New Point(184, 279)
        PicSferaMagica12.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica12.Name = "PicSferaMagica12"
        PicSferaMagica12.Size = New Size(60, 95)
        PicSferaMagica12.TabIndex = 14
        PicSferaMagica12.TabStop = False
        ' 
        ' PicSferaMagica11
        ' 
        PicSferaMagica11.Anchor = AnchorStyles.None
        PicSferaMagica11.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica11.Location = New Point(114, 279)
        PicSferaMagica11.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica11.Name = "PicSferaMagica11"
        PicSferaMagica11.Size = New Size(60, 95)
        PicSferaMagica11.TabIndex = 13
        PicSferaMagica11.TabStop = False
        ' 
        ' PicSferaMagica10
        ' 
        PicSferaMagica10.Anchor = AnchorStyles.None
        PicSferaMagica10.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica10.Location = New Point(44, 279)
        PicSferaMagica10.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica10.Name = "PicSferaMagica10"
        PicSferaMagica10.Size = New Size(60, 95)
        PicSferaMagica10.TabIndex = 12
        PicSferaMagica10.TabStop = False
        ' 
        ' PicSferaMagica9
        ' 
        PicSferaMagica9.Anchor = AnchorStyles.None
        PicSferaMagica9.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica9.Location = New Point(674, 140)
        PicSferaMagica9.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica9.Name = "PicSferaMagica9"
        PicSferaMagica9.Size = New Size(60, 95)
        PicSferaMagica9.TabIndex = 11
        PicSferaMagica9.TabStop = False
        ' 
        ' PicSferaMagica8
        ' 
        PicSferaMagica8.Anchor = AnchorStyles.None
        PicSferaMagica8.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica8.Location = New Point(604, 140)
        PicSferaMagica8.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica8.Name = "PicSferaMagica8"
        PicSferaMagica8.Size = New Size(60, 95)
        PicSferaMagica8.TabIndex = 10
        PicSferaMagica8.TabStop = False
        ' 
        ' PicSferaMagica7
        ' 
        PicSferaMagica7.Anchor = AnchorStyles.None
        PicSferaMagica7.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica7.Location = New Point(534, 140)
        PicSferaMagica7.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica7.Name = "PicSferaMagica7"
        PicSferaMagica7.Size = New Size(60, 95)
        PicSferaMagica7.TabIndex = 9
        PicSferaMagica7.TabStop = False
        ' 
        ' PicSferaMagica6
        ' 
        PicSferaMagica6.Anchor = AnchorStyles.None
        PicSferaMagica6.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica6.Location = New Point(464, 140)
        PicSferaMagica6.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica6.Name = "PicSferaMagica6"
        PicSferaMagica6.Size = New Size(60, 95)
        PicSferaMagica6.TabIndex = 8
        PicSferaMagica6.TabStop = False
        ' 
        ' PicSferaMagica5
        ' 
        PicSferaMagica5.Anchor = AnchorStyles.None
        PicSferaMagica5.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica5.Location = New Point(394, 140)
        PicSferaMagica5.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica5.Name = "PicSferaMagica5"
        PicSferaMagica5.Size = New Size(60, 95)
        PicSferaMagica5.TabIndex = 7
        PicSferaMagica5.TabStop = False
        ' 
        ' PicSferaMagica4
        ' 
        PicSferaMagica4.Anchor = AnchorStyles.None
        PicSferaMagica4.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica4.Location = New Point(324, 140)
        PicSferaMagica4.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica4.Name = "PicSferaMagica4"
        PicSferaMagica4.Size = New Size(60, 95)
        PicSferaMagica4.TabIndex = 6
        PicSferaMagica4.TabStop = False
        ' 
        ' PicSferaMagica3
        ' 
        PicSferaMagica3.Anchor = AnchorStyles.None
        PicSferaMagica3.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica3.Location = New Point(254, 140)
        PicSferaMagica3.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica3.Name = "PicSferaMagica3"
        PicSferaMagica3.Size = New Size(60, 95)
        PicSferaMagica3.TabIndex = 5
        PicSferaMagica3.TabStop = False
        ' 
        ' PicSferaMagica2
        ' 
        PicSferaMagica2.Anchor = AnchorStyles.None
        PicSferaMagica2.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica2.Location = New Point(184, 140)
        PicSferaMagica2.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica2.Name = "PicSferaMagica2"
        PicSferaMagica2.Size = New Size(60, 95)
        PicSferaMagica2.TabIndex = 4
        PicSferaMagica2.TabStop = False
        ' 
        ' PicSferaMagica1
        ' 
        PicSferaMagica1.Anchor = AnchorStyles.None
        PicSferaMagica1.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica1.Location = New Point(114, 140)
        PicSferaMagica1.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica1.Name = "PicSferaMagica1"
        PicSferaMagica1.Size = New Size(60, 95)
        PicSferaMagica1.TabIndex = 3
        PicSferaMagica1.TabStop = False
        ' 
        ' PicSferaMagica
        ' 
        PicSferaMagica.Anchor = AnchorStyles.None
        PicSferaMagica.BackgroundImageLayout = ImageLayout.Zoom
        PicSferaMagica.Location = New Point(44, 140)
        PicSferaMagica.Margin = New Padding(5, 3, 5, 3)
        PicSferaMagica.Name = "PicSferaMagica"
        PicSferaMagica.Size = New Size(60, 95)
        PicSferaMagica.TabIndex = 0
        PicSferaMagica.TabStop = False
        ' 
        ' Label1
        ' 
        Label1.Anchor = AnchorStyles.None
        Label1.AutoSize = True
        Label1.BorderStyle = BorderStyle.Fixed3D
        ' Under Mono, GDI text rendering sizes this bordered AutoSize label too short and draws no text.
        Label1.UseCompatibleTextRendering = True
        TableLayoutPanel1.SetColumnSpan(Label1, 4)
        Label1.Font = New Font("Arial", 36F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label1.ForeColor = Color.White
        Label1.Location = New Point(388, 38)
        Label1.Name = "Label1"
        Label1.Size = New Size(2, 58)
        Label1.TabIndex = 2
        ' 
        ' LblProvaSuperata
        ' 
        LblProvaSuperata.AllowDrop = True
        LblProvaSuperata.BackColor = Color.Transparent
        LblProvaSuperata.Font = New Font("Arial", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblProvaSuperata.Image = My.Resources.Resources.cornice_provasuperata
        LblProvaSuperata.Location = New Point(0, 0)
        LblProvaSuperata.Name = "LblProvaSuperata"
        LblProvaSuperata.Size = New Size(780, 500)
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
        ' FrmAddizioniDisegnate
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(97), CByte(192), CByte(249))
        BackgroundImage = My.Resources.Resources.sfondo_prova1
        BackgroundImageLayout = ImageLayout.Zoom
        ClientSize = New Size(1008, 729)
        Controls.Add(PanelButton)
        Controls.Add(AxWindowsMediaPlayer1)
        DoubleBuffered = True
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        KeyPreview = True
        MinimumSize = New Size(1024, 768)
        Name = "FrmAddizioniDisegnate"
        SizeGripStyle = SizeGripStyle.Hide
        StartPosition = FormStartPosition.CenterScreen
        Text = "Incantesimo LUMINOS"
        PanelButton.ResumeLayout(False)
        PanelButton.PerformLayout()
        TableLayoutPanel2.ResumeLayout(False)
        TableLayoutPanel2.PerformLayout()
        MenuStrip1.ResumeLayout(False)
        MenuStrip1.PerformLayout()
        Contenitore.ResumeLayout(False)
        TableLayoutPanel1.ResumeLayout(False)
        TableLayoutPanel1.PerformLayout()
        CType(PicEsito, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica19, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica18, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica17, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica16, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica15, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica14, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica13, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica12, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica11, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica10, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica9, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica8, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica7, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica6, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica5, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica4, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica3, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica2, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica1, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSferaMagica, ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents PicEsito As PictureBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Public Property BtnAggiungi As Button
    Friend WithEvents BtnNumero4 As Button
    Friend WithEvents BtnCancella As Button
    Friend WithEvents LblPunti As Label
    Friend WithEvents BtnAulaPozioni As Button
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents PicSferaMagica As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents BoxRisultato As TextBox
    Friend WithEvents PicSferaMagica2 As PictureBox
    Friend WithEvents PicSferaMagica1 As PictureBox
    Friend WithEvents PicSferaMagica7 As PictureBox
    Friend WithEvents PicSferaMagica6 As PictureBox
    Friend WithEvents PicSferaMagica5 As PictureBox
    Friend WithEvents PicSferaMagica4 As PictureBox
    Friend WithEvents PicSferaMagica3 As PictureBox
    Friend WithEvents PicSferaMagica8 As PictureBox
    Friend WithEvents PicSferaMagica9 As PictureBox
    Friend WithEvents PicSferaMagica11 As PictureBox
    Friend WithEvents PicSferaMagica10 As PictureBox
    Friend WithEvents PicSferaMagica13 As PictureBox
    Friend WithEvents PicSferaMagica12 As PictureBox
    Friend WithEvents PicSferaMagica15 As PictureBox
    Friend WithEvents PicSferaMagica14 As PictureBox
    Friend WithEvents PicSferaMagica18 As PictureBox
    Friend WithEvents PicSferaMagica17 As PictureBox
    Friend WithEvents PicSferaMagica16 As PictureBox
    Friend WithEvents PicSferaMagica19 As PictureBox
    Friend WithEvents BtnBacchetta As Button
End Class
