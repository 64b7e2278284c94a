''' <summary>
''' Checks each panel's check boxes and buttons against the registry keys they create or delete,
''' starting from the emptied registry and pref.ini that the Outils helpers prepare. Panels are
''' reached by their ComboBox1 index through Panneau, and each panel's Load reads the registry.
''' PanneauInstalle first proves that a panel stays disabled until its program key exists, then
''' returns it enabled. Buttons are clicked with Cliquer, and the external commands they start are
''' captured through Journal. Tests run one at a time, so they never contend for the shared registry
''' and main form.
''' </summary>
Public Class PanneauxTests

    Const HKCR = "HKEY_CLASSES_ROOT\"
    Const HKLM = "HKEY_LOCAL_MACHINE\"
    ''' <summary>
    ''' NettoyerRegistre deletes the parent subtree of this key under HKEY_CURRENT_USER, so each
    ''' test starts without it.
    ''' </summary>
    Const PowerBatch = "HKEY_CURRENT_USER\Software\Astase\PowerBatch"
    ''' <summary>
    ''' AVGFichiers and AVGDossiers are the two keys that CheckBox1 of the panel at index 4 writes
    ''' and removes together.
    ''' </summary>
    Const AVGFichiers = "HKEY_CLASSES_ROOT\*\shellex\ContextMenuHandlers\AVG9 Shell Extension"
    Const AVGDossiers = "HKEY_CLASSES_ROOT\Folder\ShellEx\ContextMenuHandlers\AVG9 Shell Extension"
    ''' <summary>
    ''' PowerAMC_CaseEcritPuisSupprimeLExtension overwrites this identifier value to steer the
    ''' 64-bit check, then restores it.
    ''' </summary>
    Const Processeur = "HKEY_LOCAL_MACHINE\HARDWARE\DESCRIPTION\System\CentralProcessor\0"

    <Fact>
    Sub Bureau_CaseDiaporama_EcritPuisSupprimeLaCle()
        NouvelleFenetre()
        MyProject.Forms.Bureau.CheckBox1.Checked = True
        ' Checking writes the key's default value; unchecking removes the key itself, not just the
        ' value.
        Assert.Equal("{0bf754aa-c967-445c-ab3d-d8fda9bae7ef}", Microsoft.Win32.Registry.GetValue(HKCR & "DesktopBackground\shellex\ContextMenuHandlers\DesktopSlideshow", "", Nothing))
        MyProject.Forms.Bureau.CheckBox1.Checked = False
        Assert.False(Existe(HKCR & "DesktopBackground\shellex\ContextMenuHandlers\DesktopSlideshow"))
    End Sub

    <Fact>
    Sub Bureau_Groove_OuiDesinscritNonPuisOuiInscrit()
        NouvelleFenetre()
        Dim Dll = "C:\Program Files\Microsoft Office\Office14\GROOVEEX.DLL"
        ' Each answer list follows the message boxes in order: Yes alone unregisters, No then Yes
        ' registers, and /s keeps regsvr32 silent in both cases.
        Assert.Equal("regsvr32.exe /u /s " & Dll, Journal(Sub() Cliquer(MyProject.Forms.Bureau.Button1, "Yes")))
        Assert.Equal("regsvr32.exe /s " & Dll, Journal(Sub() Cliquer(MyProject.Forms.Bureau.Button1, "No", "Yes")))
    End Sub

    <Fact>
    Sub Bureau_Gadgets_InstallationSiAbsentsDesinstallationSiPresents()
        NouvelleFenetre()
        ' With no Gadgets folder the button offers installation; Journal returns the whole command
        ' written by the replacement executable, so only this fragment is matched.
        Assert.Contains("& OCsetup WindowsGadgetPlatform &", Journal(Sub() Cliquer(MyProject.Forms.Bureau.Button2, "Yes")))
        ' Creating the folder switches the button to uninstalling; the Finally removes it so the
        ' next test sees the default state again.
        Dim Gadgets = IO.Directory.CreateDirectory("C:\Program Files\Windows Sidebar\Gadgets")
        Try
            Assert.Contains("& OCsetup WindowsGadgetPlatform /uninstall &", Journal(Sub() Cliquer(MyProject.Forms.Bureau.Button2, "Yes")))
        Finally
            Gadgets.Delete()
        End Try
    End Sub

    <Fact>
    Sub AutresSurFichier_ChaqueCaseEcritPuisSupprimeSesCles()
        NouvelleFenetre()
        Dim Autres = Panneau(1, MyProject.Forms.Autres_sur_fichier)
        Dim Cles = {"exefile\shell\runas\command", "Directory\shellex\CopyHookHandlers\Sharing",
                    "Directory\shellex\PropertySheetHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}", "Folder\ShellEx\ContextMenuHandlers\Library Location",
                    "Msi.Package\shellex\ContextMenuHandlers\Compatibility", "AllFilesystemObjects\shellex\ContextMenuHandlers\SendTo",
                    "*\shellex\ContextMenuHandlers\{90AA3A4E-1CBA-4233-B8BB-535773D48449}", "*\shellex\ContextMenuHandlers\{a2a9545d-a0c2-42b4-9708-a0b2badd77c8}"}
        Dim Cases = {Autres.CheckBox1, Autres.CheckBox2, Autres.CheckBox3, Autres.CheckBox4, Autres.CheckBox5, Autres.CheckBox6, Autres.CheckBox7, Autres.CheckBox8}
        For i = 0 To 7
            Cases(i).Checked = True
            ' The message argument names the key that failed, since all eight boxes run in one
            ' loop.
            Assert.True(Existe(HKCR & Cles(i)), Cles(i))
            Cases(i).Checked = False
            Assert.False(Existe(HKCR & Cles(i)), Cles(i))
        Next
    End Sub

    'Au démarrage, une seule clé d'un groupe suffit à cocher sa case, sans que le reste du groupe soit écrit
    <Fact>
    Sub Chargement_UneCleDuGroupeCocheLaCaseSansEcrireLesAutres()
        NouvelleFenetre()
        Creer(HKCR & "Drive\shellex\ContextMenuHandlers\Sharing")
        Creer(AVGDossiers)
        ' SOFTWARE\AVG and PowerBatch are the program keys that PanneauInstalle uses for panels 4
        ' and 3; without them those panels are disabled and their leftover keys are deleted on
        ' Load.
        Creer(HKLM & "SOFTWARE\AVG")
        Creer(HKCR & "Folder\shell\sdfiles")
        Creer(HKCR & ".MTM\Shellnew")
        Creer(HKLM & "SOFTWARE\Classes\batfile\shell\PBEdit")
        Creer(PowerBatch)
        Creer(HKCR & "DesktopBackground\shellex\ContextMenuHandlers\DesktopSlideshow")
        ' Rouvrir recreates the forms so each Load sees the keys created above.
        Rouvrir()
        Assert.True(MyProject.Forms.Bureau.CheckBox1.Checked)
        Dim Autres = Panneau(1, MyProject.Forms.Autres_sur_fichier)
        ' Only CheckBox2 is checked, from the Drive Sharing key alone, and the next line shows its
        ' Directory key was not written.
        Assert.Equal({False, True, False, False, False, False, False, False}, {Autres.CheckBox1.Checked, Autres.CheckBox2.Checked, Autres.CheckBox3.Checked, Autres.CheckBox4.Checked, Autres.CheckBox5.Checked, Autres.CheckBox6.Checked, Autres.CheckBox7.Checked, Autres.CheckBox8.Checked})
        Assert.False(Existe(HKCR & "Directory\shellex\CopyHookHandlers\Sharing"))
        Assert.True(Panneau(2, MyProject.Forms.Power_AMC_15).CheckBox11.Checked)
        ' CheckBox11 was checked from .MTM\Shellnew, yet .MTM still has no default value, so Load
        ' did not complete that group.
        Assert.Null(Microsoft.Win32.Registry.GetValue(HKCR & ".MTM", "", Nothing))
        Dim Batch = Panneau(3, MyProject.Forms.Powerbatch_6)
        ' Only CheckBox2 is checked, from the bare PBEdit key, and its command subkey stays
        ' absent.
        Assert.Equal({False, True, False}, {Batch.CheckBox1.Checked, Batch.CheckBox2.Checked, Batch.CheckBox3.Checked})
        Assert.False(Existe(HKLM & "SOFTWARE\Classes\batfile\shell\PBEdit\command"))
        Assert.True(Panneau(4, MyProject.Forms.AVG10).CheckBox1.Checked)
        Assert.False(Existe(AVGFichiers))
        Assert.True(Panneau(5, MyProject.Forms.Spybot).CheckBox33.Checked)
        Assert.False(Existe(HKCR & "*\shell\sdfiles\command"))
    End Sub

    'Les chemins des modèles suivent OS64bits
    <Fact>
    Sub PowerAMC_CaseEcritPuisSupprimeLExtension()
        ' The processor identifier is saved before the loop so the Finally can put it back even if
        ' an assertion fails.
        Dim AMC = PanneauInstalle(2, HKLM & "SOFTWARE\Classes\PowerAMC.Application", Function() MyProject.Forms.Power_AMC_15)
        Dim Identifiant = Microsoft.Win32.Registry.GetValue(Processeur, "identifier", Nothing)
        Try
            ' An x86 identifier expects the template under C:\Program Files and an Intel64 one
            ' under C:\Program Files (x86); each case sets the identifier before checking, so the
            ' written path reflects that value.
            For Each Cas In {({"x86 Family 6 Model 15", "C:\Program Files\Sybase"}), ({"Intel64 Family 6 Model 85", "C:\Program Files (x86)\Sybase"})}
                Microsoft.Win32.Registry.SetValue(Processeur, "identifier", Cas(0))
                AMC.CheckBox1.Checked = True
                Assert.Equal("PowerAMC.MAE.15", Microsoft.Win32.Registry.GetValue(HKCR & ".MAE", "", Nothing))
                Assert.Equal(Cas(1) & "\PowerAMC 15\ShellNew\AMCModl15.mae", Microsoft.Win32.Registry.GetValue(HKCR & ".MAE\Shellnew", "FileName", Nothing))
                AMC.CheckBox1.Checked = False
                ' Unchecking deletes .MAE entirely, including its Shellnew subkey.
                Assert.False(Existe(HKCR & ".MAE"))
            Next
        Finally
            Microsoft.Win32.Registry.SetValue(Processeur, "identifier", Identifiant)
        End Try
    End Sub

    <Fact>
    Sub PowerAMC_ToutSelectionnerCocheEtDecocheLesOnzeCases()
        NouvelleFenetre()
        Dim AMC = Panneau(2, MyProject.Forms.Power_AMC_15)
        Dim Cases = {AMC.CheckBox1, AMC.CheckBox2, AMC.CheckBox3, AMC.CheckBox4, AMC.CheckBox5, AMC.CheckBox6, AMC.CheckBox7, AMC.CheckBox8, AMC.CheckBox9, AMC.CheckBox10, AMC.CheckBox11}
        AMC.CheckBox12.Checked = True
        Assert.All(Cases, Sub(Case_) Assert.True(Case_.Checked))
        ' The .MTM key, which CheckBox11 writes, shows that the boxes' own handlers ran when
        ' CheckBox12 checked them.
        Assert.True(Existe(HKCR & ".MTM\Shellnew"))
        Assert.Equal("Tout désélectionner", AMC.CheckBox12.Text)
        AMC.CheckBox12.Checked = False
        Assert.All(Cases, Sub(Case_) Assert.False(Case_.Checked))
        Assert.False(Existe(HKCR & ".MTM"))
        'La case Tout sélectionner suit les onze cases
        For Each Case_ In Cases
            Case_.Checked = True
        Next
        ' Checking the eleven boxes one by one also checks CheckBox12, and clearing them clears it
        ' and restores its label.
        Assert.True(AMC.CheckBox12.Checked)
        For Each Case_ In Cases
            Case_.Checked = False
        Next
        Assert.False(AMC.CheckBox12.Checked)
        Assert.Equal("Tout sélectionner", AMC.CheckBox12.Text)
    End Sub

    <Fact>
    Sub PowerBatch_CaseEcritPuisSupprimeLeVerbe()
        Dim Batch = PanneauInstalle(3, PowerBatch, Function() MyProject.Forms.Powerbatch_6)
        Batch.CheckBox1.Checked = True
        Assert.Equal("Compile&r", Microsoft.Win32.Registry.GetValue(HKLM & "SOFTWARE\Classes\batfile\shell\PBComp", "", Nothing))
        Assert.Equal("""C:\Program Files\Astase\PowerBatch\PowerBatch.exe"" -c ""%1""", Microsoft.Win32.Registry.GetValue(HKLM & "SOFTWARE\Classes\batfile\shell\PBComp\command", "", Nothing))
        ' The verb is written under HKEY_LOCAL_MACHINE\SOFTWARE\Classes, and this line checks that
        ' the same relative path did not also land under HKEY_CLASSES_ROOT.
        Assert.False(Existe(HKCR & "SOFTWARE"))
        Batch.CheckBox1.Checked = False
        Assert.False(Existe(HKLM & "SOFTWARE\Classes\batfile\shell\PBComp"))
    End Sub

    'Sans leur programme, PowerBatch et AVG sont inactifs et leurs entrées restantes sont retirées
    <Fact>
    Sub PowerBatchEtAVG_SansLeProgramme_InactifsEtNettoyes()
        NouvelleFenetre()
        ' Leftover entries are planted without the program keys; each panel's Load must disable
        ' it, leave its box unchecked and delete the whole verb key, not just its command subkey.
        Creer(HKLM & "SOFTWARE\Classes\batfile\shell\PBSbyS\command")
        Creer(AVGFichiers)
        Creer(AVGDossiers)
        Dim Batch = Panneau(3, MyProject.Forms.Powerbatch_6)
        Assert.False(Batch.Enabled)
        Assert.False(Batch.CheckBox3.Checked)
        Assert.False(Existe(HKLM & "SOFTWARE\Classes\batfile\shell\PBSbyS"))
        Dim AVG = Panneau(4, MyProject.Forms.AVG10)
        Assert.False(AVG.Enabled)
        Assert.False(AVG.CheckBox1.Checked)
        Assert.False(Existe(AVGFichiers))
        Assert.False(Existe(AVGDossiers))
    End Sub

    <Fact>
    Sub AVG_CaseEcritPuisSupprimeLesDeuxCles()
        Dim AVG = PanneauInstalle(4, HKLM & "SOFTWARE\AVG", Function() MyProject.Forms.AVG10)
        AVG.CheckBox1.Checked = True
        ' Both keys receive the same default value.
        Assert.Equal("{9F97547E-4609-42C5-AE0C-81C61FFAEBC3}", Microsoft.Win32.Registry.GetValue(AVGFichiers, "", Nothing))
        Assert.Equal("{9F97547E-4609-42C5-AE0C-81C61FFAEBC3}", Microsoft.Win32.Registry.GetValue(AVGDossiers, "", Nothing))
        AVG.CheckBox1.Checked = False
        Assert.False(Existe(AVGFichiers))
        Assert.False(Existe(AVGDossiers))
    End Sub

    <Fact>
    Sub Spybot_CaseEcritPuisSupprimeLesVerbes()
        Dim Spybot = PanneauInstalle(5, HKLM & "SOFTWARE\Classes\SpybotSD.DisabledFile", Function() MyProject.Forms.Spybot)
        Spybot.CheckBox33.Checked = True
        ' A doubled ampersand in a menu label shows one literal & character.
        Assert.Equal("Scan using Spybot-Search&&Destroy", Microsoft.Win32.Registry.GetValue(HKCR & "*\shell\sdfiles", "", Nothing))
        ' Only the end of the command is checked, because the test does not fix the folder it
        ' starts with.
        Assert.EndsWith("\Spybot - Search & Destroy\SDFiles.exe"" ""%1"" /ask", Microsoft.Win32.Registry.GetValue(HKCR & "Folder\shell\sdfiles\command", "", Nothing))
        Spybot.CheckBox33.Checked = False
        Assert.False(Existe(HKCR & "*\shell\sdfiles"))
        Assert.False(Existe(HKCR & "Folder\shell\sdfiles"))
    End Sub

End Class
