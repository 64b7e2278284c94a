Public Class MainForm

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.SelectedIndex = 0
    End Sub

    'Affiche dans la fenêtre principale le panneau choisi dans la liste
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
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

End Class
