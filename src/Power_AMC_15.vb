''' <summary>
''' A Windows Forms page that uses eleven check boxes to show and edit whether each of eleven file
''' extensions has a ShellNew entry under HKEY_CLASSES_ROOT, the key Explorer reads to offer a
''' template in its New menu. Load reads the registry into the boxes while the Chargement flag is
''' raised, so the per-box CheckedChanged handlers return at once. After the flag is cleared,
''' checking a box creates the extension's keys, and the OS64bits result picks the Program Files
''' (x86) or Program Files folder for the template path; unchecking deletes them. A second handler
''' shared by all eleven boxes keeps the twelfth, select-all box in step. That box in turn calls
''' CheckAllPowerAMC or UncheckAllPowerAMC, so the boxes and the select-all box drive each other
''' through CheckedChanged events.
''' </summary>
Public Class Power_AMC_15
    ''' <summary>
    ''' Set to True for the whole of Load and False afterwards; while it is True, the eleven
    ''' per-extension handlers exit before writing. The select-all handler and the shared sync
    ''' handler never test it, so they still run during loading.
    ''' </summary>
    Private Chargement As Boolean
    ''' <summary>
    ''' Reads the registry into the boxes and builds the tooltips. Checking a box writes keys, but
    ''' not while Chargement is set, so loading leaves every entry as it is.
    ''' </summary>
    Private Sub Power_AMC_15_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Chargement = True
        ' Enabled = False on the form also disables every child control, so when the
        ' HKEY_LOCAL_MACHINE class key is absent, none of the boxes can be toggled and no registry
        ' write can start from this page.
        If RegistryLocalMachineKeyIsNothing("SOFTWARE\Classes\PowerAMC.Application") Then
            Me.Enabled = False
        Else
            Me.Enabled = True
        End If
        ' The boxes start unchecked, so assigning Checked here raises that box's CheckedChanged
        ' handlers, which write nothing while Chargement is set; the select-all box still follows.
        ' Assigning Unchecked raises nothing. Only the Shellnew subkey is tested, so a Shellnew key
        ' without FileName still shows as checked.
        If RegistryClassesRootKeyIsNothing(".MAE\Shellnew") Then
            CheckBox1.CheckState = CheckState.Unchecked
        Else
            CheckBox1.CheckState = CheckState.Checked
        End If
        If RegistryClassesRootKeyIsNothing(".MCD\Shellnew") Then
            CheckBox2.CheckState = CheckState.Unchecked
        Else
            CheckBox2.CheckState = CheckState.Checked
        End If
        If RegistryClassesRootKeyIsNothing(".MFI\Shellnew") Then
            CheckBox3.CheckState = CheckState.Unchecked
        Else
            CheckBox3.CheckState = CheckState.Checked
        End If
        If RegistryClassesRootKeyIsNothing(".MGX\Shellnew") Then
            CheckBox4.CheckState = CheckState.Unchecked
        Else
            CheckBox4.CheckState = CheckState.Checked
        End If
        If RegistryClassesRootKeyIsNothing(".MLB\Shellnew") Then
            CheckBox5.CheckState = CheckState.Unchecked
        Else
            CheckBox5.CheckState = CheckState.Checked
        End If
        If RegistryClassesRootKeyIsNothing(".MLD\Shellnew") Then
            CheckBox6.CheckState = CheckState.Unchecked
        Else
            CheckBox6.CheckState = CheckState.Checked
        End If
        If RegistryClassesRootKeyIsNothing(".MOO\Shellnew") Then
            CheckBox7.CheckState = CheckState.Unchecked
        Else
            CheckBox7.CheckState = CheckState.Checked
        End If
        If RegistryClassesRootKeyIsNothing(".MPD\Shellnew") Then
            CheckBox8.CheckState = CheckState.Unchecked
        Else
            CheckBox8.CheckState = CheckState.Checked
        End If
        If RegistryClassesRootKeyIsNothing(".MPM\Shellnew") Then
            CheckBox9.CheckState = CheckState.Unchecked
        Else
            CheckBox9.CheckState = CheckState.Checked
        End If
        If RegistryClassesRootKeyIsNothing(".MSX\Shellnew") Then
            CheckBox10.CheckState = CheckState.Unchecked
        Else
            CheckBox10.CheckState = CheckState.Checked
        End If
        If RegistryClassesRootKeyIsNothing(".MTM\Shellnew") Then
            CheckBox11.CheckState = CheckState.Unchecked
        Else
            CheckBox11.CheckState = CheckState.Checked
        End If
        'Création d'objet infobulle et définit les proriétés pour chaque action créer par la clé .MAE
        Infobulle(CheckBox1, "HKEY_CLASSES_ROOT\.MAE" & vbCr & "HKEY_CLASSES_ROOT\.MAE\Shellnew")
        'Création d'objet infobulle et définit les proriétés pour chaque action créer par la clé .MCD
        Infobulle(CheckBox2, "HKEY_CLASSES_ROOT\.MCD" & vbCr & "HKEY_CLASSES_ROOT\.MCD\Shellnew")
        'Création d'objet infobulle et définit les proriétés pour chaque action créer par la clé .MFI
        Infobulle(CheckBox3, "HKEY_CLASSES_ROOT\.MFI" & vbCr & "HKEY_CLASSES_ROOT\.MFI\Shellnew")
        'Création d'objet infobulle et définit les proriétés pour chaque action créer par la clé .MGX
        Infobulle(CheckBox4, "HKEY_CLASSES_ROOT\.MGX" & vbCr & "HKEY_CLASSES_ROOT\.MGX\Shellnew")
        'Création d'objet infobulle et définit les proriétés pour chaque action créer par la clé .MLB
        Infobulle(CheckBox5, "HKEY_CLASSES_ROOT\.MLB" & vbCr & "HKEY_CLASSES_ROOT\.MLB\Shellnew")
        'Création d'objet infobulle et définit les proriétés pour chaque action créer par la clé .MLD
        Infobulle(CheckBox6, "HKEY_CLASSES_ROOT\.MLD" & vbCr & "HKEY_CLASSES_ROOT\.MLD\Shellnew")
        'Création d'objet infobulle et définit les proriétés pour chaque action créer par la clé .MOO
        Infobulle(CheckBox7, "HKEY_CLASSES_ROOT\.MOO" & vbCr & "HKEY_CLASSES_ROOT\.MOO\Shellnew")
        'Création d'objet infobulle et définit les proriétés pour chaque action créer par la clé .MPD
        Infobulle(CheckBox8, "HKEY_CLASSES_ROOT\.MPD\Shellnew")
        'Création d'objet infobulle et définit les proriétés pour chaque action créer par la clé .MPM
        Infobulle(CheckBox9, "HKEY_CLASSES_ROOT\.MPM" & vbCr & "HKEY_CLASSES_ROOT\.MPM\Shellnew")
        'Création d'objet infobulle et définit les proriétés pour chaque action créer par la clé .MSX
        Infobulle(CheckBox10, "HKEY_CLASSES_ROOT\.MSX" & vbCr & "HKEY_CLASSES_ROOT\.MSX\Shellnew")
        'Création d'objet infobulle et définit les proriétés pour chaque action créer par la clé .MTM
        Infobulle(CheckBox11, "HKEY_CLASSES_ROOT\.MTM" & vbCr & "HKEY_CLASSES_ROOT\.MTM\Shellnew")
        ' Cleared only after all eleven boxes and tooltips are set, so the first write can only
        ' come from a later user click. If anything above throws, the flag stays True and the
        ' eleven handlers keep returning without writing.
        Chargement = False
    End Sub
    ''' <summary>
    ''' Maps CheckBox1 to .MAE. Checking creates .MAE\Shellnew, points the extension's default value
    ''' at its ProgID string and stores the template path in FileName; unchecking removes both keys.
    ''' The other ten handlers repeat this pattern with their own extension, ProgID and template
    ''' name, with one difference in the CheckBox8 handler.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Without this guard, reading the registry in Load would immediately write the same keys
        ' back for every box it checks.
        If Chargement Then Exit Sub
        ' The two branches differ only in the folder of the FileName value. On a 64-bit system the
        ' path is under Program Files (x86), otherwise under Program Files; the key names and
        ' ProgID are the same in both.
        If OS64bits() Then
            If CheckBox1.Checked Then
                CreateRegistryKey(".MAE\Shellnew")
                ' An empty value name addresses the key's default value, which is how the registry
                ' associates the extension with a ProgID.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MAE", "", "PowerAMC.MAE.15")
                ' FileName in a ShellNew key names the file Explorer copies when the user creates
                ' a new item of this type, so the path must match where the template is installed.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MAE\Shellnew", "FileName", "C:\Program Files (x86)\Sybase\PowerAMC 15\ShellNew\AMCModl15.mae")
            Else
                ' The Shellnew subkey goes first, so .MAE no longer has that child when its own
                ' delete runs. Reversing the order would ask for the parent to go while it still
                ' has a subkey.
                DeleteRegistryKey(".MAE\Shellnew")
                DeleteRegistryKey(".MAE")
            End If
        Else
            ' 32-bit branch: the same keys and ProgID as above, with the template taken from
            ' Program Files.
            If CheckBox1.Checked Then
                CreateRegistryKey(".MAE\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MAE", "", "PowerAMC.MAE.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MAE\Shellnew", "FileName", "C:\Program Files\Sybase\PowerAMC 15\ShellNew\AMCModl15.mae")
            Else
                DeleteRegistryKey(".MAE\Shellnew")
                DeleteRegistryKey(".MAE")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as CheckBox1, for .MCD and its .mcd template.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If Chargement Then Exit Sub
        If OS64bits() Then
            If CheckBox2.Checked Then
                CreateRegistryKey(".MCD\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MCD", "", "PowerAMC.MCD.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MCD\Shellnew", "FileName", "C:\Program Files (x86)\Sybase\PowerAMC 15\ShellNew\AMCModl15.mcd")
            Else
                DeleteRegistryKey(".MCD\Shellnew")
                DeleteRegistryKey(".MCD")
            End If
        Else
            If CheckBox2.Checked Then
                CreateRegistryKey(".MCD\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MCD", "", "PowerAMC.MCD.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MCD\Shellnew", "FileName", "C:\Program Files\Sybase\PowerAMC 15\ShellNew\AMCModl15.mcd")
            Else
                DeleteRegistryKey(".MCD\Shellnew")
                DeleteRegistryKey(".MCD")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as CheckBox1, for .MFI and its .mfi template.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If Chargement Then Exit Sub
        If OS64bits() Then
            If CheckBox3.Checked Then
                CreateRegistryKey(".MFI\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MFI", "", "PowerAMC.MFI.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MFI\Shellnew", "FileName", "C:\Program Files (x86)\Sybase\PowerAMC 15\ShellNew\AMCModl15.mfi")
            Else
                DeleteRegistryKey(".MFI\Shellnew")
                DeleteRegistryKey(".MFI")
            End If
        Else
            If CheckBox3.Checked Then
                CreateRegistryKey(".MFI\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MFI", "", "PowerAMC.MFI.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MFI\Shellnew", "FileName", "C:\Program Files\Sybase\PowerAMC 15\ShellNew\AMCModl15.mfi")
            Else
                DeleteRegistryKey(".MFI\Shellnew")
                DeleteRegistryKey(".MFI")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as CheckBox1, for .MGX and its .mgx template.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If Chargement Then Exit Sub
        If OS64bits() Then
            If CheckBox4.Checked Then
                CreateRegistryKey(".MGX\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MGX", "", "PowerAMC.MGX.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MGX\Shellnew", "FileName", "C:\Program Files (x86)\Sybase\PowerAMC 15\ShellNew\AMCModl15.mgx")
            Else
                DeleteRegistryKey(".MGX\Shellnew")
                DeleteRegistryKey(".MGX")
            End If
        Else
            If CheckBox4.Checked Then
                CreateRegistryKey(".MGX\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MGX", "", "PowerAMC.MGX.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MGX\Shellnew", "FileName", "C:\Program Files\Sybase\PowerAMC 15\ShellNew\AMCModl15.mgx")
            Else
                DeleteRegistryKey(".MGX\Shellnew")
                DeleteRegistryKey(".MGX")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as CheckBox1, for .MLB and its .mlb template.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If Chargement Then Exit Sub
        If OS64bits() Then
            If CheckBox5.Checked Then
                CreateRegistryKey(".MLB\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MLB", "", "PowerAMC.MLB.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MLB\Shellnew", "FileName", "C:\Program Files (x86)\Sybase\PowerAMC 15\ShellNew\AMCModl15.mlb")
            Else
                DeleteRegistryKey(".MLB\Shellnew")
                DeleteRegistryKey(".MLB")
            End If
        Else
            If CheckBox5.Checked Then
                CreateRegistryKey(".MLB\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MLB", "", "PowerAMC.MLB.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MLB\Shellnew", "FileName", "C:\Program Files\Sybase\PowerAMC 15\ShellNew\AMCModl15.mlb")
            Else
                DeleteRegistryKey(".MLB\Shellnew")
                DeleteRegistryKey(".MLB")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as CheckBox1, for .MLD and its .mld template.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If Chargement Then Exit Sub
        If OS64bits() Then
            If CheckBox6.Checked Then
                CreateRegistryKey(".MLD\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MLD", "", "PowerAMC.MLD.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MLD\Shellnew", "FileName", "C:\Program Files (x86)\Sybase\PowerAMC 15\ShellNew\AMCModl15.mld")
            Else
                DeleteRegistryKey(".MLD\Shellnew")
                DeleteRegistryKey(".MLD")
            End If
        Else
            If CheckBox6.Checked Then
                CreateRegistryKey(".MLD\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MLD", "", "PowerAMC.MLD.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MLD\Shellnew", "FileName", "C:\Program Files\Sybase\PowerAMC 15\ShellNew\AMCModl15.mld")
            Else
                DeleteRegistryKey(".MLD\Shellnew")
                DeleteRegistryKey(".MLD")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as CheckBox1, for .MOO and its .moo template.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If Chargement Then Exit Sub
        If OS64bits() Then
            If CheckBox7.Checked Then
                CreateRegistryKey(".MOO\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MOO", "", "PowerAMC.MOO.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MOO\Shellnew", "FileName", "C:\Program Files (x86)\Sybase\PowerAMC 15\ShellNew\AMCModl15.moo")
            Else
                DeleteRegistryKey(".MOO\Shellnew")
                DeleteRegistryKey(".MOO")
            End If
        Else
            If CheckBox7.Checked Then
                CreateRegistryKey(".MOO\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MOO", "", "PowerAMC.MOO.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MOO\Shellnew", "FileName", "C:\Program Files\Sybase\PowerAMC 15\ShellNew\AMCModl15.moo")
            Else
                DeleteRegistryKey(".MOO\Shellnew")
                DeleteRegistryKey(".MOO")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same creation steps as CheckBox1, for .MPD and its .mpd template. Unchecking here differs
    ''' from the other ten: only the Shellnew subkey is removed, and .MPD with its default value
    ''' stays. This matches the CheckBox8 tooltip, which lists only the Shellnew path.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If Chargement Then Exit Sub
        If OS64bits() Then
            If CheckBox8.Checked Then
                CreateRegistryKey(".MPD\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MPD", "", "PowerAMC.MPD.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MPD\Shellnew", "FileName", "C:\Program Files (x86)\Sybase\PowerAMC 15\ShellNew\AMCModl15.mpd")
            Else
                ' Load tests only .MPD\Shellnew, so after this delete the box reads unchecked on
                ' the next load even though .MPD itself still exists.
                DeleteRegistryKey(".MPD\Shellnew")
            End If
        Else
            If CheckBox8.Checked Then
                CreateRegistryKey(".MPD\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MPD", "", "PowerAMC.MPD.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MPD\Shellnew", "FileName", "C:\Program Files\Sybase\PowerAMC 15\ShellNew\AMCModl15.mpd")
            Else
                DeleteRegistryKey(".MPD\Shellnew")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as CheckBox1, for .MPM and its .mpm template.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If Chargement Then Exit Sub
        If OS64bits() Then
            If CheckBox9.Checked Then
                CreateRegistryKey(".MPM\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MPM", "", "PowerAMC.MPM.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MPM\Shellnew", "FileName", "C:\Program Files (x86)\Sybase\PowerAMC 15\ShellNew\AMCModl15.mpm")
            Else
                DeleteRegistryKey(".MPM\Shellnew")
                DeleteRegistryKey(".MPM")
            End If
        Else
            If CheckBox9.Checked Then
                CreateRegistryKey(".MPM\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MPM", "", "PowerAMC.MPM.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MPM\Shellnew", "FileName", "C:\Program Files\Sybase\PowerAMC 15\ShellNew\AMCModl15.mpm")
            Else
                DeleteRegistryKey(".MPM\Shellnew")
                DeleteRegistryKey(".MPM")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as CheckBox1, for .MSX and its .msx template.
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If Chargement Then Exit Sub
        If OS64bits() Then
            If CheckBox10.Checked Then
                CreateRegistryKey(".MSX\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MSX", "", "PowerAMC.MSX.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MSX\Shellnew", "FileName", "C:\Program Files (x86)\Sybase\PowerAMC 15\ShellNew\AMCModl15.msx")
            Else
                DeleteRegistryKey(".MSX\Shellnew")
                DeleteRegistryKey(".MSX")
            End If
        Else
            If CheckBox10.Checked Then
                CreateRegistryKey(".MSX\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MSX", "", "PowerAMC.MSX.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MSX\Shellnew", "FileName", "C:\Program Files\Sybase\PowerAMC 15\ShellNew\AMCModl15.msx")
            Else
                DeleteRegistryKey(".MSX\Shellnew")
                DeleteRegistryKey(".MSX")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as CheckBox1, for .MTM and its .mtm template.
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        If Chargement Then Exit Sub
        If OS64bits() Then
            If CheckBox11.Checked Then
                CreateRegistryKey(".MTM\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MTM", "", "PowerAMC.MTM.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MTM\Shellnew", "FileName", "C:\Program Files (x86)\Sybase\PowerAMC 15\ShellNew\AMCModl15.mtm")
            Else
                DeleteRegistryKey(".MTM\Shellnew")
                DeleteRegistryKey(".MTM")
            End If
        Else
            If CheckBox11.Checked Then
                CreateRegistryKey(".MTM\Shellnew")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MTM", "", "PowerAMC.MTM.15")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.MTM\Shellnew", "FileName", "C:\Program Files\Sybase\PowerAMC 15\ShellNew\AMCModl15.mtm")
            Else
                DeleteRegistryKey(".MTM\Shellnew")
                DeleteRegistryKey(".MTM")
            End If
        End If
    End Sub
    ''' <summary>
    ''' The select-all box. It also fires when AllCheckBoxes_CheckedChanged assigns
    ''' CheckBox12.Checked, including during Load when all eleven extensions are present, because it
    ''' does not test Chargement.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        ' The branch follows the box's new state: the change to checked calls CheckAllPowerAMC and
        ' the change to unchecked calls UncheckAllPowerAMC, whatever the eleven boxes held at that
        ' moment.
        If CheckBox12.Checked Then
            CheckAllPowerAMC()
        Else
            UncheckAllPowerAMC()
        End If
    End Sub
    ''' <summary>
    ''' One handler attached to all eleven boxes alongside their own handlers. It only updates the
    ''' select-all box and its caption, and it runs for changes made by Load, by the user or by the
    ''' select-all calls.
    ''' </summary>
    Private Sub AllCheckBoxes_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged, CheckBox11.CheckedChanged, CheckBox1.CheckedChanged, CheckBox10.CheckedChanged, CheckBox9.CheckedChanged, CheckBox8.CheckedChanged, CheckBox6.CheckedChanged, CheckBox5.CheckedChanged, CheckBox4.CheckedChanged, CheckBox3.CheckedChanged, CheckBox7.CheckedChanged
        ' Comparison binds tighter than And, so the trailing "= True" applies only to CheckBox11
        ' and the whole test means all eleven are checked. And evaluates every operand, which is
        ' harmless here since each is a plain property read.
        If CheckBox1.Checked And CheckBox2.Checked And CheckBox3.Checked And CheckBox4.Checked And CheckBox5.Checked And CheckBox6.Checked And CheckBox7.Checked And CheckBox8.Checked And CheckBox9.Checked And CheckBox10.Checked And CheckBox11.Checked = True Then
            ' Assigning Checked raises CheckBox12's CheckedChanged only when the value actually
            ' changes from False, and that handler then calls CheckAllPowerAMC. When the box is
            ' already checked, only the caption is rewritten.
            CheckBox12.Checked = True
            CheckBox12.Text = "Tout désélectionner"
        ElseIf CheckBox1.Checked = False And CheckBox2.Checked = False And CheckBox3.Checked = False And CheckBox4.Checked = False And CheckBox5.Checked = False And CheckBox6.Checked = False And CheckBox7.Checked = False And CheckBox8.Checked = False And CheckBox9.Checked = False And CheckBox10.Checked = False And CheckBox11.Checked = False Then
            ' As with the checked case, this raises CheckBox12's CheckedChanged only on a real
            ' change, and that handler then calls UncheckAllPowerAMC. During Load, when no
            ' extension is present, the box is already unchecked and nothing fires.
            CheckBox12.Checked = False
            CheckBox12.Text = "Tout sélectionner"
        End If
    End Sub
End Class
