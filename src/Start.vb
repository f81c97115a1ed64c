''' <summary>
''' Lets the user pick one of six interface languages by radio button, relabels the form in that
''' language and records the choice in LanguagePointer, then opens Form1 and closes itself. Every
''' change to a radio button writes that button's checked state to My.Settings and saves it.
''' Start_Load restores all six states when the form opens, so the last choice survives a restart.
''' Restoring a checked button raises its CheckedChanged handler, which relabels the form and sets
''' LanguagePointer just as a click would.
''' </summary>
Public Class Start
    ''' <summary>
    ''' Set to 1 through 6 in radio button order; it stays 0 if no button ends up checked.
    ''' </summary>
    Public LanguagePointer As Integer
    Dim i As Integer = 0
    Dim increment As Integer = 0
    Private Sub Start_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each assignment that changes a button's state raises that button's CheckedChanged
        ' handler, so these lines also write the settings back.
        RadioButton1.Checked = My.Settings.Rdbt1
        RadioButton2.Checked = My.Settings.Rdbt2
        RadioButton3.Checked = My.Settings.Rdbt3
        RadioButton4.Checked = My.Settings.Rdbt4
        RadioButton5.Checked = My.Settings.Rdbt5
        RadioButton6.Checked = My.Settings.Rdbt6
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            LanguagePointer = 1
            LBLlanguage.Text = "Select Language"
            CMDlanguage.Text = "Confirm and Procced"
            TBXsoftware.Text = "Configuration Software"

        End If
        ' Runs for both checking and unchecking. When the buttons share a container, moving from
        ' button 1 to button 2 raises this handler with False and clears Rdbt1, leaving only the
        ' newly chosen flag stored as True.
        My.Settings.Rdbt1 = RadioButton1.Checked
        My.Settings.Save()
        ' Reload re-reads the values that were just saved, so the in-memory settings match the
        ' stored ones.
        My.Settings.Reload()
    End Sub
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            LanguagePointer = 2
            LBLlanguage.Text = "Sprache Wählen"
            CMDlanguage.Text = "Bestätigen und fortfahren"
            TBXsoftware.Text = "Konfigurationssoftware"
        End If
        My.Settings.Rdbt2 = RadioButton2.Checked
        My.Settings.Save()
        My.Settings.Reload()
    End Sub
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            LanguagePointer = 3
            LBLlanguage.Text = "Choisir la langue"
            CMDlanguage.Text = "Confirmer et continuer"
            TBXsoftware.Text = "Logiciel de configuration"
        End If
        My.Settings.Rdbt3 = RadioButton3.Checked
        My.Settings.Save()
        My.Settings.Reload()
    End Sub
    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            LanguagePointer = 4
            LBLlanguage.Text = "Seleccione el idioma"
            CMDlanguage.Text = "Confirmar y continuar"
            TBXsoftware.Text = "Software de configuración"
        End If
        My.Settings.Rdbt4 = RadioButton4.Checked
        My.Settings.Save()
        My.Settings.Reload()
    End Sub
    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked = True Then
            LanguagePointer = 5
            LBLlanguage.Text = "Seleziona la lingua"
            CMDlanguage.Text = "Conferma e continua"
            TBXsoftware.Text = "Software di configurazione"
        End If
        My.Settings.Rdbt5 = RadioButton5.Checked
        My.Settings.Save()
        My.Settings.Reload()
    End Sub
    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged
        If RadioButton6.Checked = True Then
            LanguagePointer = 6
            LBLlanguage.Text = "Selecteer taal"
            CMDlanguage.Text = "Bevestig en ga verder"
            TBXsoftware.Text = "Configuratiesoftware"
        End If
        My.Settings.Rdbt6 = RadioButton6.Checked
        My.Settings.Save()
        My.Settings.Reload()
    End Sub

    Private Sub CMDlanguage_Click(sender As Object, e As EventArgs) Handles CMDlanguage.Click
        ' The main window is created and shown before this form closes.
        Dim MainWindow As New Form1
        MainWindow.Show()
        Me.Close()
    End Sub
End Class
