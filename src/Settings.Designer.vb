<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtParameter = New System.Windows.Forms.TextBox()
        Me.txtSuchen = New System.Windows.Forms.TextBox()
        Me.picArma3PfadSuchen = New System.Windows.Forms.PictureBox()
        Me.picEigeneParameterSpeichern = New System.Windows.Forms.PictureBox()
        Me.picMinimize = New System.Windows.Forms.PictureBox()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(Me.picArma3PfadSuchen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEigeneParameterSpeichern, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMinimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtParameter
        '
        Me.txtParameter.BackColor = System.Drawing.Color.White
        Me.txtParameter.Location = New System.Drawing.Point(12, 141)
        Me.txtParameter.Name = "txtParameter"
        Me.txtParameter.Size = New System.Drawing.Size(382, 20)
        Me.txtParameter.TabIndex = 15
        '
        'txtSuchen
        '
        Me.txtSuchen.BackColor = System.Drawing.Color.White
        Me.txtSuchen.Location = New System.Drawing.Point(12, 91)
        Me.txtSuchen.Name = "txtSuchen"
        Me.txtSuchen.Size = New System.Drawing.Size(253, 20)
        Me.txtSuchen.TabIndex = 14
        '
        'picArma3PfadSuchen
        '
        Me.picArma3PfadSuchen.BackColor = System.Drawing.Color.Transparent
        Me.picArma3PfadSuchen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picArma3PfadSuchen.Image = Global.TellaRix.My.Resources.Resources.Suchens
        Me.picArma3PfadSuchen.Location = New System.Drawing.Point(269, 88)
        Me.picArma3PfadSuchen.Name = "picArma3PfadSuchen"
        Me.picArma3PfadSuchen.Size = New System.Drawing.Size(125, 25)
        Me.picArma3PfadSuchen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picArma3PfadSuchen.TabIndex = 13
        Me.picArma3PfadSuchen.TabStop = False
        '
        'picEigeneParameterSpeichern
        '
        Me.picEigeneParameterSpeichern.BackColor = System.Drawing.Color.Transparent
        Me.picEigeneParameterSpeichern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picEigeneParameterSpeichern.Image = Global.TellaRix.My.Resources.Resources.Speicherns
        Me.picEigeneParameterSpeichern.Location = New System.Drawing.Point(148, 190)
        Me.picEigeneParameterSpeichern.Name = "picEigeneParameterSpeichern"
        Me.picEigeneParameterSpeichern.Size = New System.Drawing.Size(125, 25)
        Me.picEigeneParameterSpeichern.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picEigeneParameterSpeichern.TabIndex = 12
        Me.picEigeneParameterSpeichern.TabStop = False
        '
        'picMinimize
        '
        Me.picMinimize.BackColor = System.Drawing.Color.Transparent
        Me.picMinimize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMinimize.Image = Global.TellaRix.My.Resources.Resources.Minimierens
        Me.picMinimize.Location = New System.Drawing.Point(365, 22)
        Me.picMinimize.Name = "picMinimize"
        Me.picMinimize.Size = New System.Drawing.Size(15, 6)
        Me.picMinimize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picMinimize.TabIndex = 17
        Me.picMinimize.TabStop = False
        '
        'picClose
        '
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Image = Global.TellaRix.My.Resources.Resources.Xs
        Me.picClose.Location = New System.Drawing.Point(393, 12)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(15, 16)
        Me.picClose.TabIndex = 16
        Me.picClose.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = Global.TellaRix.My.Resources.Resources.Eigene_Startparameter
        Me.PictureBox1.Location = New System.Drawing.Point(13, 129)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(184, 10)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = Global.TellaRix.My.Resources.Resources.Arma3Pfad
        Me.PictureBox2.Location = New System.Drawing.Point(13, 79)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(118, 10)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 25
        Me.PictureBox2.TabStop = False
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.TellaRix.My.Resources.Resources.Background3
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(420, 240)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.picMinimize)
        Me.Controls.Add(Me.picClose)
        Me.Controls.Add(Me.txtParameter)
        Me.Controls.Add(Me.txtSuchen)
        Me.Controls.Add(Me.picArma3PfadSuchen)
        Me.Controls.Add(Me.picEigeneParameterSpeichern)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        CType(Me.picArma3PfadSuchen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEigeneParameterSpeichern, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMinimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtParameter As System.Windows.Forms.TextBox
    Friend WithEvents txtSuchen As System.Windows.Forms.TextBox
    Friend WithEvents picArma3PfadSuchen As System.Windows.Forms.PictureBox
    Friend WithEvents picEigeneParameterSpeichern As System.Windows.Forms.PictureBox
    Friend WithEvents picMinimize As System.Windows.Forms.PictureBox
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
