<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmIntro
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIntro))
        MenuStrip1 = New MenuStrip()
        AIUTOLETTURAToolStripMenuItem = New ToolStripMenuItem()
        DISATTIVASUONIToolStripMenuItem = New ToolStripMenuItem()
        INFODIDATTICHEToolStripMenuItem = New ToolStripMenuItem()
        INFOPROGRAMMAToolStripMenuItem = New ToolStripMenuItem()
        ESCIToolStripMenuItem = New ToolStripMenuItem()
        Panel1 = New Panel()
        TableLayoutPanel1 = New TableLayoutPanel()
        Button4 = New Button()
        Button3 = New Button()
        Button2 = New Button()
        Button1 = New Button()
        Panel2 = New Panel()
        LblInfo = New Label()
        BtnFinale = New Button()
        MenuStrip1.SuspendLayout()
        Panel1.SuspendLayout()
        TableLayoutPanel1.SuspendLayout()
        Panel2.SuspendLayout()
        SuspendLayout()
        ' 
        ' MenuStrip1
        ' 
        MenuStrip1.BackColor = Color.MidnightBlue
        MenuStrip1.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        MenuStrip1.ImageScalingSize = New Size(20, 20)
        MenuStrip1.Items.AddRange(New ToolStripItem() {AIUTOLETTURAToolStripMenuItem, DISATTIVASUONIToolStripMenuItem, INFODIDATTICHEToolStripMenuItem, INFOPROGRAMMAToolStripMenuItem, ESCIToolStripMenuItem})
        MenuStrip1.Location = New Point(0, 0)
        MenuStrip1.Name = "MenuStrip1"
        MenuStrip1.Size = New Size(1008, 24)
        MenuStrip1.TabIndex = 0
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
        INFODIDATTICHEToolStripMenuItem.Size = New Size(217, 20)
        INFODIDATTICHEToolStripMenuItem.Text = "PRESENTAZIONE DEL PROGRAMMA"
        ' 
        ' INFOPROGRAMMAToolStripMenuItem
        ' 
        INFOPROGRAMMAToolStripMenuItem.ForeColor = Color.White
        INFOPROGRAMMAToolStripMenuItem.Name = "INFOPROGRAMMAToolStripMenuItem"
        INFOPROGRAMMAToolStripMenuItem.Size = New Size(214, 20)
        INFOPROGRAMMAToolStripMenuItem.Text = "INFORMAZIONI SUL PROGRAMMA"
        ' 
        ' ESCIToolStripMenuItem
        ' 
        ESCIToolStripMenuItem.ForeColor = Color.White
        ESCIToolStripMenuItem.Name = "ESCIToolStripMenuItem"
        ESCIToolStripMenuItem.Size = New Size(43, 20)
        ESCIToolStripMenuItem.Text = "ESCI"
        ' 
        ' Panel1
        ' 
        Panel1.BackColor = Color.Transparent
        Panel1.Controls.Add(TableLayoutPanel1)
        Panel1.Dock = DockStyle.Bottom
        Panel1.Location = New Point(0, 609)
        Panel1.Name = "Panel1"
        Panel1.Size = New Size(1008, 120)
        Panel1.TabIndex = 1
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.AutoSize = True
        TableLayoutPanel1.BackColor = Color.Transparent
        TableLayoutPanel1.ColumnCount = 6
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 10F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 10F))
        TableLayoutPanel1.Controls.Add(Button4, 4, 0)
        TableLayoutPanel1.Controls.Add(Button3, 3, 0)
        TableLayoutPanel1.Controls.Add(Button2, 2, 0)
        TableLayoutPanel1.Controls.Add(Button1, 1, 0)
        TableLayoutPanel1.Dock = DockStyle.Fill
        TableLayoutPanel1.Location = New Point(0, 0)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 2
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 30F))
        TableLayoutPanel1.Size = New Size(1008, 120)
        TableLayoutPanel1.TabIndex = 0
        ' 
        ' Button4
        ' 
        Button4.Anchor = AnchorStyles.Top
        Button4.BackColor = Color.FromArgb(CByte(113), CByte(134), CByte(191))
        Button4.BackgroundImageLayout = ImageLayout.Stretch
        Button4.Cursor = Cursors.Hand
        Button4.Font = New Font("Arial", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button4.ForeColor = Color.Black
        Button4.Location = New Point(707, 3)
        Button4.Name = "Button4"
        Button4.Size = New Size(192, 80)
        Button4.TabIndex = 9
        Button4.Text = "ADDIZIONI" & vbCrLf & "DA COMPLETARE"
        Button4.UseVisualStyleBackColor = False
        ' 
        ' Button3
        ' 
        Button3.Anchor = AnchorStyles.Top
        Button3.BackColor = Color.FromArgb(CByte(113), CByte(134), CByte(191))
        Button3.BackgroundImageLayout = ImageLayout.Stretch
        Button3.Cursor = Cursors.Hand
        Button3.Font = New Font("Arial", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button3.ForeColor = Color.Black
        Button3.Location = New Point(507, 3)
        Button3.Name = "Button3"
        Button3.Size = New Size(191, 80)
        Button3.TabIndex = 8
        Button3.Text = "ADDIZIONI" & vbCrLf & "SULLA LINEA"
        Button3.UseVisualStyleBackColor = False
        ' 
        ' Button2
        ' 
        Button2.Anchor = AnchorStyles.Top
        Button2.BackColor = Color.FromArgb(CByte(113), CByte(134), CByte(191))
        Button2.BackgroundImageLayout = ImageLayout.Stretch
        Button2.Cursor = Cursors.Hand
        Button2.Font = New Font("Arial", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button2.ForeColor = Color.Black
        Button2.Location = New Point(306, 3)
        Button2.Name = "Button2"
        Button2.Size = New Size(191, 80)
        Button2.TabIndex = 7
        Button2.Text = "ADDIZIONI" & vbCrLf & "CON LE DITA"
        Button2.UseVisualStyleBackColor = False
        ' 
        ' Button1
        ' 
        Button1.Anchor = AnchorStyles.Top
        Button1.BackColor = Color.FromArgb(CByte(113), CByte(134), CByte(191))
        Button1.BackgroundImageLayout = ImageLayout.Stretch
        Button1.Cursor = Cursors.Hand
        Button1.Font = New Font("Arial", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button1.ForeColor = Color.Black
        Button1.Location = New Point(105, 3)
        Button1.Name = "Button1"
        Button1.Size = New Size(191, 80)
        Button1.TabIndex = 0
        Button1.Text = "ADDIZIONI DISEGNATE"
        Button1.UseVisualStyleBackColor = False
        ' 
        ' Panel2
        ' 
        Panel2.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Panel2.BackColor = Color.Transparent
        Panel2.Controls.Add(LblInfo)
        Panel2.Location = New Point(0, 24)
        Panel2.Name = "Panel2"
        Panel2.Size = New Size(1008, 81)
        Panel2.TabIndex = 2
        ' 
        ' LblInfo
        ' 
        LblInfo.BackColor = Color.FromArgb(CByte(192), CByte(192), CByte(255))
        LblInfo.Dock = DockStyle.Top
        LblInfo.Font = New Font("Arial", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblInfo.ForeColor = Color.Black
        LblInfo.Location = New Point(0, 0)
        LblInfo.Name = "LblInfo"
        LblInfo.Padding = New Padding(3)
        LblInfo.Size = New Size(1008, 57)
        LblInfo.TabIndex = 0
        LblInfo.Text = "IL PROFESSOR BASILIO BISBIGLIO TI DÀ IL BENVENUTO AL CORSO DI INCANTESIMI DELLA MATHMAGICSCHOOL! " & vbCrLf & "PER SUPERARE L'ESAME DEVI LANCIARE  4 INCANTESIMI, AFFRONTANDO PROVE MATEMATICHE SULL'ADDIZIONE!" & vbCrLf & vbCrLf
        LblInfo.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BtnFinale
        ' 
        BtnFinale.Anchor = AnchorStyles.Top
        BtnFinale.BackColor = Color.FromArgb(CByte(113), CByte(134), CByte(191))
        BtnFinale.Cursor = Cursors.Hand
        BtnFinale.Font = New Font("Arial", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnFinale.Location = New Point(368, 133)
        BtnFinale.Name = "BtnFinale"
        BtnFinale.Size = New Size(266, 129)
        BtnFinale.TabIndex = 10
        BtnFinale.Text = "VAI ALLA CERIMONIA" & vbCrLf & vbCrLf & " DI PREMIAZIONE"
        BtnFinale.UseVisualStyleBackColor = False
        ' 
        ' FrmIntro
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(141), CByte(143), CByte(189))
        BackgroundImage = My.Resources.Resources.sfondo_intro_incantesimi
        BackgroundImageLayout = ImageLayout.Zoom
        ClientSize = New Size(1008, 729)
        Controls.Add(BtnFinale)
        Controls.Add(Panel2)
        Controls.Add(Panel1)
        Controls.Add(MenuStrip1)
        DoubleBuffered = True
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MainMenuStrip = MenuStrip1
        MinimumSize = New Size(1024, 768)
        Name = "FrmIntro"
        StartPosition = FormStartPosition.CenterScreen
        Text = "CORSO INCANTESIMI"
        MenuStrip1.ResumeLayout(False)
        MenuStrip1.PerformLayout()
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        TableLayoutPanel1.ResumeLayout(False)
        Panel2.ResumeLayout(False)
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents AIUTOLETTURAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DISATTIVASUONIToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents INFODIDATTICHEToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents INFOPROGRAMMAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ESCIToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Button1 As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents LblInfo As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents BtnFinale As Button
End Class
