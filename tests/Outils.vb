<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'Outils communs aux tests : fenêtre principale neuve, base de registres et pref.ini vides
Module Outils

    'Vide le registre et pref.ini, puis ouvre une fenêtre principale neuve
    Function NouvelleFenetre() As TEST.MainForm
        NettoyerRegistre()
        IO.File.Delete(CStr(TEST.IniPath).Replace("\", "/"))
        Return Rouvrir()
    End Function

    'Ferme la fenêtre principale (et les panneaux qu'elle contient), puis l'ouvre à nouveau
    Function Rouvrir() As TEST.MainForm
        MyProject.Forms.MainForm = Nothing
        MyProject.Forms.MainForm.Show()
        Application.DoEvents()
        Return MyProject.Forms.MainForm
    End Function

    Sub NettoyerRegistre()
        For Each Ruche As Microsoft.Win32.RegistryKey In {Microsoft.Win32.Registry.ClassesRoot, Microsoft.Win32.Registry.Users}
            For Each Nom As String In Ruche.GetSubKeyNames()
                Ruche.DeleteSubKeyTree(Nom)
            Next
        Next
        Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE", False)
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\Astase", False)
    End Sub

    'Affiche le panneau d'indice donné dans la fenêtre principale (son Load lit alors le registre)
    Function Panneau(Of T As Form)(ByVal Index As Integer, ByVal Formulaire As T) As T
        MyProject.Forms.MainForm.ComboBox1.SelectedIndex = Index
        Application.DoEvents()
        Return Formulaire
    End Function

    'Sans la clé de son programme, le panneau est inactif ; une fois la clé écrite, il est actif au démarrage suivant
    Function PanneauInstalle(Of T As Form)(ByVal Index As Integer, ByVal Programme As String, ByVal Formulaire As Func(Of T)) As T
        NouvelleFenetre()
        Assert.False(Panneau(Index, Formulaire()).Enabled)
        Creer(Programme)
        Rouvrir()
        Dim Resultat = Panneau(Index, Formulaire())
        Assert.True(Resultat.Enabled)
        Return Resultat
    End Function

    'Chemin complet, par exemple "HKEY_CLASSES_ROOT\.MAE\Shellnew"
    Function Existe(ByVal Chemin As String) As Boolean
        Dim Ruche = Chemin.Substring(0, Chemin.IndexOf("\"))
        Dim Base = If(Ruche = "HKEY_CLASSES_ROOT", Microsoft.Win32.Registry.ClassesRoot,
                   If(Ruche = "HKEY_USERS", Microsoft.Win32.Registry.Users, Microsoft.Win32.Registry.LocalMachine))
        Return Base.OpenSubKey(Chemin.Substring(Ruche.Length + 1)) IsNot Nothing
    End Function

    Sub Creer(ByVal Chemin As String)
        Microsoft.Win32.Registry.SetValue(Chemin, "", "")
    End Sub

    'Clique sur le bouton, puis, dans l'ordre, sur les boutons nommés des boîtes de message qu'il ouvre (xdotool)
    Sub Cliquer(ByVal Bouton As Button, ByVal ParamArray Reponses As String())
        Dim Etapes = Array.ConvertAll(Reponses, Function(Reponse) "search --sync --onlyvisible --name ^" & Reponse & "$ mousemove 0 0 sleep 1 mousemove --window %1 10 10 click 1")
        Dim Clics = Process.Start("xdotool", String.Join(" sleep 2 ", Etapes))
        Bouton.PerformClick()
        If Not Clics.WaitForExit(10000) Then Clics.Kill()
    End Sub

    'Lance Action et rend ce que les remplaçants (regsvr32.exe, cmd.exe) ont écrit dans leur journal
    Function Journal(ByVal Action As Action) As String
        Dim Fichier = IO.Path.GetTempFileName()
        Environment.SetEnvironmentVariable("STUBS_LOG", Fichier)
        Action()
        For i = 1 To 50
            If New IO.FileInfo(Fichier).Length > 0 Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Threading.Thread.Sleep(200)
        Return IO.File.ReadAllText(Fichier).Trim()
    End Function

End Module
