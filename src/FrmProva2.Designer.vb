<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProva2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProva2))
        Me.PanelButton = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnAulaPozioni = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCommento = New System.Windows.Forms.Label()
        Me.Bordo2 = New Corso_Incantesimi.PanelNoFlick()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AIUTOLETTURAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DISATTIVASUONIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.INFODIDATTICHEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TORNAINAULAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ESCIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bordo1 = New Corso_Incantesimi.PanelNoFlick()
        Me.LblInfo = New System.Windows.Forms.Label()
        Me.BtnVia = New System.Windows.Forms.Button()
        Me.Contenitore = New Corso_Incantesimi.PanelNoFlick()
        Me.PicAiuto = New System.Windows.Forms.PictureBox()
        Me.LblProvaSuperata = New System.Windows.Forms.Label()
        Me.PicEsito = New System.Windows.Forms.PictureBox()
        Me.PanelScaffale = New Corso_Incantesimi.PanelNoFlick()
        Me.BoxRisultato = New System.Windows.Forms.TextBox()
        Me.LblAddizione = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Libro5 = New System.Windows.Forms.PictureBox()
        Me.Libro9 = New System.Windows.Forms.PictureBox()
        Me.Libro4 = New System.Windows.Forms.PictureBox()
        Me.Libro1 = New System.Windows.Forms.PictureBox()
        Me.Libro10 = New System.Windows.Forms.PictureBox()
        Me.Libro3 = New System.Windows.Forms.PictureBox()
        Me.Libro8 = New System.Windows.Forms.PictureBox()
        Me.Libro2 = New System.Windows.Forms.PictureBox()
        Me.Libro7 = New System.Windows.Forms.PictureBox()
        Me.Libro6 = New System.Windows.Forms.PictureBox()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.PanelButton.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Contenitore.SuspendLayout()
        CType(Me.PicAiuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicEsito, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelScaffale.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.Libro5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Libro9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Libro4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Libro1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Libro10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Libro3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Libro8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Libro2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Libro7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Libro6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelButton
        '
        Me.PanelButton.BackColor = System.Drawing.Color.Transparent
        Me.PanelButton.ColumnCount = 3
        Me.PanelButton.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.PanelButton.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.PanelButton.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.PanelButton.Controls.Add(Me.BtnAulaPozioni, 0, 1)
        Me.PanelButton.Controls.Add(Me.TableLayoutPanel2, 1, 4)
        Me.PanelButton.Controls.Add(Me.Bordo2, 2, 3)
        Me.PanelButton.Controls.Add(Me.MenuStrip1, 0, 0)
        Me.PanelButton.Controls.Add(Me.Bordo1, 0, 3)
        Me.PanelButton.Controls.Add(Me.LblInfo, 1, 1)
        Me.PanelButton.Controls.Add(Me.BtnVia, 2, 1)
        Me.PanelButton.Controls.Add(Me.Contenitore, 1, 2)
        Me.PanelButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelButton.Location = New System.Drawing.Point(0, 0)
        Me.PanelButton.Name = "PanelButton"
        Me.PanelButton.RowCount = 6
        Me.PanelButton.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.PanelButton.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.PanelButton.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.092784!))
        Me.PanelButton.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 80.41238!))
        Me.PanelButton.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.37114!))
        Me.PanelButton.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.123711!))
        Me.PanelButton.Size = New System.Drawing.Size(1008, 729)
        Me.PanelButton.TabIndex = 0
        '
        'BtnAulaPozioni
        '
        Me.BtnAulaPozioni.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(137, Byte), Integer))
        Me.BtnAulaPozioni.BackgroundImage = My.Resources.Resources.sfondo_puls_aula
        Me.BtnAulaPozioni.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnAulaPozioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAulaPozioni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnAulaPozioni.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAulaPozioni.ForeColor = System.Drawing.Color.White
        Me.BtnAulaPozioni.Location = New System.Drawing.Point(3, 27)
        Me.BtnAulaPozioni.Name = "BtnAulaPozioni"
        Me.PanelButton.SetRowSpan(Me.BtnAulaPozioni, 2)
        Me.BtnAulaPozioni.Size = New System.Drawing.Size(94, 69)
        Me.BtnAulaPozioni.TabIndex = 38
        Me.BtnAulaPozioni.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LblCommento, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(103, 624)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(800, 74)
        Me.TableLayoutPanel2.TabIndex = 35
        '
        'LblCommento
        '
        Me.LblCommento.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.SetColumnSpan(Me.LblCommento, 3)
        Me.LblCommento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCommento.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCommento.Location = New System.Drawing.Point(3, 0)
        Me.LblCommento.Name = "LblCommento"
        Me.LblCommento.Size = New System.Drawing.Size(794, 74)
        Me.LblCommento.TabIndex = 0
        Me.LblCommento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bordo2
        '
        Me.Bordo2.BackgroundImage = My.Resources.Resources.bordo_prova2
        Me.Bordo2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Bordo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bordo2.Location = New System.Drawing.Point(909, 102)
        Me.Bordo2.Name = "Bordo2"
        Me.Bordo2.Size = New System.Drawing.Size(96, 516)
        Me.Bordo2.TabIndex = 4
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelButton.SetColumnSpan(Me.MenuStrip1, 3)
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AIUTOLETTURAToolStripMenuItem, Me.DISATTIVASUONIToolStripMenuItem, Me.INFODIDATTICHEToolStripMenuItem, Me.TORNAINAULAToolStripMenuItem, Me.ESCIToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AIUTOLETTURAToolStripMenuItem
        '
        Me.AIUTOLETTURAToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.AIUTOLETTURAToolStripMenuItem.Name = "AIUTOLETTURAToolStripMenuItem"
        Me.AIUTOLETTURAToolStripMenuItem.Size = New System.Drawing.Size(153, 20)
        Me.AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
        '
        'DISATTIVASUONIToolStripMenuItem
        '
        Me.DISATTIVASUONIToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.DISATTIVASUONIToolStripMenuItem.Name = "DISATTIVASUONIToolStripMenuItem"
        Me.DISATTIVASUONIToolStripMenuItem.Size = New System.Drawing.Size(120, 20)
        Me.DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        '
        'INFODIDATTICHEToolStripMenuItem
        '
        Me.INFODIDATTICHEToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.INFODIDATTICHEToolStripMenuItem.Name = "INFODIDATTICHEToolStripMenuItem"
        Me.INFODIDATTICHEToolStripMenuItem.Size = New System.Drawing.Size(179, 20)
        Me.INFODIDATTICHEToolStripMenuItem.Text = "INFORMAZIONI DIDATTICHE"
        '
        'TORNAINAULAToolStripMenuItem
        '
        Me.TORNAINAULAToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.TORNAINAULAToolStripMenuItem.Name = "TORNAINAULAToolStripMenuItem"
        Me.TORNAINAULAToolStripMenuItem.Size = New System.Drawing.Size(189, 20)
        Me.TORNAINAULAToolStripMenuItem.Text = "TORNA IN AULA INCANTESIMI"
        '
        'ESCIToolStripMenuItem
        '
        Me.ESCIToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ESCIToolStripMenuItem.Name = "ESCIToolStripMenuItem"
        Me.ESCIToolStripMenuItem.Size = New System.Drawing.Size(110, 20)
        Me.ESCIToolStripMenuItem.Text = "ESCI DAL GIOCO"
        '
        'Bordo1
        '
        Me.Bordo1.BackgroundImage = My.Resources.Resources.bordo_prova2
        Me.Bordo1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Bordo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bordo1.Location = New System.Drawing.Point(3, 102)
        Me.Bordo1.Name = "Bordo1"
        Me.Bordo1.Size = New System.Drawing.Size(94, 516)
        Me.Bordo1.TabIndex = 3
        '
        'LblInfo
        '
        Me.LblInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(137, Byte), Integer))
        Me.LblInfo.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfo.Location = New System.Drawing.Point(103, 24)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(800, 55)
        Me.LblInfo.TabIndex = 7
        Me.LblInfo.Text = "ESEGUI LE ADDIZIONI, CONTANDO SULLE DITA, SCRIVI IL RISULTATO E PREMI INVIO. TIEN" &
    "I PREMUTO IL TASTO AIUTO PER VEDERE UN ESEMPIO."
        Me.LblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnVia
        '
        Me.BtnVia.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(137, Byte), Integer))
        Me.BtnVia.BackgroundImage = My.Resources.Resources.sfondo_puls_via
        Me.BtnVia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnVia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnVia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnVia.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVia.Location = New System.Drawing.Point(909, 27)
        Me.BtnVia.Name = "BtnVia"
        Me.PanelButton.SetRowSpan(Me.BtnVia, 2)
        Me.BtnVia.Size = New System.Drawing.Size(96, 69)
        Me.BtnVia.TabIndex = 5
        Me.BtnVia.UseVisualStyleBackColor = False
        '
        'Contenitore
        '
        Me.Contenitore.AllowDrop = True
        Me.Contenitore.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Contenitore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Contenitore.Controls.Add(Me.PicAiuto)
        Me.Contenitore.Controls.Add(Me.LblProvaSuperata)
        Me.Contenitore.Controls.Add(Me.PicEsito)
        Me.Contenitore.Controls.Add(Me.PanelScaffale)
        Me.Contenitore.Controls.Add(Me.TableLayoutPanel1)
        Me.Contenitore.Location = New System.Drawing.Point(108, 82)
        Me.Contenitore.Name = "Contenitore"
        Me.PanelButton.SetRowSpan(Me.Contenitore, 2)
        Me.Contenitore.Size = New System.Drawing.Size(790, 536)
        Me.Contenitore.TabIndex = 2
        '
        'PicAiuto
        '
        Me.PicAiuto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicAiuto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PicAiuto.Location = New System.Drawing.Point(0, 0)
        Me.PicAiuto.Name = "PicAiuto"
        Me.PicAiuto.Size = New System.Drawing.Size(790, 394)
        Me.PicAiuto.TabIndex = 17
        Me.PicAiuto.TabStop = False
        '
        'LblProvaSuperata
        '
        Me.LblProvaSuperata.AllowDrop = True
        Me.LblProvaSuperata.BackColor = System.Drawing.Color.Transparent
        Me.LblProvaSuperata.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProvaSuperata.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvaSuperata.Location = New System.Drawing.Point(0, 0)
        Me.LblProvaSuperata.Name = "LblProvaSuperata"
        Me.LblProvaSuperata.Size = New System.Drawing.Size(790, 394)
        Me.LblProvaSuperata.TabIndex = 1
        Me.LblProvaSuperata.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblProvaSuperata.Visible = False
        '
        'PicEsito
        '
        Me.PicEsito.BackColor = System.Drawing.Color.Transparent
        Me.PicEsito.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicEsito.Location = New System.Drawing.Point(363, 0)
        Me.PicEsito.Name = "PicEsito"
        Me.PicEsito.Size = New System.Drawing.Size(101, 88)
        Me.PicEsito.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicEsito.TabIndex = 4
        Me.PicEsito.TabStop = False
        '
        'PanelScaffale
        '
        Me.PanelScaffale.Controls.Add(Me.BoxRisultato)
        Me.PanelScaffale.Controls.Add(Me.LblAddizione)
        Me.PanelScaffale.Location = New System.Drawing.Point(210, 104)
        Me.PanelScaffale.Name = "PanelScaffale"
        Me.PanelScaffale.Size = New System.Drawing.Size(401, 245)
        Me.PanelScaffale.TabIndex = 16
        '
        'BoxRisultato
        '
        Me.BoxRisultato.BackColor = System.Drawing.Color.BurlyWood
        Me.BoxRisultato.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BoxRisultato.Font = New System.Drawing.Font("Arial", 65.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxRisultato.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BoxRisultato.Location = New System.Drawing.Point(0, 137)
        Me.BoxRisultato.MaxLength = 2
        Me.BoxRisultato.Name = "BoxRisultato"
        Me.BoxRisultato.Size = New System.Drawing.Size(401, 108)
        Me.BoxRisultato.TabIndex = 1
        Me.BoxRisultato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblAddizione
        '
        Me.LblAddizione.BackColor = System.Drawing.Color.BurlyWood
        Me.LblAddizione.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblAddizione.Font = New System.Drawing.Font("Arial", 39.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAddizione.Location = New System.Drawing.Point(0, 0)
        Me.LblAddizione.Name = "LblAddizione"
        Me.LblAddizione.Size = New System.Drawing.Size(401, 115)
        Me.LblAddizione.TabIndex = 0
        Me.LblAddizione.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TableLayoutPanel1.ColumnCount = 12
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.019588!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.800041!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.800041!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.800041!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.800041!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.800041!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.800041!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.800041!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.800041!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.800041!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.800041!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 0.9800041!))
        Me.TableLayoutPanel1.Controls.Add(Me.Libro5, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Libro9, 9, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Libro4, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Libro1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Libro10, 10, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Libro3, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Libro8, 8, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Libro2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Libro7, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Libro6, 6, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 394)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(790, 142)
        Me.TableLayoutPanel1.TabIndex = 15
        '
        'Libro5
        '
        Me.Libro5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Libro5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Libro5.Location = New System.Drawing.Point(319, 3)
        Me.Libro5.Name = "Libro5"
        Me.Libro5.Size = New System.Drawing.Size(71, 96)
        Me.Libro5.TabIndex = 9
        Me.Libro5.TabStop = False
        '
        'Libro9
        '
        Me.Libro9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Libro9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Libro9.Location = New System.Drawing.Point(627, 3)
        Me.Libro9.Name = "Libro9"
        Me.Libro9.Size = New System.Drawing.Size(71, 96)
        Me.Libro9.TabIndex = 13
        Me.Libro9.TabStop = False
        '
        'Libro4
        '
        Me.Libro4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Libro4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Libro4.Location = New System.Drawing.Point(242, 3)
        Me.Libro4.Name = "Libro4"
        Me.Libro4.Size = New System.Drawing.Size(71, 96)
        Me.Libro4.TabIndex = 8
        Me.Libro4.TabStop = False
        '
        'Libro1
        '
        Me.Libro1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Libro1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Libro1.Location = New System.Drawing.Point(11, 3)
        Me.Libro1.Name = "Libro1"
        Me.Libro1.Size = New System.Drawing.Size(71, 96)
        Me.Libro1.TabIndex = 5
        Me.Libro1.TabStop = False
        '
        'Libro10
        '
        Me.Libro10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Libro10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Libro10.Location = New System.Drawing.Point(704, 3)
        Me.Libro10.Name = "Libro10"
        Me.Libro10.Size = New System.Drawing.Size(71, 96)
        Me.Libro10.TabIndex = 14
        Me.Libro10.TabStop = False
        '
        'Libro3
        '
        Me.Libro3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Libro3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Libro3.Location = New System.Drawing.Point(165, 3)
        Me.Libro3.Name = "Libro3"
        Me.Libro3.Size = New System.Drawing.Size(71, 96)
        Me.Libro3.TabIndex = 7
        Me.Libro3.TabStop = False
        '
        'Libro8
        '
        Me.Libro8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Libro8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Libro8.Location = New System.Drawing.Point(550, 3)
        Me.Libro8.Name = "Libro8"
        Me.Libro8.Size = New System.Drawing.Size(71, 96)
        Me.Libro8.TabIndex = 12
        Me.Libro8.TabStop = False
        '
        'Libro2
        '
        Me.Libro2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Libro2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Libro2.Location = New System.Drawing.Point(88, 3)
        Me.Libro2.Name = "Libro2"
        Me.Libro2.Size = New System.Drawing.Size(71, 96)
        Me.Libro2.TabIndex = 6
        Me.Libro2.TabStop = False
        '
        'Libro7
        '
        Me.Libro7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Libro7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Libro7.Location = New System.Drawing.Point(473, 3)
        Me.Libro7.Name = "Libro7"
        Me.Libro7.Size = New System.Drawing.Size(71, 96)
        Me.Libro7.TabIndex = 11
        Me.Libro7.TabStop = False
        '
        'Libro6
        '
        Me.Libro6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Libro6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Libro6.Location = New System.Drawing.Point(396, 3)
        Me.Libro6.Name = "Libro6"
        Me.Libro6.Size = New System.Drawing.Size(71, 96)
        Me.Libro6.TabIndex = 10
        Me.Libro6.TabStop = False
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(0, 0)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(1008, 729)
        Me.AxWindowsMediaPlayer1.TabIndex = 0
        '
        'FrmProva2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.sfondo_prova2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.PanelButton)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 768)
        Me.Name = "FrmProva2"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Incantesimo MANI MAGICHE"
        Me.PanelButton.ResumeLayout(False)
        Me.PanelButton.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Contenitore.ResumeLayout(False)
        Me.Contenitore.PerformLayout()
        CType(Me.PicAiuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicEsito, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelScaffale.ResumeLayout(False)
        Me.PanelScaffale.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.Libro5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Libro9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Libro4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Libro1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Libro10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Libro3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Libro8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Libro2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Libro7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Libro6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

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
    Public Property PicLibro5 As Object
    Public Property PicLibro4 As Object
    Public Property PicLibro3 As Object
    Friend WithEvents BtnNumero4 As Button
    Friend WithEvents BtnAulaPozioni As Button
    Friend WithEvents Libro1 As PictureBox
    Friend WithEvents Libro2 As PictureBox
    Friend WithEvents Libro3 As PictureBox
    Friend WithEvents Libro4 As PictureBox
    Friend WithEvents Libro5 As PictureBox
    Friend WithEvents Libro6 As PictureBox
    Friend WithEvents Libro7 As PictureBox
    Friend WithEvents Libro8 As PictureBox
    Friend WithEvents Libro9 As PictureBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Libro10 As PictureBox
    Friend WithEvents PanelScaffale As PanelNoFlick
    Friend WithEvents LblAddizione As Label
    Friend WithEvents BoxRisultato As TextBox
    Friend WithEvents LblCommento As Label
    Friend WithEvents PicAiuto As PictureBox
End Class
