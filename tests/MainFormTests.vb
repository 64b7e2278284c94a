''' <summary>
''' Drives MainForm through the shared helpers NouvelleFenetre and Rouvrir, which reset state and
''' recreate the form, then checks panel switching and what pref.ini keeps between starts. The two
''' closing scenarios run the built program as a separate mono process, because End would end the
''' test runner itself. They steer its dialogs with xdotool and allow each step 20 seconds.
''' </summary>
Public Class MainFormTests

    <Fact>
    Sub Demarrage_AfficheBureauDansLaFenetre()
        Dim Fenetre = NouvelleFenetre()
        Assert.Same(Fenetre, MyProject.Forms.Bureau.Parent)
        Assert.True(MyProject.Forms.Bureau.Visible)
        ' The test expects this exact location for the panel inside the main window.
        Assert.Equal(New Point(27, 129), MyProject.Forms.Bureau.Location)
    End Sub

    <Fact>
    Sub ChoixDuPanneau_AfficheCeluiCiEtMasqueLePrecedent()
        Dim Fenetre = NouvelleFenetre()
        Dim Panneaux As Form() = {MyProject.Forms.Bureau, MyProject.Forms.Autres_sur_fichier, MyProject.Forms.Power_AMC_15,
                                  MyProject.Forms.Powerbatch_6, MyProject.Forms.AVG10, MyProject.Forms.Spybot}
        For i = 1 To 5
            Fenetre.ComboBox1.SelectedIndex = i
            Assert.Same(Fenetre, Panneaux(i).Parent)
            Assert.True(Panneaux(i).Visible)
            ' Checking only the previous panel is enough because each step moves from i - 1 to i;
            ' for i = 1 that is the startup panel at index 0.
            Assert.False(Panneaux(i - 1).Visible)
        Next
    End Sub

    <Fact>
    Sub PanneauChoisi_EstRemontreAuDemarrageSuivant()
        ' The change handler writes 4 to pref.ini, and the Load of the recreated form reads it
        ' back and shows the panel at that index.
        NouvelleFenetre().ComboBox1.SelectedIndex = 4
        Assert.Equal(4, Rouvrir().ComboBox1.SelectedIndex)
        Assert.True(MyProject.Forms.AVG10.Visible)
    End Sub

    <Fact>
    Sub PremierPlan_EstAppliqueEtGarde()
        Dim Fenetre = NouvelleFenetre()
        Fenetre.CheckBox1.Checked = True
        Assert.True(Fenetre.TopMost)
        Dim Valeur As String = Nothing
        LireIni(Rubrique_Options, Cle_OnTop, "", Valeur, IniPath)
        Assert.Equal("1", Valeur)
        Fenetre = Rouvrir()
        Assert.True(Fenetre.CheckBox1.Checked)
        Assert.True(Fenetre.TopMost)
        Fenetre.CheckBox1.Checked = False
        ' Unchecking writes 0, so the next Load reads 0 and leaves TopMost off.
        Assert.False(Rouvrir().TopMost)
    End Sub

    'Le programme tourne à part, car End termine le processus : le gestionnaire de fenêtres evilwm, lancé par la commande de test, ferme la fenêtre (Ctrl+Alt+Échap), xdotool clique sur Oui
    <Fact>
    Sub Fermeture_OuiLanceLeRedemarrageEtTermine()
        ' Setting the default instance to Nothing disposes the in-process main form, so only the
        ' child process shows a main window for xdotool to find.
        MyProject.Forms.MainForm = Nothing
        Application.DoEvents()
        Dim Journal = IO.Path.GetTempFileName()
        Dim Lancement As New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TEST.exe") & """") With {.UseShellExecute = False}
        ' STUBS_LOG tells the replacement executables where to write the command line they
        ' receive; the assertion below reads that file.
        Lancement.EnvironmentVariables("STUBS_LOG") = Journal
        Dim Programme = Process.Start(Lancement)
        Try
            ' The --sync search waits until the main window is visible, and the pointer is moved
            ' onto it before the key chord so the chord reaches that window.
            Xdotool("search --sync --onlyvisible --name ""Menu contextuel"" mousemove 0 0 sleep 1 mousemove --window %1 50 50 sleep 1 key ctrl+alt+Escape")
            ' ^Yes$ matches only a window titled exactly Yes, the button of the confirmation box;
            ' clicking at 10,10 inside it presses it.
            Xdotool("search --sync --onlyvisible --name ^Yes$ sleep 1 mousemove --window %1 10 10 click 1")
            Assert.True(Programme.WaitForExit(20000))
            ' The whole trimmed log must equal one command line, so any extra logged call also
            ' fails the test.
            Assert.Equal("shutdown.exe -r -t 10 -f -c Redémarrage dans 10 secondes", IO.File.ReadAllText(Journal).Trim())
        Finally
            If Not Programme.HasExited Then Programme.Kill()
        End Try
    End Sub

    'Lancé en tant qu'utilisateur nobody (setpriv) depuis une copie lisible par tous, le programme n'est pas administrateur : xdotool clique sur OK dans la boîte "Erreur"
    <Fact>
    Sub NonAdministrateur_AfficheErreurEtTermine()
        Dim Dossier = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(Dossier)
        Try
            For Each Fichier In IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
                IO.File.Copy(Fichier, IO.Path.Combine(Dossier, IO.Path.GetFileName(Fichier)))
            Next
            Dim Autorisation = IO.Path.Combine(Dossier, "Xauthority")
            IO.File.Copy(Environment.GetEnvironmentVariable("XAUTHORITY"), Autorisation)
            ' Read and traverse rights for everyone let the nobody account load the copied
            ' assemblies and the copied authority file.
            Process.Start("chmod", "-R a+rX """ & Dossier & """").WaitForExit()
            Dim Lancement As New ProcessStartInfo("setpriv", "--reuid=nobody --regid=nogroup --clear-groups mono """ & IO.Path.Combine(Dossier, "TEST.exe") & """") With {.UseShellExecute = False}
            ' Points the child at the readable copy of the authority file so it can still open the
            ' display.
            Lancement.EnvironmentVariables("XAUTHORITY") = Autorisation
            Dim Programme = Process.Start(Lancement)
            Try
                Xdotool("search --sync --onlyvisible --name ^Erreur$ search --sync --onlyvisible --name ^OK$ sleep 1 mousemove --window %1 10 10 click 1")
                Assert.True(Programme.WaitForExit(20000))
            Finally
                If Not Programme.HasExited Then Programme.Kill()
            End Try
        Finally
            ' The temporary folder is deleted only after the inner Finally has killed any process
            ' still running from it.
            IO.Directory.Delete(Dossier, True)
        End Try
    End Sub

    Private Sub Xdotool(ByVal Arguments As String)
        Dim Commande = Process.Start("xdotool", Arguments)
        ' A search that never matches would block forever under --sync, so xdotool is killed after
        ' 20 seconds and the test's own assertions report the failure.
        If Not Commande.WaitForExit(20000) Then Commande.Kill()
    End Sub

End Class
