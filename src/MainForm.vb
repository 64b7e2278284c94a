''' <summary>
''' Hosts one of six panels chosen in ComboBox1 and keeps two options in the pref.ini file at
''' IniPath. Load refuses to run without administrator rights. It then restores the topmost flag and
''' the last panel index, and applying that index goes through SelectedIndexChanged. That handler
''' saves the index again, hides every panel and shows the chosen one. Closing the form hands over
''' to AfficherNotificationFermeture.
''' </summary>
Public Class MainForm

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not isWindowsAdministrator() Then
            MsgBox("Ce programme doit être exécuté en tant qu'administrateur.", vbCritical, "Erreur")
            End
        End If
        ' Les options enregistrées dans pref.ini sont reprises : premier plan et dernier panneau choisi
        CheckBox1.Checked = Get_Private_Profile_Int(Rubrique_Options, Cle_OnTop, 0, IniPath) = 1
        ComboBox1.SelectedIndex = Get_Private_Profile_Int(Rubrique_Options, Cle_Demarrage, 0, IniPath)
    End Sub

    'Affiche dans la fenêtre principale le panneau choisi dans la liste
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The index is saved before the panels switch, so the next start reopens this panel; an
        ' index outside 0 to 5 hides every panel and shows none.
        EcrireDansIni(Rubrique_Options, Cle_Demarrage, ComboBox1.SelectedIndex, IniPath)
        HideAllForms()
        Select Case ComboBox1.SelectedIndex
            Case 0 : AfficherForm(Bureau, True)
            Case 1 : AfficherForm(Autres_sur_fichier, True)
            Case 2 : AfficherForm(Power_AMC_15, True)
            Case 3 : AfficherForm(Powerbatch_6, True)
            Case 4 : AfficherForm(AVG10, True)
            Case 5 : AfficherForm(Spybot, True)
        End Select
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Me.TopMost = CheckBox1.Checked
        EcrireDansIni(Rubrique_Options, Cle_OnTop, IfThen(CheckBox1.Checked, "1", "0"), IniPath)
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        AfficherNotificationFermeture()
    End Sub

End Class
