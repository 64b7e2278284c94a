''' <summary>
''' Keeps three Explorer right-click verbs for .bat files under
''' HKEY_LOCAL_MACHINE\SOFTWARE\Classes\batfile\shell in step with three check boxes. Load first
''' looks for a PowerBatch key under the current user. If that key is absent, the panel is disabled
''' and the verbs are stripped. Each box is then set from whether its verb key exists, while
''' Chargement blocks the handlers. After Load, checking a box writes the verb's menu text and
''' command line. Unchecking it deletes the verb's keys.
''' </summary>
Public Class Powerbatch_6
    Private Chargement As Boolean

    ''' <summary>
    ''' Runs when the panel loads. If the current user's key is missing, the panel is
    ''' disabled and any leftover menu entries are removed.
    ''' </summary>
    Private Sub Powerbatch_6_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Chargement = True

        ' OpenSubKey returns Nothing when the key is absent, so only a missing user key disables
        ' the panel and triggers the cleanup.
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Astase\PowerBatch") Is Nothing Then
            Me.Enabled = False
            ' Cleanup tests for the command subkey, not the verb key. A verb key left without its
            ' command therefore survives here, and its box below still shows Checked.
            If Not RegistryLocalMachineKeyIsNothing("SOFTWARE\Classes\batfile\shell\PBComp\command") Then
                DeleteLocalMachineRegistryKey("SOFTWARE\Classes\batfile\shell\PBComp\command")
                DeleteLocalMachineRegistryKey("SOFTWARE\Classes\batfile\shell\PBComp")
            End If
            If Not RegistryLocalMachineKeyIsNothing("SOFTWARE\Classes\batfile\shell\PBSbyS\command") Then
                DeleteLocalMachineRegistryKey("SOFTWARE\Classes\batfile\shell\PBSbyS\command")
                DeleteLocalMachineRegistryKey("SOFTWARE\Classes\batfile\shell\PBSbyS")
            End If
            If Not RegistryLocalMachineKeyIsNothing("SOFTWARE\Classes\batfile\shell\PBEdit\command") Then
                DeleteLocalMachineRegistryKey("SOFTWARE\Classes\batfile\shell\PBEdit\command")
                DeleteLocalMachineRegistryKey("SOFTWARE\Classes\batfile\shell\PBEdit")
            End If
        Else
            Me.Enabled = True
        End If

        ' Each box follows the parent verb key. Setting Checked raises CheckedChanged, which writes
        ' nothing while Chargement is set, so an existing entry is left as it is.
        If RegistryLocalMachineKeyIsNothing("SOFTWARE\Classes\batfile\shell\PBComp") Then
            Me.CheckBox1.CheckState = CheckState.Unchecked
        Else
            Me.CheckBox1.CheckState = CheckState.Checked
        End If

        If RegistryLocalMachineKeyIsNothing("SOFTWARE\Classes\batfile\shell\PBEdit") Then
            Me.CheckBox2.CheckState = CheckState.Unchecked
        Else
            Me.CheckBox2.CheckState = CheckState.Checked
        End If

        If RegistryLocalMachineKeyIsNothing("SOFTWARE\Classes\batfile\shell\PBSbyS") Then
            Me.CheckBox3.CheckState = CheckState.Unchecked
        Else
            Me.CheckBox3.CheckState = CheckState.Checked
        End If

        ' Infobulle receives each box together with the full path of the command key that box
        ' controls.
        Infobulle(Me.CheckBox1, "HKEY_LOCAL_MACHINE\SOFTWARE\Classes\batfile\shell\PBComp\command")
        Infobulle(Me.CheckBox2, "HKEY_LOCAL_MACHINE\SOFTWARE\Classes\batfile\shell\PBEdit\command")
        Infobulle(Me.CheckBox3, "HKEY_LOCAL_MACHINE\SOFTWARE\Classes\batfile\shell\PBSbyS\command")
        ' The flag is cleared only at the end, so only clicks made after loading reach the
        ' registry.
        Chargement = False

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If Chargement Then Exit Sub

        If Me.CheckBox1.Checked Then
            ' An empty value name makes SetValue write the key's default value, which Explorer
            ' shows as the menu text, and SetValue creates the key if it is missing. The & makes
            ' the following r the access key.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Classes\batfile\shell\PBComp", "", "Compile&r")
            ' The quotes around the program path keep the space in Program Files intact. The shell
            ' replaces the quoted %1 with the path of the clicked batch file.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Classes\batfile\shell\PBComp\command", "", """C:\Program Files\Astase\PowerBatch\PowerBatch.exe"" -c ""%1""")
        Else
            ' Deletion runs in the reverse of the creation order, removing the command subkey
            ' before the verb key that holds it.
            DeleteLocalMachineRegistryKey("SOFTWARE\Classes\batfile\shell\PBComp\command")
            DeleteLocalMachineRegistryKey("SOFTWARE\Classes\batfile\shell\PBComp")
        End If

    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If Chargement Then Exit Sub

        If Me.CheckBox2.Checked Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Classes\batfile\shell\PBEdit", "", "Editer avec Po&werBatch")
            ' Same layout as the compile verb, except that this command passes the file with no
            ' switch.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Classes\batfile\shell\PBEdit\command", "", """C:\Program Files\Astase\PowerBatch\PowerBatch.exe"" ""%1""")
        Else
            DeleteLocalMachineRegistryKey("SOFTWARE\Classes\batfile\shell\PBEdit\command")
            DeleteLocalMachineRegistryKey("SOFTWARE\Classes\batfile\shell\PBEdit")
        End If

    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If Chargement Then Exit Sub

        If Me.CheckBox3.Checked Then
            ' The -s switch is all that sets this verb's command apart from the other two.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Classes\batfile\shell\PBSbyS", "", "&Test Pas à Pas")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Classes\batfile\shell\PBSbyS\command", "", """C:\Program Files\Astase\PowerBatch\PowerBatch.exe"" -s ""%1""")
        Else
            DeleteLocalMachineRegistryKey("SOFTWARE\Classes\batfile\shell\PBSbyS\command")
            DeleteLocalMachineRegistryKey("SOFTWARE\Classes\batfile\shell\PBSbyS")
        End If

    End Sub

End Class
