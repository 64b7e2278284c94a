<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'Outils communs aux tests : fenêtre principale neuve et base de registres vide
Module Outils

    'Ferme la fenêtre principale (et les panneaux qu'elle contient), vide le registre, puis l'ouvre à nouveau
    Function NouvelleFenetre() As TEST.MainForm
        MyProject.Forms.MainForm = Nothing
        NettoyerRegistre()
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
