<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.picMinimize = New System.Windows.Forms.PictureBox()
        Me.picSpielen = New System.Windows.Forms.PictureBox()
        Me.picUpdate = New System.Windows.Forms.PictureBox()
        Me.picDownload = New System.Windows.Forms.PictureBox()
        Me.webBrowser = New System.Windows.Forms.WebBrowser()
        Me.prgDownload = New System.Windows.Forms.ProgressBar()
        Me.labVersion = New System.Windows.Forms.Label()
        Me.labProgress = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.labDownloadServer = New System.Windows.Forms.Label()
        Me.labAltisLifeServer = New System.Windows.Forms.Label()
        Me.pnlWebBrowser = New System.Windows.Forms.Panel()
        Me.pnlUpdateBG = New System.Windows.Forms.Panel()
        Me.labDownloadPercent = New System.Windows.Forms.Label()
        Me.pnlUpdateInfo = New System.Windows.Forms.Panel()
        Me.labUpdateAvaliable = New System.Windows.Forms.Label()
        Me.pnlCloseUpdateInfo = New System.Windows.Forms.Panel()
        Me.picCloseUpdateInfo = New System.Windows.Forms.PictureBox()
        Me.pnlUpdateInfoClose = New System.Windows.Forms.Panel()
        Me.picUpdateInfoClose = New System.Windows.Forms.PictureBox()
        Me.PicEinstellungen = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Pbar1 = New Pbar()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMinimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSpielen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDownload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWebBrowser.SuspendLayout()
        Me.pnlUpdateBG.SuspendLayout()
        Me.pnlUpdateInfo.SuspendLayout()
        Me.pnlCloseUpdateInfo.SuspendLayout()
        CType(Me.picCloseUpdateInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUpdateInfoClose.SuspendLayout()
        CType(Me.picUpdateInfoClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicEinstellungen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picClose
        '
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Image = My.Resources.Resources.Xs
        Me.picClose.Location = New System.Drawing.Point(672, 13)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(15, 16)
        Me.picClose.TabIndex = 0
        Me.picClose.TabStop = False
        '
        'picMinimize
        '
        Me.picMinimize.BackColor = System.Drawing.Color.Transparent
        Me.picMinimize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMinimize.Image = My.Resources.Resources.Minimierens
        Me.picMinimize.Location = New System.Drawing.Point(644, 23)
        Me.picMinimize.Name = "picMinimize"
        Me.picMinimize.Size = New System.Drawing.Size(15, 6)
        Me.picMinimize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picMinimize.TabIndex = 1
        Me.picMinimize.TabStop = False
        '
        'picSpielen
        '
        Me.picSpielen.BackColor = System.Drawing.Color.Transparent
        Me.picSpielen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picSpielen.Image = CType(resources.GetObject("picSpielen.Image"), System.Drawing.Image)
        Me.picSpielen.Location = New System.Drawing.Point(409, 310)
        Me.picSpielen.Name = "picSpielen"
        Me.picSpielen.Size = New System.Drawing.Size(250, 50)
        Me.picSpielen.TabIndex = 2
        Me.picSpielen.TabStop = False
        '
        'picUpdate
        '
        Me.picUpdate.BackColor = System.Drawing.Color.Transparent
        Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picUpdate.Image = My.Resources.Resources.Updates
        Me.picUpdate.Location = New System.Drawing.Point(240, 3)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.Size = New System.Drawing.Size(84, 20)
        Me.picUpdate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picUpdate.TabIndex = 5
        Me.picUpdate.TabStop = False
        '
        'picDownload
        '
        Me.picDownload.BackColor = System.Drawing.Color.Transparent
        Me.picDownload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picDownload.Image = My.Resources.Resources.Downloads
        Me.picDownload.Location = New System.Drawing.Point(101, 25)
        Me.picDownload.Name = "picDownload"
        Me.picDownload.Size = New System.Drawing.Size(125, 25)
        Me.picDownload.TabIndex = 6
        Me.picDownload.TabStop = False
        '
        'webBrowser
        '
        Me.webBrowser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.webBrowser.Location = New System.Drawing.Point(1, 1)
        Me.webBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webBrowser.Name = "webBrowser"
        Me.webBrowser.ScriptErrorsSuppressed = True
        Me.webBrowser.Size = New System.Drawing.Size(328, 207)
        Me.webBrowser.TabIndex = 7
        Me.webBrowser.Url = New System.Uri("http://launcher.example/news/index.html", System.UriKind.Absolute)
        '
        'prgDownload
        '
        Me.prgDownload.BackColor = System.Drawing.Color.Maroon
        Me.prgDownload.ForeColor = System.Drawing.Color.DarkRed
        Me.prgDownload.Location = New System.Drawing.Point(4, 3)
        Me.prgDownload.Margin = New System.Windows.Forms.Padding(0)
        Me.prgDownload.Name = "prgDownload"
        Me.prgDownload.Size = New System.Drawing.Size(320, 20)
        Me.prgDownload.Step = 1
        Me.prgDownload.TabIndex = 8
        '
        'labVersion
        '
        Me.labVersion.BackColor = System.Drawing.Color.Transparent
        Me.labVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labVersion.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.labVersion.Location = New System.Drawing.Point(201, 60)
        Me.labVersion.Name = "labVersion"
        Me.labVersion.Size = New System.Drawing.Size(39, 13)
        Me.labVersion.TabIndex = 12
        Me.labVersion.Text = "V 1.0.0"
        Me.labVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labProgress
        '
        Me.labProgress.BackColor = System.Drawing.Color.Transparent
        Me.labProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labProgress.ForeColor = System.Drawing.Color.White
        Me.labProgress.Location = New System.Drawing.Point(3, 25)
        Me.labProgress.Name = "labProgress"
        Me.labProgress.Size = New System.Drawing.Size(240, 13)
        Me.labProgress.TabIndex = 13
        Me.labProgress.Text = "0 / 0"
        Me.labProgress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10000
        '
        'labDownloadServer
        '
        Me.labDownloadServer.BackColor = System.Drawing.Color.Transparent
        Me.labDownloadServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDownloadServer.ForeColor = System.Drawing.Color.White
        Me.labDownloadServer.Location = New System.Drawing.Point(450, 167)
        Me.labDownloadServer.Name = "labDownloadServer"
        Me.labDownloadServer.Size = New System.Drawing.Size(150, 15)
        Me.labDownloadServer.TabIndex = 14
        Me.labDownloadServer.Text = "Label3"
        Me.labDownloadServer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labAltisLifeServer
        '
        Me.labAltisLifeServer.BackColor = System.Drawing.Color.Transparent
        Me.labAltisLifeServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAltisLifeServer.ForeColor = System.Drawing.Color.White
        Me.labAltisLifeServer.Location = New System.Drawing.Point(450, 128)
        Me.labAltisLifeServer.Name = "labAltisLifeServer"
        Me.labAltisLifeServer.Size = New System.Drawing.Size(150, 15)
        Me.labAltisLifeServer.TabIndex = 15
        Me.labAltisLifeServer.Text = "Label4"
        Me.labAltisLifeServer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pnlWebBrowser
        '
        Me.pnlWebBrowser.Controls.Add(Me.Pbar1)
        Me.pnlWebBrowser.Controls.Add(Me.webBrowser)
        Me.pnlWebBrowser.Location = New System.Drawing.Point(12, 112)
        Me.pnlWebBrowser.Name = "pnlWebBrowser"
        Me.pnlWebBrowser.Size = New System.Drawing.Size(330, 209)
        Me.pnlWebBrowser.TabIndex = 16
        '
        'pnlUpdateBG
        '
        Me.pnlUpdateBG.BackColor = System.Drawing.Color.Transparent
        Me.pnlUpdateBG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlUpdateBG.Controls.Add(Me.labDownloadPercent)
        Me.pnlUpdateBG.Controls.Add(Me.prgDownload)
        Me.pnlUpdateBG.Controls.Add(Me.labProgress)
        Me.pnlUpdateBG.Location = New System.Drawing.Point(12, 283)
        Me.pnlUpdateBG.Name = "pnlUpdateBG"
        Me.pnlUpdateBG.Size = New System.Drawing.Size(330, 40)
        Me.pnlUpdateBG.TabIndex = 17
        Me.pnlUpdateBG.Visible = False
        '
        'labDownloadPercent
        '
        Me.labDownloadPercent.BackColor = System.Drawing.Color.Transparent
        Me.labDownloadPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDownloadPercent.ForeColor = System.Drawing.Color.White
        Me.labDownloadPercent.Location = New System.Drawing.Point(286, 25)
        Me.labDownloadPercent.Name = "labDownloadPercent"
        Me.labDownloadPercent.Size = New System.Drawing.Size(41, 13)
        Me.labDownloadPercent.TabIndex = 14
        Me.labDownloadPercent.Text = "0 %"
        Me.labDownloadPercent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlUpdateInfo
        '
        Me.pnlUpdateInfo.BackColor = System.Drawing.Color.SteelBlue
        Me.pnlUpdateInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlUpdateInfo.Controls.Add(Me.labUpdateAvaliable)
        Me.pnlUpdateInfo.Controls.Add(Me.picUpdate)
        Me.pnlUpdateInfo.Location = New System.Drawing.Point(12, 296)
        Me.pnlUpdateInfo.Name = "pnlUpdateInfo"
        Me.pnlUpdateInfo.Size = New System.Drawing.Size(330, 28)
        Me.pnlUpdateInfo.TabIndex = 21
        Me.pnlUpdateInfo.Visible = False
        '
        'labUpdateAvaliable
        '
        Me.labUpdateAvaliable.BackColor = System.Drawing.Color.Transparent
        Me.labUpdateAvaliable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labUpdateAvaliable.ForeColor = System.Drawing.Color.White
        Me.labUpdateAvaliable.Location = New System.Drawing.Point(1, 4)
        Me.labUpdateAvaliable.Name = "labUpdateAvaliable"
        Me.labUpdateAvaliable.Size = New System.Drawing.Size(236, 18)
        Me.labUpdateAvaliable.TabIndex = 13
        Me.labUpdateAvaliable.Text = "Eine neue Version ist Verfügbar !"
        Me.labUpdateAvaliable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCloseUpdateInfo
        '
        Me.pnlCloseUpdateInfo.Controls.Add(Me.picCloseUpdateInfo)
        Me.pnlCloseUpdateInfo.Location = New System.Drawing.Point(340, 295)
        Me.pnlCloseUpdateInfo.Name = "pnlCloseUpdateInfo"
        Me.pnlCloseUpdateInfo.Size = New System.Drawing.Size(15, 15)
        Me.pnlCloseUpdateInfo.TabIndex = 19
        Me.pnlCloseUpdateInfo.Visible = False
        '
        'picCloseUpdateInfo
        '
        Me.picCloseUpdateInfo.BackColor = System.Drawing.Color.White
        Me.picCloseUpdateInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCloseUpdateInfo.Image = My.Resources.Resources.X
        Me.picCloseUpdateInfo.Location = New System.Drawing.Point(1, 1)
        Me.picCloseUpdateInfo.Name = "picCloseUpdateInfo"
        Me.picCloseUpdateInfo.Size = New System.Drawing.Size(14, 14)
        Me.picCloseUpdateInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picCloseUpdateInfo.TabIndex = 18
        Me.picCloseUpdateInfo.TabStop = False
        '
        'pnlUpdateInfoClose
        '
        Me.pnlUpdateInfoClose.Controls.Add(Me.picUpdateInfoClose)
        Me.pnlUpdateInfoClose.Location = New System.Drawing.Point(340, 303)
        Me.pnlUpdateInfoClose.Name = "pnlUpdateInfoClose"
        Me.pnlUpdateInfoClose.Size = New System.Drawing.Size(15, 15)
        Me.pnlUpdateInfoClose.TabIndex = 21
        Me.pnlUpdateInfoClose.Visible = False
        '
        'picUpdateInfoClose
        '
        Me.picUpdateInfoClose.BackColor = System.Drawing.Color.White
        Me.picUpdateInfoClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picUpdateInfoClose.Image = My.Resources.Resources.X
        Me.picUpdateInfoClose.Location = New System.Drawing.Point(1, 1)
        Me.picUpdateInfoClose.Name = "picUpdateInfoClose"
        Me.picUpdateInfoClose.Size = New System.Drawing.Size(14, 14)
        Me.picUpdateInfoClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picUpdateInfoClose.TabIndex = 18
        Me.picUpdateInfoClose.TabStop = False
        '
        'PicEinstellungen
        '
        Me.PicEinstellungen.BackColor = System.Drawing.Color.Transparent
        Me.PicEinstellungen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicEinstellungen.Image = My.Resources.Resources.Einstellungens
        Me.PicEinstellungen.Location = New System.Drawing.Point(475, 366)
        Me.PicEinstellungen.Name = "PicEinstellungen"
        Me.PicEinstellungen.Size = New System.Drawing.Size(125, 25)
        Me.PicEinstellungen.TabIndex = 22
        Me.PicEinstellungen.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DereferenceLinks = False
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Ausführbare Dateien|*.exe"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.News
        Me.PictureBox1.Location = New System.Drawing.Point(11, 80)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(80, 30)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.picDownload)
        Me.Panel1.Location = New System.Drawing.Point(13, 342)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(328, 56)
        Me.Panel1.TabIndex = 24
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = My.Resources.Resources.Aktuelle_Mission
        Me.PictureBox2.Location = New System.Drawing.Point(44, 7)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(239, 10)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 25
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = My.Resources.Resources.DownloadServer
        Me.PictureBox3.Location = New System.Drawing.Point(450, 142)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(150, 30)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 26
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = My.Resources.Resources.GameServer
        Me.PictureBox4.Location = New System.Drawing.Point(450, 102)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(150, 30)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 27
        Me.PictureBox4.TabStop = False
        '
        'Pbar1
        '
        Me.Pbar1.BackColor = System.Drawing.Color.White
        Me.Pbar1.ForeColor = System.Drawing.Color.DarkRed
        Me.Pbar1.Gradient = True
        Me.Pbar1.GradientColor = System.Drawing.Color.Black
        Me.Pbar1.Location = New System.Drawing.Point(71, 161)
        Me.Pbar1.Name = "Pbar1"
        Me.Pbar1.PercentageShown = False
        Me.Pbar1.Size = New System.Drawing.Size(1, 1)
        Me.Pbar1.TabIndex = 22
        Me.Pbar1.Value = 0
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.Background3
        Me.ClientSize = New System.Drawing.Size(700, 400)
        Me.Controls.Add(Me.labDownloadServer)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PicEinstellungen)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.pnlWebBrowser)
        Me.Controls.Add(Me.pnlUpdateInfo)
        Me.Controls.Add(Me.pnlUpdateBG)
        Me.Controls.Add(Me.labAltisLifeServer)
        Me.Controls.Add(Me.labVersion)
        Me.Controls.Add(Me.picSpielen)
        Me.Controls.Add(Me.picMinimize)
        Me.Controls.Add(Me.picClose)
        Me.Controls.Add(Me.pnlCloseUpdateInfo)
        Me.Controls.Add(Me.pnlUpdateInfoClose)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZalteVio RPG Launcher"
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMinimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSpielen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDownload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWebBrowser.ResumeLayout(False)
        Me.pnlUpdateBG.ResumeLayout(False)
        Me.pnlUpdateInfo.ResumeLayout(False)
        Me.pnlCloseUpdateInfo.ResumeLayout(False)
        CType(Me.picCloseUpdateInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUpdateInfoClose.ResumeLayout(False)
        CType(Me.picUpdateInfoClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicEinstellungen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents picMinimize As System.Windows.Forms.PictureBox
    Friend WithEvents picSpielen As System.Windows.Forms.PictureBox
    Friend WithEvents picUpdate As System.Windows.Forms.PictureBox
    Friend WithEvents picDownload As System.Windows.Forms.PictureBox
    Friend WithEvents webBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents prgDownload As System.Windows.Forms.ProgressBar
    Friend WithEvents labVersion As System.Windows.Forms.Label
    Friend WithEvents labProgress As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents labDownloadServer As System.Windows.Forms.Label
    Friend WithEvents labAltisLifeServer As System.Windows.Forms.Label
    Friend WithEvents pnlWebBrowser As System.Windows.Forms.Panel
    Friend WithEvents pnlUpdateBG As System.Windows.Forms.Panel
    Friend WithEvents labDownloadPercent As System.Windows.Forms.Label
    Friend WithEvents pnlUpdateInfo As System.Windows.Forms.Panel
    Friend WithEvents labUpdateAvaliable As System.Windows.Forms.Label
    Friend WithEvents pnlCloseUpdateInfo As System.Windows.Forms.Panel
    Friend WithEvents pnlUpdateInfoClose As System.Windows.Forms.Panel
    Friend WithEvents picUpdateInfoClose As System.Windows.Forms.PictureBox
    Friend WithEvents picCloseUpdateInfo As System.Windows.Forms.PictureBox
    Friend WithEvents Pbar1 As Pbar
    Friend WithEvents PicEinstellungen As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox

End Class
