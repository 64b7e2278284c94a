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
    End Sub

End Module
