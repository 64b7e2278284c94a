''' <summary>
''' Toggles two shell context-menu handler keys under HKEY_CLASSES_ROOT, one for all files and one
''' for folders, through a single check box. On load, when the HKEY_LOCAL_MACHINE software key it
''' tests is absent, the form is disabled and any remaining handler keys are removed; the check box
''' then shows whether either key still exists. The Chargement flag is held for the whole of Load so
''' that the check box handler ignores the state set there. Once the flag is cleared, user clicks
''' create or delete both keys together.
''' </summary>
Public Class AVG10
    ''' <summary>
    ''' True only while Load runs; CheckedChanged returns at once while it is set.
    ''' </summary>
    Private Chargement As Boolean

    Private Sub AVG10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Chargement = True
        If RegistryLocalMachineKeyIsNothing("SOFTWARE\AVG") Then
            Me.Enabled = False
            ' Each key is deleted only if it exists, so a missing key never reaches
            ' DeleteRegistryKey.
            If Not RegistryClassesRootKeyIsNothing("*\shellex\ContextMenuHandlers\AVG9 Shell Extension") Then
                DeleteRegistryKey("*\shellex\ContextMenuHandlers\AVG9 Shell Extension")
            End If
            If Not RegistryClassesRootKeyIsNothing("Folder\ShellEx\ContextMenuHandlers\AVG9 Shell Extension") Then
                DeleteRegistryKey("Folder\ShellEx\ContextMenuHandlers\AVG9 Shell Extension")
            End If
        Else
            Me.Enabled = True
        End If

        ' Either key present counts as checked. Setting Checked raises CheckedChanged, which
        ' writes nothing while Chargement is set, so a lone key stays alone.
        If RegistryClassesRootKeyIsNothing("*\shellex\ContextMenuHandlers\AVG9 Shell Extension") And RegistryClassesRootKeyIsNothing("Folder\ShellEx\ContextMenuHandlers\AVG9 Shell Extension") Then
            CheckBox1.CheckState = CheckState.Unchecked
        Else
            CheckBox1.CheckState = CheckState.Checked
        End If
        Infobulle(CheckBox1, "HKEY_CLASSES_ROOT\*\shellex\ContextMenuHandlers\AVG9 Shell Extension" & Chr(13) _
                  & "HKEY_CLASSES_ROOT\Folder\ShellEx\ContextMenuHandlers\AVG9 Shell Extension")
        ' Cleared last; clearing it before the CheckState assignments would let them write or
        ' delete keys.
        Chargement = False
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If Chargement Then Exit Sub
        ' Checking writes both keys with the same CLSID as default value; unchecking deletes both,
        ' even if only one existed.
        If CheckBox1.Checked = True Then
            CreateRegistryKey("*\shellex\ContextMenuHandlers\AVG9 Shell Extension")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shellex\ContextMenuHandlers\AVG9 Shell Extension", "", "{9F97547E-4609-42C5-AE0C-81C61FFAEBC3}")
            CreateRegistryKey("Folder\ShellEx\ContextMenuHandlers\AVG9 Shell Extension")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Folder\ShellEx\ContextMenuHandlers\AVG9 Shell Extension", "", "{9F97547E-4609-42C5-AE0C-81C61FFAEBC3}")
        Else
            DeleteRegistryKey("*\shellex\ContextMenuHandlers\AVG9 Shell Extension")
            DeleteRegistryKey("Folder\ShellEx\ContextMenuHandlers\AVG9 Shell Extension")
        End If
    End Sub
End Class
