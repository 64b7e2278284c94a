''' <summary>
''' Toggles a Spybot scan verb on the Explorer context menu for all files (*) and for folders,
''' writing under HKEY_CLASSES_ROOT. Load enables the panel only if the SpybotSD.DisabledFile class
''' key exists. It sets the single box while Chargement is true, so nothing is written during setup.
''' Later clicks add or remove both verbs together.
''' </summary>
Public Class Spybot
    Private Chargement As Boolean

    Private Sub Spybot_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Chargement = True

        ' A missing key only disables the panel. Unlike the PowerBatch panel, it removes no
        ' existing verbs.
        If RegistryLocalMachineKeyIsNothing("SOFTWARE\Classes\SpybotSD.DisabledFile") Then
            Me.Enabled = False
        Else
            Me.Enabled = True
        End If

        ' The box shows Unchecked only when both the * and Folder verbs are absent. If either one
        ' exists, it shows Checked, and the handler writes nothing while Chargement is set.
        If RegistryClassesRootKeyIsNothing("*\shell\sdfiles") And RegistryClassesRootKeyIsNothing("Folder\shell\sdfiles") Then
            Me.CheckBox33.CheckState = CheckState.Unchecked
        Else
            Me.CheckBox33.CheckState = CheckState.Checked
        End If

        ' Infobulle gets all four affected key paths, joined by Chr(13) carriage returns.
        Infobulle(Me.CheckBox33, "HKEY_CLASSES_ROOT\*\shell\sdfiles" & Chr(13) & "HKEY_CLASSES_ROOT\*\shell\sdfiles\command" & Chr(13) & "HKEY_CLASSES_ROOT\Folder\shell\sdfiles" & Chr(13) & "HKEY_CLASSES_ROOT\Folder\shell\sdfiles\command")
        Chargement = False

    End Sub


    Private Sub CheckBox33_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox33.CheckedChanged
        If Chargement Then Exit Sub

        Select Case Me.CheckBox33.Checked
            Case True

                CreateRegistryKey("*\shell\sdfiles\command")
                CreateRegistryKey("*\shell\sdfiles")
                ' A doubled && stands for one literal ampersand in menu text, since a single &
                ' marks an access key.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\sdfiles", "", "Scan using Spybot-Search&&Destroy")
                CreateRegistryKey("Folder\shell\sdfiles\command")

                ' On 64-bit Windows the program is looked for under Program Files (x86). Both
                ' command lines quote the path and pass %1 followed by /ask.
                If OS64bits() Then
                    My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\sdfiles\command", "", """C:\Program Files (x86)\Spybot - Search & Destroy\SDFiles.exe"" ""%1"" /ask")
                    My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Folder\shell\sdfiles\command", "", """C:\Program Files (x86)\Spybot - Search & Destroy\SDFiles.exe"" ""%1"" /ask")
                Else
                    My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\sdfiles\command", "", """C:\Program Files\Spybot - Search & Destroy\SDFiles.exe"" ""%1"" /ask")
                    My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Folder\shell\sdfiles\command", "", """C:\Program Files\Spybot - Search & Destroy\SDFiles.exe"" ""%1"" /ask")
                End If

            Case False

                ' Unchecking removes both verbs even if only one was present, deleting each
                ' command subkey before its parent.
                DeleteRegistryKey("*\shell\sdfiles\command")
                DeleteRegistryKey("*\shell\sdfiles")
                DeleteRegistryKey("Folder\shell\sdfiles\command")
                DeleteRegistryKey("Folder\shell\sdfiles")

        End Select

    End Sub


End Class
