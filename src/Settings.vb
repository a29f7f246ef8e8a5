' Edits a game launch path and extra parameters kept in the current user's registry, under a key
' opened when the form is constructed. Load copies both stored values into the text boxes, and the
' search button fills the path box from a file dialog. The save button writes both values back and
' closes the form, but only if the path names arma3battleye.exe. Closing the form re-enables
' Form1, and a left press on the form body drags the window.
Imports Microsoft.Win32

Public Class Settings
    ''' <summary>
    ''' Opens HKCU\Software\TellaRix when the form instance is built and creates it if absent; both
    ''' stored values live there.
    ''' </summary>
    Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\TellaRix")
#Region "Form-Load-Einstellungen"
    Private Sub Settings_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        UpdateStyles()
        ' Missing values fall back to an empty string, so a first run shows blank boxes instead of
        ' failing.
        txtSuchen.Text = key.GetValue("Pfad", String.Empty).ToString
        txtParameter.Text = key.GetValue("Parameter", String.Empty).ToString()

    End Sub
#End Region

#Region "Settings speichern"
    Private Sub picEigeneParameterSpeichern_Click(sender As Object, e As EventArgs) Handles picEigeneParameterSpeichern.Click
        ' Contains is case-sensitive and matches anywhere in the text, so a path ending in
        ' Arma3BattlEye.exe is refused.
        If txtSuchen.Text.Contains("arma3battleye.exe") Then

            key.SetValue("Pfad", txtSuchen.Text)
            key.SetValue("Parameter", txtParameter.Text)
            Me.Close()
        Else
            MessageBox.Show("Bitte gib vorher deinen Pfad zur arma3battleye.exe an.")
        End If
    End Sub
#End Region

#Region "Arma3-Pfad suchen"
    Private Sub picArma3PfadSuchen_Click(sender As Object, e As EventArgs) Handles picArma3PfadSuchen.Click
        Dim Suchen As New OpenFileDialog

        Suchen.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Suchen.DefaultExt = ".exe"
        Suchen.Filter = "Anwendungen (.exe)|*.exe"


        If (Suchen.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            txtSuchen.Text = Suchen.FileName
            ' Putting the caret at the end keeps the file name part of a long path in view.
            txtSuchen.Select(txtSuchen.Text.Length, 0)
        End If
    End Sub
#End Region

#Region "Minimize / Close"
    Private Sub picClose_Click(sender As Object, e As EventArgs) Handles picClose.Click
        Me.Close()
    End Sub

    Private Sub picMinimize_Click(sender As Object, e As EventArgs) Handles picMinimize.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
#End Region

#Region "Hover Effekte"
    Private Sub picEigeneParameterSpeichern_MouseEnter(sender As Object, e As EventArgs) Handles picEigeneParameterSpeichern.MouseEnter
        picEigeneParameterSpeichern.Image = My.Resources.Speichern
    End Sub

    Private Sub picEigeneParameterSpeichern_MouseLeave(sender As Object, e As EventArgs) Handles picEigeneParameterSpeichern.MouseLeave
        picEigeneParameterSpeichern.Image = My.Resources.Speicherns
    End Sub

    Private Sub picArma3PfadSuchen_MouseEnter(sender As Object, e As EventArgs) Handles picArma3PfadSuchen.MouseEnter
        picArma3PfadSuchen.Image = My.Resources.Suchen
    End Sub

    Private Sub picArma3PfadSuchen_MouseLeave(sender As Object, e As EventArgs) Handles picArma3PfadSuchen.MouseLeave
        picArma3PfadSuchen.Image = My.Resources.Suchens
    End Sub
#End Region

#Region "Verschieben möglich machen"
    Private Sub Settings_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Mouse capture is released first so Windows can take over. The message sent is
            ' WM_NCLBUTTONDOWN with HTCAPTION, so the press is treated as a grab on the title bar
            ' and the window moves with the mouse.
            MyBase.Capture = False
            Me.WndProc(Message.Create(Me.Handle, &HA1, New IntPtr(2), IntPtr.Zero))
        End If
    End Sub
#End Region

    Private Sub Settings_Closed(sender As Object, e As System.EventArgs) Handles MyBase.Closed
        Form1.Enabled = True
    End Sub

End Class
